Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses

<Assembly: EdmSchemaAttribute()>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnoslistaespera_causabaja", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "alumnoslistaespera", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnoslistaespera), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnoslistaespera_centroacademico", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "alumnoslistaespera", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnoslistaespera), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnoslistaespera_centrosescolares", "centrosescolares", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosescolares), "alumnoslistaespera", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnoslistaespera), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnoslistaespera_municipios", "municipios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(municipios), "alumnoslistaespera", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnoslistaespera), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnoslistaespera_nivelestrinity", "nivelestrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(nivelestrinity), "alumnoslistaespera", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnoslistaespera), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnoslistaespera_usuarioscreadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "alumnoslistaespera", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnoslistaespera), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnoslistaespera_usuariosmodificadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "alumnoslistaespera", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnoslistaespera), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "documentoslistaespera_alumnoslistaespera", "alumnoslistaespera", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnoslistaespera), "documentoslistaespera", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(documentoslistaespera), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "asistenciasinmatricula_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "asistenciassinmatricula", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(asistenciassinmatricula), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "agendagruposalumnos_gruposalumnos", "gruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposalumnos), "agendagruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(agendagruposalumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosdegrupos_gruposalumnos", "gruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(gruposalumnos), "alumnosdegrupos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosdegrupos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "documentacioninternaviajes_gruposalumnos", "gruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposalumnos), "documentacioninternaviajes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(documentacioninternaviajes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "documentosgruposalumnos_gruposalumnos", "gruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposalumnos), "documentosgruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(documentosgruposalumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "documentosporalumno_gruposalumnos", "gruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposalumnos), "documentosporalumno", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(documentosporalumno), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "informaciongeneralviajes_gruposalumnos", "gruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposalumnos), "informaciongeneralviajes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(informaciongeneralviajes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "lugaresdeinteres_gruposalumnos", "gruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(gruposalumnos), "lugaresdeinteresgrupos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(lugaresdeinteresgrupos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "mensajesagrupos_gruposalumnos", "gruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposalumnos), "mensajesagrupos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(mensajesagrupos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "programaciondiaria_ce_gruposalumnos", "gruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposalumnos), "programaciondiaria_ce", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(programaciondiaria_ce), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "programacionpedagogica_ce_gruposalumnos", "gruposalumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposalumnos), "programacionpedagogica_ce", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(programacionpedagogica_ce), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "enumeraciones_gruposenumerciones", "gruposenumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(gruposenumeraciones), "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(enumeraciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "fk_movimientoscaja_cajas", "cajas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(cajas), "movimientoscaja", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(movimientoscaja), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "fk_movimientoscaja_centrosacademicos", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "movimientoscaja", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(movimientoscaja), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "fk_movimientoscaja_usuarios", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "movimientoscaja", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(movimientoscaja), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "movimientoscaja_movimientoscajacierre", "movimientoscaja", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(movimientoscaja), "movimientoscaja1", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(movimientoscaja), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "recibos_movimientoscaja", "movimientoscaja", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(movimientoscaja), "recibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(recibos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "recibos_movimientoscajadevlucion", "movimientoscaja", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(movimientoscaja), "recibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(recibos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosdegrupos_nivelestrinity", "nivelestrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(nivelestrinity), "alumnosdegrupos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosdegrupos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_niveltrinity", "nivelestrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(nivelestrinity), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_nivelestrinity", "nivelestrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(nivelestrinity), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "programacionnivel_nivel", "nivelestrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(nivelestrinity), "temario_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(temario_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "sesionesbase_niveltrinity", "nivelestrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(nivelestrinity), "sesionesbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(sesionesbase_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "temariosbase_nivelestrinity", "nivelestrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(nivelestrinity), "temariosbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(temariosbase_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "unidades_nivelestrinity", "nivelestrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(nivelestrinity), "unidades", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(unidades), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosbase_sesionesbase", "sesionesbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(sesionesbase_obsoleto), "objetivosbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosbase_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosclases_objetivosbase", "objetivosbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(objetivosbase_obsoleto), "objetivossesiones_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivossesiones_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosporalumno_objetivobase", "objetivosbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(objetivosbase_obsoleto), "objetivosporalumno_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosporalumno_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clasesrefuerzo), "objetivosclasesrefuerzo_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosclasesrefuerzo_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosclasesrefuerzo_nota", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "objetivosclasesrefuerzo_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosclasesrefuerzo_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosclases_nota", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "objetivossesiones_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivossesiones_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosclases_sesionesclases", "sesionesclases_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(sesionesclases_obsoleto), "objetivossesiones_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivossesiones_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificacionesobjetivosporalumno_objetivos", "objetivosunidades", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(objetivosunidades), "calificacionesobjetivosporalumno", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificacionesobjetivosporalumno), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosdiarios_objetivosunidades", "objetivosunidades", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(objetivosunidades), "objetivosdiarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosdiarios), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosporalumnoclaserefuerzo_objetivosunidades", "objetivosunidades", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(objetivosunidades), "objetivosporalumnoclaserefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosporalumnoclaserefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosunidades_unidades", "unidades", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(unidades), "objetivosunidades", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosunidades), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "observacionesevaluacionespersonalizadas_alumnosclases", "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnosclases), "observacionesevaluacionespersonalizadas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(observacionesevaluacionespersonalizadas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "observaciones_evaluacionespersonalizadas", "evaluacionespersonalizadas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(evaluacionespersonalizadas), "observacionesevaluacionespersonalizadas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(observacionesevaluacionespersonalizadas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "parametros_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "parametrosplantillas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(parametrosplantillas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "parametros_plantillas", "plantillas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(plantillas), "parametrosplantillas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(parametrosplantillas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_tiposcursos", "cursos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(cursos), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "cursos_formacobro", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "cursos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(cursos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "cursos_nivel", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "cursos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(cursos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_cursos", "cursos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(cursos), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "detallesfacturas_albaranestrabajo", "albaranestrabajo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(albaranestrabajo), "detallesfacturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(detallesfacturas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "detallesfacturas_facturas", "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(facturas), "detallesfacturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(detallesfacturas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "detallesfacturas_productos", "productos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(productos), "detallesfacturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(detallesfacturas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "faltasasistenciaprofesores_00_profesor", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(profesores), "faltasasistenciaprofesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(faltasasistenciaprofesores), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "faltasasistenciaprofesores_01_profesorsustituto", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "faltasasistenciaprofesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(faltasasistenciaprofesores), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "faltasasistencia_alumnosclases", "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnosclases), "faltasasistencias", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(faltasasistencias), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_causabaja", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_centroacademico", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_centrosescolares", "centrosescolares", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosescolares), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_ficheros", "ficheros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(ficheros), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_formapago", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_municipios", "municipios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(municipios), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_municipiosfacturacion", "municipios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(municipios), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_seriesfacturas", "seriesfacturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(seriesfacturas), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_tipoIRPF", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_usuarioscreadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnos_usuariosmodificadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(alumnos), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosdegrupos_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(alumnos), "alumnosdegrupos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosdegrupos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosgruporefuerzo_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(alumnos), "alumnosgruporefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosgruporefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosrefuerzos_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(alumnos), "alumnosrefuerzos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosrefuerzos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "APE_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(alumnos), "alumnospreparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnospreparacionesexamenes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificacionesobjetivosporalumno_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnos), "calificacionesobjetivosporalumno", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificacionesobjetivosporalumno), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "correos_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnos), "correos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(correos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "expedientes_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnos), "expedientes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(expedientes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "facturas_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnos), "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(facturas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "informesacademicos_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnos), "informesacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(informesacademicos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnos), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "mensajes_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnos), "mensajes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(mensajes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosporalumno_alumnos", "alumnos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(alumnos), "objetivosporalumno_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosporalumno_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(clases), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_E_jueves", "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(transportes), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_E_lunes", "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(transportes), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_E_martes", "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(transportes), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_E_miercoles", "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(transportes), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_E_viernes", "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(transportes), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_matriculas", "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(matriculas), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_R_jueves", "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(transportes), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_R_lunes", "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(transportes), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_R_martes", "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(transportes), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_R_miercoles", "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(transportes), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosclases_R_viernes", "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(transportes), "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificaciones_alumnosclases", "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnosclases), "calificaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificacionesporalumnoyconcepto_alumnosclases", "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnosclases), "calificacionesporalumnoyconcepto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificacionesporalumnoyconcepto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "precalificaciones_alumnosclases", "alumnosclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(alumnosclases), "precalificaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(precalificaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosdegrupos_facturas", "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(facturas), "alumnosdegrupos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosdegrupos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosdegrupos_familias", "familias", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(familias), "alumnosdegrupos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosdegrupos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "documentosporalumno_alumnosdegrupos", "alumnosdegrupos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(alumnosdegrupos), "documentosporalumno", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(documentosporalumno), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosgruporefuerzo_enumeraciones_01_CausaBaja", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "alumnosgruporefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosgruporefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosgruporefuerzo_gruporefuerzo", "gruporefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(gruporefuerzo), "alumnosgruporefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosgruporefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "APE_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "alumnospreparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnospreparacionesexamenes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "ape_matriculas", "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(matriculas), "alumnospreparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnospreparacionesexamenes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "APE_preparacionesexamenes", "preparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(preparacionesexamenes), "alumnospreparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnospreparacionesexamenes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosrefuerzos_claserefuerzo", "clasesrefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(clasesrefuerzo), "alumnosrefuerzos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosrefuerzos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosrefuerzos_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "alumnosrefuerzos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosrefuerzos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosrefuerzos_enumeraciones_01_CausaBaja", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "alumnosrefuerzos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosrefuerzos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "alumnosrefuerzos_matriculas", "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(matriculas), "alumnosrefuerzos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(alumnosrefuerzos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosporalumno_alumnosrefuerzos", "alumnosrefuerzos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(alumnosrefuerzos), "objetivosporalumno_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosporalumno_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo", "alumnosrefuerzos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(alumnosrefuerzos), "objetivosporalumnoclaserefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosporalumnoclaserefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "cajas_centrosacademicos", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "cajas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(cajas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "cajas_permisos", "permisos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(permisos), "cajas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(cajas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "cajas_seriefacturas", "seriesfacturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(seriesfacturas), "cajas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(cajas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "cajas_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "cajas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(cajas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "recibos_caja", "cajas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(cajas), "recibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(recibos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "Usuarios_CajaPredeterminada", "cajas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(cajas), "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(usuarios), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificaciones_evaluaciones", "evaluaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(evaluaciones), "calificaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "albaranestrabajo_clientes", "clientes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clientes), "albaranestrabajo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(albaranestrabajo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "albaranestrabajo_creador", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "albaranestrabajo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(albaranestrabajo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "albaranestrabajo_modificador", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "albaranestrabajo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(albaranestrabajo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "albaranestrabajo_profesores", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "albaranestrabajo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(albaranestrabajo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "actividadesclasesrefuerzo_clasesrefuerzo", "clasesrefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clasesrefuerzo), "actividadesclasesrefuerzo_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(actividadesclasesrefuerzo_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "actividadesclasesrefuerzo_tipoagrupamiento", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "actividadesclasesrefuerzo_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(actividadesclasesrefuerzo_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "actividadessesiones_sesionesclases", "sesionesclases_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(sesionesclases_obsoleto), "actividadessesiones_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(actividadessesiones_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "actividadessesiones_tipoagrupamiento", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "actividadessesiones_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(actividadessesiones_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "sesionesclases_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "sesionesclases_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(sesionesclases_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "recursossesiones_sesionesclases", "sesionesclases_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(sesionesclases_obsoleto), "recursossesiones_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(recursossesiones_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "sesionesclases_sesionesbase", "sesionesbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(sesionesbase_obsoleto), "sesionesclases_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(sesionesclases_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "stocks_centrosacademicos", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "stocks", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(stocks), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "stocks_productos", "productos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(productos), "stocks", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(stocks), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "programacionnivel_ficheros", "ficheros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(ficheros), "temario_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(temario_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "temarioclases_temario", "temario_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(temario_obsoleto), "temarioclases_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(temarioclases_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_01_librostexto", "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(libros), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_02_libroslectura1", "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(libros), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_03_libroslectura2", "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(libros), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_04_libroslectura3", "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(libros), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clasesrefuerzos_libros", "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(libros), "clasesrefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clasesrefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "libros_tipos", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(enumeraciones), "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(libros), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "lecciones_libros", "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(libros), "lecciones_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(lecciones_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_libros", "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(libros), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "productos_libros", "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(libros), "productos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(productos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "temariosbase_libros", "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(libros), "temariosbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(temariosbase_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "unidades_libros", "libros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(libros), "unidades", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(unidades), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "materialentregado_profesor", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(profesores), "materialentregado", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(materialentregado), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "expedientes_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "expedientesclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(expedientesclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "expedientes_convocatoriastrinity", "convocatoriastrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(convocatoriastrinity), "expedientesconvocatorias", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(expedientesconvocatorias), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "expedientes_familias", "familias", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(familias), "expedientesfamilias", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(expedientesfamilias), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "expedientes_profesores", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "expedientesprofesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(expedientesprofesores), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "historialrecibos_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "historialrecibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(historialrecibos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "historialrecibos_recibos", "recibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(recibos), "historialrecibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(historialrecibos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "informesacademicos_plantillas", "plantillas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(plantillas), "informesacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(informesacademicos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "informesacademicos_usuarios", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "informesacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(informesacademicos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificacionesobjetivosporalumno_calificacionesporunidad", "calificacionesporunidad", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(calificacionesporunidad), "calificacionesobjetivosporalumno", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificacionesobjetivosporalumno), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificacionesporalumnoyconcepto_conceptosaevaluar", "conceptosaevaluar", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(conceptosaevaluar), "calificacionesporalumnoyconcepto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificacionesporalumnoyconcepto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificacionesporalumnoyconcepto_evaluacion", "evaluacionespersonalizadas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(evaluacionespersonalizadas), "calificacionesporalumnoyconcepto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificacionesporalumnoyconcepto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificacionesporunidad_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "calificacionesporunidad", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificacionesporunidad), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificacionesporunidad_profesor", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "calificacionesporunidad", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificacionesporunidad), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "calificacionesporunidad_unidades", "unidades", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(unidades), "calificacionesporunidad", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(calificacionesporunidad), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "aulas_centroacademico", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "aulas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(aulas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "centrosacademicos_centrosacademicos", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "centrosacademicos1", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(centrosacademicos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "centrosacademicosautorizados1", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(centrosacademicos), "centrosacademicosautorizados", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(centrosacademicosautorizados), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_centroacademico", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "ClasesRefuerzos_centroacademico", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "clasesrefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clasesrefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clientes_centroacademico", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "clientes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clientes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "convocatoriastrinity_centrosacademicos", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(centrosacademicos), "convocatoriastrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(convocatoriastrinity), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "facturas_centrosacademicos", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(facturas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "fk_centrosescolares_centrosacademico", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "centrosescolares", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(centrosescolares), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "movimientosproductos_centrosacademicos", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "movimientosproductos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(movimientosproductos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "PreparacionesExamenes_centroacademico", "centrosacademicos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosacademicos), "preparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(preparacionesexamenes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "centrosacademicosautorizados_usuarios", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "centrosacademicosautorizados", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(centrosacademicosautorizados), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_centrosestudios", "centrosescolares", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosescolares), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "PreparacionesExamenes_centrosescolares", "centrosescolares", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(centrosescolares), "preparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(preparacionesexamenes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "agenda_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "agenda", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(agenda), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_aulas", "aulas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(aulas), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_clasesanterior", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "clases1", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_clasesinicial", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "clases1", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_profesores", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_seriesfacturas", "seriesfacturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(seriesfacturas), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clases_temariosbase", "temariosbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(temariosbase_obsoleto), "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "evaluaciones_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "evaluaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(evaluaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "evaluacionespersonalizadas_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "evaluacionespersonalizadas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(evaluacionespersonalizadas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "preevaluaciones_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "preevaluaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(preevaluaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "profesoresclases_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(clases), "profesoresclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(profesoresclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "programacion_clase", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "programacion", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(programacion), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "temarioclases_clases", "clases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clases), "temarioclases_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(temarioclases_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "ClasesRefuerzos_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "clasesrefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clasesrefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clientes_municipios", "municipios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(municipios), "clientes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clientes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clientes_seriesfactura", "seriesfacturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(seriesfacturas), "clientes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clientes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clientes_usuarioscreadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "clientes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clientes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clientes_usuariosmodificadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "clientes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clientes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "facturas_clientes", "clientes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clientes), "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(facturas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "CodigoMunicipio", "municipios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(municipios), "codigospostales", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(codigospostales), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "comarca_provincia", "provincias", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(provincias), "comarcas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(comarcas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "conceptosaevaluar_evaluacionespersonalizadas", "evaluacionespersonalizadas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(evaluacionespersonalizadas), "conceptosaevaluar", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(conceptosaevaluar), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_convocatoriastrinity", "convocatoriastrinity", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(convocatoriastrinity), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "correos_cuentas", "cuentascorreo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(cuentascorreo), "correos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(correos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "correos_ficheros", "ficheros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(ficheros), "correos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(correos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "avisos_cuentas", "cuentascorreo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(cuentascorreo), "avisos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(avisos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "profesores_cuentascorreo", "cuentascorreo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(cuentascorreo), "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(profesores), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "usuarios_cuentascorreo", "cuentascorreo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(cuentascorreo), "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(usuarios), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "DPE_preparacionesexamenes", "preparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(preparacionesexamenes), "documentospreparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(documentospreparacionesexamenes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "documentosrefuerzo_clasesrefuerzo", "clasesrefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(clasesrefuerzo), "documentosrefuerzo_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(documentosrefuerzo_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "evaluaciones_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "evaluaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(evaluaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "ficheros_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "ficheros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(ficheros), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "gruporefuerzo_enumeraciones_01_Tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "gruporefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(gruporefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "grupostransportes_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(enumeraciones), "grupostransportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(grupostransportes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_01_resultadolistening", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_02_resultadooral", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_03_resultadopeaking", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_04_resultadoreading", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_05_resultadowriting", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_06_parada", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_resultadoescrito", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "mensajesagrupos_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "mensajesagrupos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(mensajesagrupos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosporalumno_nota", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "objetivosporalumno_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosporalumno_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosporalumnoclaserefuerzo_notas", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "objetivosporalumnoclaserefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosporalumnoclaserefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "permisos_tipos", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "permisos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(permisos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "plantillas_grupo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "plantillas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(plantillas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "plantillas_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "plantillas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(plantillas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "preevaluaciones_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "preevaluaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(preevaluaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "productos_familia", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(enumeraciones), "productos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(productos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "productos_tipoiva", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "productos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(productos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "profesores_causasbaja", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(profesores), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "programacionpedagogica_ce_enumeraciones", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(enumeraciones), "programacionpedagogica_ce", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(programacionpedagogica_ce), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "recibos_motivodevolucion", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "recibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(recibos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "transportes_01_tipo", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(enumeraciones), "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(transportes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "transportes_02_Lugar", "enumeraciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(enumeraciones), "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(transportes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "evaluaciones_profesor", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "evaluaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(evaluaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "evaluaciones_profesorasistente", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "evaluaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(evaluaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "evaluacionespersonalizadas_profesor", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "evaluacionespersonalizadas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(evaluacionespersonalizadas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "facturas_creadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(facturas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "facturas_matriculas", "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(matriculas), "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(facturas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "facturas_modificadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(facturas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "facturas_seriesfacturas", "seriesfacturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(seriesfacturas), "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(facturas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_facturas", "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(facturas), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_facturastasas", "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(facturas), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "recibos_facturas", "facturas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(facturas), "recibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(recibos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "familias_usuarioscreadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "familias", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(familias), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "familias_usuariosmodificadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "familias", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(familias), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clasesrefuerzos_anotaciones", "ficheros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(ficheros), "clasesrefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clasesrefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "plantillas_ficheros", "ficheros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(ficheros), "plantillas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(plantillas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "precalificaciones_ficheros", "ficheros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(ficheros), "precalificaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(precalificaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "profesores_ficheros", "ficheros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(ficheros), "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(profesores), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "recibos_ficheros", "ficheros", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(ficheros), "recibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(recibos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "Conexionesbd_Grupobd", "grupobd", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(grupobd), "conexionesbd", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(conexionesbd), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "Usuarios_Grupobd", "grupobd", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(grupobd), "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(usuarios), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "clasesrefuerzos_gruporefuerzo", "gruporefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruporefuerzo), "clasesrefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clasesrefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "GrupoUsuarios_GrupoMenus", "gruposmenus", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposmenus), "gruposusuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(gruposusuarios), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "Menus_GruposMenus", "gruposmenus", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposmenus), "menus", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(menus), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "transportes_grupostransportes", "grupostransportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(grupostransportes), "transportes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(transportes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "autorizacionesgrupos_gruposusuarios", "gruposusuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposusuarios), "autorizacionesgrupos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(autorizacionesgrupos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "Usuarios_GruposUsuarios", "gruposusuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(gruposusuarios), "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(usuarios), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_creador", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "matriculas_modificador", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "matriculas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(matriculas), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "mensajes_usuarios", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "mensajes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(mensajes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "menus_permisos", "permisos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(permisos), "menus", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(menus), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "movimientosproductos_productos", "productos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(productos), "movimientosproductos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(movimientosproductos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "movimientosproductos_profesores", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "movimientosproductos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(movimientosproductos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "movimientosproductos_usuarios", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "movimientosproductos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(movimientosproductos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "municipios_provincias", "provincias", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(provincias), "municipios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(municipios), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "profesores_municipios", "municipios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(municipios), "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(profesores), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "objetivosdiarios_agenda", "agenda", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.One, GetType(agenda), "objetivosdiarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(objetivosdiarios), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "PreparacionesExamenes_aulas", "aulas", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(aulas), "preparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(preparacionesexamenes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "PreparacionesExamenes_profesores", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "preparacionesexamenes", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(preparacionesexamenes), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "ClasesRefuerzos_profesores", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "clasesrefuerzo", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(clasesrefuerzo), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "preevaluaciones_profesor", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "preevaluaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(preevaluaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "preevaluaciones_profesorasistente", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "preevaluaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(preevaluaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "profesores_usuarios", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(profesores), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "profesores_usuarioscreadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(profesores), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "profesores_usuariosmodificadores", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(profesores), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "profesoresclases_profesores", "profesores", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(profesores), "profesoresclases", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(profesoresclases), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "recibos_usuariocreador", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "recibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(recibos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "recibos_usuariomodificador", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "recibos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(recibos), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "sesionesbasedetemariosbase_sesionesbase", "sesionesbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(sesionesbase_obsoleto), "sesionesbasedetemariosbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(sesionesbasedetemariosbase_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "sesionesbasedetemariosbase_temariosbase", "temariosbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(temariosbase_obsoleto), "sesionesbasedetemariosbase_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(sesionesbasedetemariosbase_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "precalificaciones_preevaluaciones", "preevaluaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(preevaluaciones), "precalificaciones", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(precalificaciones), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "temarioclases_usuarios", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "temarioclases_obsoleto", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(temarioclases_obsoleto), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "autorizacionesusuarios_usuarios", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "autorizacionesusuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(autorizacionesusuarios), True)>
<Assembly: EdmRelationshipAttribute("calnoriaModel", "avisos_usuarios", "usuarios", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(usuarios), "avisos", System.Data.Entity.Core.Metadata.Edm.RelationshipMultiplicity.Many, GetType(avisos), True)>

Public Class calnoriaEntities
    Inherits System.Data.Entity.Core.Objects.ObjectContext

    #Region "Constructores"

    '''<summary>
    '''Inicializar una nueva instancia de calnoriaEntities en el EntityConnection tomándolo de la sección "calnoriaEntities" del archivo de configuración de la aplicación.
    '''</summary>
    Public Sub New()
        MyBase.New("name=calnoriaEntities", "calnoriaEntities")
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

    '''<summary>
    '''Inicializar una nueva instancia de calnoriaEntities.
    '''</summary>
    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString, "calnoriaEntities")
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub

    '''<summary>
    '''Inicializar una nueva instancia de calnoriaEntities.
    '''</summary>
    Public Sub New(ByVal connection As System.Data.Entity.Core.EntityClient.EntityConnection)
        MyBase.New(connection, "calnoriaEntities")
        Me.ContextOptions.LazyLoadingEnabled = True
    End Sub


    #End Region

    #Region "Propiedades ObjectSet"

    Public ReadOnly Property acciones() As System.Data.Entity.Core.Objects.ObjectSet(Of acciones)
        Get
            If (Me._acciones Is Nothing) Then
                Me._acciones = MyBase.CreateObjectSet(Of acciones)("acciones")
            End If
            Return Me._acciones
        End Get
    End Property
    Private _acciones As System.Data.Entity.Core.Objects.ObjectSet(Of acciones)

    Public ReadOnly Property actividadesclasesrefuerzo_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of actividadesclasesrefuerzo_obsoleto)
        Get
            If (Me._actividadesclasesrefuerzo_obsoleto Is Nothing) Then
                Me._actividadesclasesrefuerzo_obsoleto = MyBase.CreateObjectSet(Of actividadesclasesrefuerzo_obsoleto)("actividadesclasesrefuerzo_obsoleto")
            End If
            Return Me._actividadesclasesrefuerzo_obsoleto
        End Get
    End Property
    Private _actividadesclasesrefuerzo_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of actividadesclasesrefuerzo_obsoleto)

    Public ReadOnly Property actividadessesiones_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of actividadessesiones_obsoleto)
        Get
            If (Me._actividadessesiones_obsoleto Is Nothing) Then
                Me._actividadessesiones_obsoleto = MyBase.CreateObjectSet(Of actividadessesiones_obsoleto)("actividadessesiones_obsoleto")
            End If
            Return Me._actividadessesiones_obsoleto
        End Get
    End Property
    Private _actividadessesiones_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of actividadessesiones_obsoleto)

    Public ReadOnly Property agenda() As System.Data.Entity.Core.Objects.ObjectSet(Of agenda)
        Get
            If (Me._agenda Is Nothing) Then
                Me._agenda = MyBase.CreateObjectSet(Of agenda)("agenda")
            End If
            Return Me._agenda
        End Get
    End Property
    Private _agenda As System.Data.Entity.Core.Objects.ObjectSet(Of agenda)

    Public ReadOnly Property agendagruposalumnos() As System.Data.Entity.Core.Objects.ObjectSet(Of agendagruposalumnos)
        Get
            If (Me._agendagruposalumnos Is Nothing) Then
                Me._agendagruposalumnos = MyBase.CreateObjectSet(Of agendagruposalumnos)("agendagruposalumnos")
            End If
            Return Me._agendagruposalumnos
        End Get
    End Property
    Private _agendagruposalumnos As System.Data.Entity.Core.Objects.ObjectSet(Of agendagruposalumnos)

    Public ReadOnly Property albaranestrabajo() As System.Data.Entity.Core.Objects.ObjectSet(Of albaranestrabajo)
        Get
            If (Me._albaranestrabajo Is Nothing) Then
                Me._albaranestrabajo = MyBase.CreateObjectSet(Of albaranestrabajo)("albaranestrabajo")
            End If
            Return Me._albaranestrabajo
        End Get
    End Property
    Private _albaranestrabajo As System.Data.Entity.Core.Objects.ObjectSet(Of albaranestrabajo)

    Public ReadOnly Property alumnos() As System.Data.Entity.Core.Objects.ObjectSet(Of alumnos)
        Get
            If (Me._alumnos Is Nothing) Then
                Me._alumnos = MyBase.CreateObjectSet(Of alumnos)("alumnos")
            End If
            Return Me._alumnos
        End Get
    End Property
    Private _alumnos As System.Data.Entity.Core.Objects.ObjectSet(Of alumnos)

    Public ReadOnly Property alumnosclases() As System.Data.Entity.Core.Objects.ObjectSet(Of alumnosclases)
        Get
            If (Me._alumnosclases Is Nothing) Then
                Me._alumnosclases = MyBase.CreateObjectSet(Of alumnosclases)("alumnosclases")
            End If
            Return Me._alumnosclases
        End Get
    End Property
    Private _alumnosclases As System.Data.Entity.Core.Objects.ObjectSet(Of alumnosclases)

    Public ReadOnly Property alumnosdegrupos() As System.Data.Entity.Core.Objects.ObjectSet(Of alumnosdegrupos)
        Get
            If (Me._alumnosdegrupos Is Nothing) Then
                Me._alumnosdegrupos = MyBase.CreateObjectSet(Of alumnosdegrupos)("alumnosdegrupos")
            End If
            Return Me._alumnosdegrupos
        End Get
    End Property
    Private _alumnosdegrupos As System.Data.Entity.Core.Objects.ObjectSet(Of alumnosdegrupos)

    Public ReadOnly Property alumnosgruporefuerzo() As System.Data.Entity.Core.Objects.ObjectSet(Of alumnosgruporefuerzo)
        Get
            If (Me._alumnosgruporefuerzo Is Nothing) Then
                Me._alumnosgruporefuerzo = MyBase.CreateObjectSet(Of alumnosgruporefuerzo)("alumnosgruporefuerzo")
            End If
            Return Me._alumnosgruporefuerzo
        End Get
    End Property
    Private _alumnosgruporefuerzo As System.Data.Entity.Core.Objects.ObjectSet(Of alumnosgruporefuerzo)

    Public ReadOnly Property alumnoslistaespera() As System.Data.Entity.Core.Objects.ObjectSet(Of alumnoslistaespera)
        Get
            If (Me._alumnoslistaespera Is Nothing) Then
                Me._alumnoslistaespera = MyBase.CreateObjectSet(Of alumnoslistaespera)("alumnoslistaespera")
            End If
            Return Me._alumnoslistaespera
        End Get
    End Property
    Private _alumnoslistaespera As System.Data.Entity.Core.Objects.ObjectSet(Of alumnoslistaespera)

    Public ReadOnly Property alumnospreparacionesexamenes() As System.Data.Entity.Core.Objects.ObjectSet(Of alumnospreparacionesexamenes)
        Get
            If (Me._alumnospreparacionesexamenes Is Nothing) Then
                Me._alumnospreparacionesexamenes = MyBase.CreateObjectSet(Of alumnospreparacionesexamenes)("alumnospreparacionesexamenes")
            End If
            Return Me._alumnospreparacionesexamenes
        End Get
    End Property
    Private _alumnospreparacionesexamenes As System.Data.Entity.Core.Objects.ObjectSet(Of alumnospreparacionesexamenes)

    Public ReadOnly Property alumnosrefuerzos() As System.Data.Entity.Core.Objects.ObjectSet(Of alumnosrefuerzos)
        Get
            If (Me._alumnosrefuerzos Is Nothing) Then
                Me._alumnosrefuerzos = MyBase.CreateObjectSet(Of alumnosrefuerzos)("alumnosrefuerzos")
            End If
            Return Me._alumnosrefuerzos
        End Get
    End Property
    Private _alumnosrefuerzos As System.Data.Entity.Core.Objects.ObjectSet(Of alumnosrefuerzos)

    Public ReadOnly Property asistenciassinmatricula() As System.Data.Entity.Core.Objects.ObjectSet(Of asistenciassinmatricula)
        Get
            If (Me._asistenciassinmatricula Is Nothing) Then
                Me._asistenciassinmatricula = MyBase.CreateObjectSet(Of asistenciassinmatricula)("asistenciassinmatricula")
            End If
            Return Me._asistenciassinmatricula
        End Get
    End Property
    Private _asistenciassinmatricula As System.Data.Entity.Core.Objects.ObjectSet(Of asistenciassinmatricula)

    Public ReadOnly Property aulas() As System.Data.Entity.Core.Objects.ObjectSet(Of aulas)
        Get
            If (Me._aulas Is Nothing) Then
                Me._aulas = MyBase.CreateObjectSet(Of aulas)("aulas")
            End If
            Return Me._aulas
        End Get
    End Property
    Private _aulas As System.Data.Entity.Core.Objects.ObjectSet(Of aulas)

    Public ReadOnly Property autorizacionesgrupos() As System.Data.Entity.Core.Objects.ObjectSet(Of autorizacionesgrupos)
        Get
            If (Me._autorizacionesgrupos Is Nothing) Then
                Me._autorizacionesgrupos = MyBase.CreateObjectSet(Of autorizacionesgrupos)("autorizacionesgrupos")
            End If
            Return Me._autorizacionesgrupos
        End Get
    End Property
    Private _autorizacionesgrupos As System.Data.Entity.Core.Objects.ObjectSet(Of autorizacionesgrupos)

    Public ReadOnly Property autorizacionesusuarios() As System.Data.Entity.Core.Objects.ObjectSet(Of autorizacionesusuarios)
        Get
            If (Me._autorizacionesusuarios Is Nothing) Then
                Me._autorizacionesusuarios = MyBase.CreateObjectSet(Of autorizacionesusuarios)("autorizacionesusuarios")
            End If
            Return Me._autorizacionesusuarios
        End Get
    End Property
    Private _autorizacionesusuarios As System.Data.Entity.Core.Objects.ObjectSet(Of autorizacionesusuarios)

    Public ReadOnly Property avisos() As System.Data.Entity.Core.Objects.ObjectSet(Of avisos)
        Get
            If (Me._avisos Is Nothing) Then
                Me._avisos = MyBase.CreateObjectSet(Of avisos)("avisos")
            End If
            Return Me._avisos
        End Get
    End Property
    Private _avisos As System.Data.Entity.Core.Objects.ObjectSet(Of avisos)

    Public ReadOnly Property bancos() As System.Data.Entity.Core.Objects.ObjectSet(Of bancos)
        Get
            If (Me._bancos Is Nothing) Then
                Me._bancos = MyBase.CreateObjectSet(Of bancos)("bancos")
            End If
            Return Me._bancos
        End Get
    End Property
    Private _bancos As System.Data.Entity.Core.Objects.ObjectSet(Of bancos)

    Public ReadOnly Property cajas() As System.Data.Entity.Core.Objects.ObjectSet(Of cajas)
        Get
            If (Me._cajas Is Nothing) Then
                Me._cajas = MyBase.CreateObjectSet(Of cajas)("cajas")
            End If
            Return Me._cajas
        End Get
    End Property
    Private _cajas As System.Data.Entity.Core.Objects.ObjectSet(Of cajas)

    Public ReadOnly Property calificaciones() As System.Data.Entity.Core.Objects.ObjectSet(Of calificaciones)
        Get
            If (Me._calificaciones Is Nothing) Then
                Me._calificaciones = MyBase.CreateObjectSet(Of calificaciones)("calificaciones")
            End If
            Return Me._calificaciones
        End Get
    End Property
    Private _calificaciones As System.Data.Entity.Core.Objects.ObjectSet(Of calificaciones)

    Public ReadOnly Property calificacionesobjetivosporalumno() As System.Data.Entity.Core.Objects.ObjectSet(Of calificacionesobjetivosporalumno)
        Get
            If (Me._calificacionesobjetivosporalumno Is Nothing) Then
                Me._calificacionesobjetivosporalumno = MyBase.CreateObjectSet(Of calificacionesobjetivosporalumno)("calificacionesobjetivosporalumno")
            End If
            Return Me._calificacionesobjetivosporalumno
        End Get
    End Property
    Private _calificacionesobjetivosporalumno As System.Data.Entity.Core.Objects.ObjectSet(Of calificacionesobjetivosporalumno)

    Public ReadOnly Property calificacionesporalumnoyconcepto() As System.Data.Entity.Core.Objects.ObjectSet(Of calificacionesporalumnoyconcepto)
        Get
            If (Me._calificacionesporalumnoyconcepto Is Nothing) Then
                Me._calificacionesporalumnoyconcepto = MyBase.CreateObjectSet(Of calificacionesporalumnoyconcepto)("calificacionesporalumnoyconcepto")
            End If
            Return Me._calificacionesporalumnoyconcepto
        End Get
    End Property
    Private _calificacionesporalumnoyconcepto As System.Data.Entity.Core.Objects.ObjectSet(Of calificacionesporalumnoyconcepto)

    Public ReadOnly Property calificacionesporunidad() As System.Data.Entity.Core.Objects.ObjectSet(Of calificacionesporunidad)
        Get
            If (Me._calificacionesporunidad Is Nothing) Then
                Me._calificacionesporunidad = MyBase.CreateObjectSet(Of calificacionesporunidad)("calificacionesporunidad")
            End If
            Return Me._calificacionesporunidad
        End Get
    End Property
    Private _calificacionesporunidad As System.Data.Entity.Core.Objects.ObjectSet(Of calificacionesporunidad)

    Public ReadOnly Property centrosacademicos() As System.Data.Entity.Core.Objects.ObjectSet(Of centrosacademicos)
        Get
            If (Me._centrosacademicos Is Nothing) Then
                Me._centrosacademicos = MyBase.CreateObjectSet(Of centrosacademicos)("centrosacademicos")
            End If
            Return Me._centrosacademicos
        End Get
    End Property
    Private _centrosacademicos As System.Data.Entity.Core.Objects.ObjectSet(Of centrosacademicos)

    Public ReadOnly Property centrosacademicosautorizados() As System.Data.Entity.Core.Objects.ObjectSet(Of centrosacademicosautorizados)
        Get
            If (Me._centrosacademicosautorizados Is Nothing) Then
                Me._centrosacademicosautorizados = MyBase.CreateObjectSet(Of centrosacademicosautorizados)("centrosacademicosautorizados")
            End If
            Return Me._centrosacademicosautorizados
        End Get
    End Property
    Private _centrosacademicosautorizados As System.Data.Entity.Core.Objects.ObjectSet(Of centrosacademicosautorizados)

    Public ReadOnly Property centrosescolares() As System.Data.Entity.Core.Objects.ObjectSet(Of centrosescolares)
        Get
            If (Me._centrosescolares Is Nothing) Then
                Me._centrosescolares = MyBase.CreateObjectSet(Of centrosescolares)("centrosescolares")
            End If
            Return Me._centrosescolares
        End Get
    End Property
    Private _centrosescolares As System.Data.Entity.Core.Objects.ObjectSet(Of centrosescolares)

    Public ReadOnly Property clases() As System.Data.Entity.Core.Objects.ObjectSet(Of clases)
        Get
            If (Me._clases Is Nothing) Then
                Me._clases = MyBase.CreateObjectSet(Of clases)("clases")
            End If
            Return Me._clases
        End Get
    End Property
    Private _clases As System.Data.Entity.Core.Objects.ObjectSet(Of clases)

    Public ReadOnly Property clasesrefuerzo() As System.Data.Entity.Core.Objects.ObjectSet(Of clasesrefuerzo)
        Get
            If (Me._clasesrefuerzo Is Nothing) Then
                Me._clasesrefuerzo = MyBase.CreateObjectSet(Of clasesrefuerzo)("clasesrefuerzo")
            End If
            Return Me._clasesrefuerzo
        End Get
    End Property
    Private _clasesrefuerzo As System.Data.Entity.Core.Objects.ObjectSet(Of clasesrefuerzo)

    Public ReadOnly Property clientes() As System.Data.Entity.Core.Objects.ObjectSet(Of clientes)
        Get
            If (Me._clientes Is Nothing) Then
                Me._clientes = MyBase.CreateObjectSet(Of clientes)("clientes")
            End If
            Return Me._clientes
        End Get
    End Property
    Private _clientes As System.Data.Entity.Core.Objects.ObjectSet(Of clientes)

    Public ReadOnly Property codigospostales() As System.Data.Entity.Core.Objects.ObjectSet(Of codigospostales)
        Get
            If (Me._codigospostales Is Nothing) Then
                Me._codigospostales = MyBase.CreateObjectSet(Of codigospostales)("codigospostales")
            End If
            Return Me._codigospostales
        End Get
    End Property
    Private _codigospostales As System.Data.Entity.Core.Objects.ObjectSet(Of codigospostales)

    Public ReadOnly Property comarcas() As System.Data.Entity.Core.Objects.ObjectSet(Of comarcas)
        Get
            If (Me._comarcas Is Nothing) Then
                Me._comarcas = MyBase.CreateObjectSet(Of comarcas)("comarcas")
            End If
            Return Me._comarcas
        End Get
    End Property
    Private _comarcas As System.Data.Entity.Core.Objects.ObjectSet(Of comarcas)

    Public ReadOnly Property conceptosaevaluar() As System.Data.Entity.Core.Objects.ObjectSet(Of conceptosaevaluar)
        Get
            If (Me._conceptosaevaluar Is Nothing) Then
                Me._conceptosaevaluar = MyBase.CreateObjectSet(Of conceptosaevaluar)("conceptosaevaluar")
            End If
            Return Me._conceptosaevaluar
        End Get
    End Property
    Private _conceptosaevaluar As System.Data.Entity.Core.Objects.ObjectSet(Of conceptosaevaluar)

    Public ReadOnly Property conexionesbd() As System.Data.Entity.Core.Objects.ObjectSet(Of conexionesbd)
        Get
            If (Me._conexionesbd Is Nothing) Then
                Me._conexionesbd = MyBase.CreateObjectSet(Of conexionesbd)("conexionesbd")
            End If
            Return Me._conexionesbd
        End Get
    End Property
    Private _conexionesbd As System.Data.Entity.Core.Objects.ObjectSet(Of conexionesbd)

    Public ReadOnly Property convocatoriastrinity() As System.Data.Entity.Core.Objects.ObjectSet(Of convocatoriastrinity)
        Get
            If (Me._convocatoriastrinity Is Nothing) Then
                Me._convocatoriastrinity = MyBase.CreateObjectSet(Of convocatoriastrinity)("convocatoriastrinity")
            End If
            Return Me._convocatoriastrinity
        End Get
    End Property
    Private _convocatoriastrinity As System.Data.Entity.Core.Objects.ObjectSet(Of convocatoriastrinity)

    Public ReadOnly Property correos() As System.Data.Entity.Core.Objects.ObjectSet(Of correos)
        Get
            If (Me._correos Is Nothing) Then
                Me._correos = MyBase.CreateObjectSet(Of correos)("correos")
            End If
            Return Me._correos
        End Get
    End Property
    Private _correos As System.Data.Entity.Core.Objects.ObjectSet(Of correos)

    Public ReadOnly Property cuentascorreo() As System.Data.Entity.Core.Objects.ObjectSet(Of cuentascorreo)
        Get
            If (Me._cuentascorreo Is Nothing) Then
                Me._cuentascorreo = MyBase.CreateObjectSet(Of cuentascorreo)("cuentascorreo")
            End If
            Return Me._cuentascorreo
        End Get
    End Property
    Private _cuentascorreo As System.Data.Entity.Core.Objects.ObjectSet(Of cuentascorreo)

    Public ReadOnly Property cursos() As System.Data.Entity.Core.Objects.ObjectSet(Of cursos)
        Get
            If (Me._cursos Is Nothing) Then
                Me._cursos = MyBase.CreateObjectSet(Of cursos)("cursos")
            End If
            Return Me._cursos
        End Get
    End Property
    Private _cursos As System.Data.Entity.Core.Objects.ObjectSet(Of cursos)

    Public ReadOnly Property detallesfacturas() As System.Data.Entity.Core.Objects.ObjectSet(Of detallesfacturas)
        Get
            If (Me._detallesfacturas Is Nothing) Then
                Me._detallesfacturas = MyBase.CreateObjectSet(Of detallesfacturas)("detallesfacturas")
            End If
            Return Me._detallesfacturas
        End Get
    End Property
    Private _detallesfacturas As System.Data.Entity.Core.Objects.ObjectSet(Of detallesfacturas)

    Public ReadOnly Property documentacioninternaviajes() As System.Data.Entity.Core.Objects.ObjectSet(Of documentacioninternaviajes)
        Get
            If (Me._documentacioninternaviajes Is Nothing) Then
                Me._documentacioninternaviajes = MyBase.CreateObjectSet(Of documentacioninternaviajes)("documentacioninternaviajes")
            End If
            Return Me._documentacioninternaviajes
        End Get
    End Property
    Private _documentacioninternaviajes As System.Data.Entity.Core.Objects.ObjectSet(Of documentacioninternaviajes)

    Public ReadOnly Property documentosgruposalumnos() As System.Data.Entity.Core.Objects.ObjectSet(Of documentosgruposalumnos)
        Get
            If (Me._documentosgruposalumnos Is Nothing) Then
                Me._documentosgruposalumnos = MyBase.CreateObjectSet(Of documentosgruposalumnos)("documentosgruposalumnos")
            End If
            Return Me._documentosgruposalumnos
        End Get
    End Property
    Private _documentosgruposalumnos As System.Data.Entity.Core.Objects.ObjectSet(Of documentosgruposalumnos)

    Public ReadOnly Property documentoslistaespera() As System.Data.Entity.Core.Objects.ObjectSet(Of documentoslistaespera)
        Get
            If (Me._documentoslistaespera Is Nothing) Then
                Me._documentoslistaespera = MyBase.CreateObjectSet(Of documentoslistaespera)("documentoslistaespera")
            End If
            Return Me._documentoslistaespera
        End Get
    End Property
    Private _documentoslistaespera As System.Data.Entity.Core.Objects.ObjectSet(Of documentoslistaespera)

    Public ReadOnly Property documentosporalumno() As System.Data.Entity.Core.Objects.ObjectSet(Of documentosporalumno)
        Get
            If (Me._documentosporalumno Is Nothing) Then
                Me._documentosporalumno = MyBase.CreateObjectSet(Of documentosporalumno)("documentosporalumno")
            End If
            Return Me._documentosporalumno
        End Get
    End Property
    Private _documentosporalumno As System.Data.Entity.Core.Objects.ObjectSet(Of documentosporalumno)

    Public ReadOnly Property documentospreparacionesexamenes() As System.Data.Entity.Core.Objects.ObjectSet(Of documentospreparacionesexamenes)
        Get
            If (Me._documentospreparacionesexamenes Is Nothing) Then
                Me._documentospreparacionesexamenes = MyBase.CreateObjectSet(Of documentospreparacionesexamenes)("documentospreparacionesexamenes")
            End If
            Return Me._documentospreparacionesexamenes
        End Get
    End Property
    Private _documentospreparacionesexamenes As System.Data.Entity.Core.Objects.ObjectSet(Of documentospreparacionesexamenes)

    Public ReadOnly Property documentosrefuerzo_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of documentosrefuerzo_obsoleto)
        Get
            If (Me._documentosrefuerzo_obsoleto Is Nothing) Then
                Me._documentosrefuerzo_obsoleto = MyBase.CreateObjectSet(Of documentosrefuerzo_obsoleto)("documentosrefuerzo_obsoleto")
            End If
            Return Me._documentosrefuerzo_obsoleto
        End Get
    End Property
    Private _documentosrefuerzo_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of documentosrefuerzo_obsoleto)

    Public ReadOnly Property enumeraciones() As System.Data.Entity.Core.Objects.ObjectSet(Of enumeraciones)
        Get
            If (Me._enumeraciones Is Nothing) Then
                Me._enumeraciones = MyBase.CreateObjectSet(Of enumeraciones)("enumeraciones")
            End If
            Return Me._enumeraciones
        End Get
    End Property
    Private _enumeraciones As System.Data.Entity.Core.Objects.ObjectSet(Of enumeraciones)

    Public ReadOnly Property evaluaciones() As System.Data.Entity.Core.Objects.ObjectSet(Of evaluaciones)
        Get
            If (Me._evaluaciones Is Nothing) Then
                Me._evaluaciones = MyBase.CreateObjectSet(Of evaluaciones)("evaluaciones")
            End If
            Return Me._evaluaciones
        End Get
    End Property
    Private _evaluaciones As System.Data.Entity.Core.Objects.ObjectSet(Of evaluaciones)

    Public ReadOnly Property evaluacionespersonalizadas() As System.Data.Entity.Core.Objects.ObjectSet(Of evaluacionespersonalizadas)
        Get
            If (Me._evaluacionespersonalizadas Is Nothing) Then
                Me._evaluacionespersonalizadas = MyBase.CreateObjectSet(Of evaluacionespersonalizadas)("evaluacionespersonalizadas")
            End If
            Return Me._evaluacionespersonalizadas
        End Get
    End Property
    Private _evaluacionespersonalizadas As System.Data.Entity.Core.Objects.ObjectSet(Of evaluacionespersonalizadas)

    Public ReadOnly Property expedientes() As System.Data.Entity.Core.Objects.ObjectSet(Of expedientes)
        Get
            If (Me._expedientes Is Nothing) Then
                Me._expedientes = MyBase.CreateObjectSet(Of expedientes)("expedientes")
            End If
            Return Me._expedientes
        End Get
    End Property
    Private _expedientes As System.Data.Entity.Core.Objects.ObjectSet(Of expedientes)

    Public ReadOnly Property expedientesclases() As System.Data.Entity.Core.Objects.ObjectSet(Of expedientesclases)
        Get
            If (Me._expedientesclases Is Nothing) Then
                Me._expedientesclases = MyBase.CreateObjectSet(Of expedientesclases)("expedientesclases")
            End If
            Return Me._expedientesclases
        End Get
    End Property
    Private _expedientesclases As System.Data.Entity.Core.Objects.ObjectSet(Of expedientesclases)

    Public ReadOnly Property expedientesconvocatorias() As System.Data.Entity.Core.Objects.ObjectSet(Of expedientesconvocatorias)
        Get
            If (Me._expedientesconvocatorias Is Nothing) Then
                Me._expedientesconvocatorias = MyBase.CreateObjectSet(Of expedientesconvocatorias)("expedientesconvocatorias")
            End If
            Return Me._expedientesconvocatorias
        End Get
    End Property
    Private _expedientesconvocatorias As System.Data.Entity.Core.Objects.ObjectSet(Of expedientesconvocatorias)

    Public ReadOnly Property expedientesfamilias() As System.Data.Entity.Core.Objects.ObjectSet(Of expedientesfamilias)
        Get
            If (Me._expedientesfamilias Is Nothing) Then
                Me._expedientesfamilias = MyBase.CreateObjectSet(Of expedientesfamilias)("expedientesfamilias")
            End If
            Return Me._expedientesfamilias
        End Get
    End Property
    Private _expedientesfamilias As System.Data.Entity.Core.Objects.ObjectSet(Of expedientesfamilias)

    Public ReadOnly Property expedientesprofesores() As System.Data.Entity.Core.Objects.ObjectSet(Of expedientesprofesores)
        Get
            If (Me._expedientesprofesores Is Nothing) Then
                Me._expedientesprofesores = MyBase.CreateObjectSet(Of expedientesprofesores)("expedientesprofesores")
            End If
            Return Me._expedientesprofesores
        End Get
    End Property
    Private _expedientesprofesores As System.Data.Entity.Core.Objects.ObjectSet(Of expedientesprofesores)

    Public ReadOnly Property facturas() As System.Data.Entity.Core.Objects.ObjectSet(Of facturas)
        Get
            If (Me._facturas Is Nothing) Then
                Me._facturas = MyBase.CreateObjectSet(Of facturas)("facturas")
            End If
            Return Me._facturas
        End Get
    End Property
    Private _facturas As System.Data.Entity.Core.Objects.ObjectSet(Of facturas)

    Public ReadOnly Property faltasasistenciaprofesores() As System.Data.Entity.Core.Objects.ObjectSet(Of faltasasistenciaprofesores)
        Get
            If (Me._faltasasistenciaprofesores Is Nothing) Then
                Me._faltasasistenciaprofesores = MyBase.CreateObjectSet(Of faltasasistenciaprofesores)("faltasasistenciaprofesores")
            End If
            Return Me._faltasasistenciaprofesores
        End Get
    End Property
    Private _faltasasistenciaprofesores As System.Data.Entity.Core.Objects.ObjectSet(Of faltasasistenciaprofesores)

    Public ReadOnly Property faltasasistencias() As System.Data.Entity.Core.Objects.ObjectSet(Of faltasasistencias)
        Get
            If (Me._faltasasistencias Is Nothing) Then
                Me._faltasasistencias = MyBase.CreateObjectSet(Of faltasasistencias)("faltasasistencias")
            End If
            Return Me._faltasasistencias
        End Get
    End Property
    Private _faltasasistencias As System.Data.Entity.Core.Objects.ObjectSet(Of faltasasistencias)

    Public ReadOnly Property familias() As System.Data.Entity.Core.Objects.ObjectSet(Of familias)
        Get
            If (Me._familias Is Nothing) Then
                Me._familias = MyBase.CreateObjectSet(Of familias)("familias")
            End If
            Return Me._familias
        End Get
    End Property
    Private _familias As System.Data.Entity.Core.Objects.ObjectSet(Of familias)

    Public ReadOnly Property ficheros() As System.Data.Entity.Core.Objects.ObjectSet(Of ficheros)
        Get
            If (Me._ficheros Is Nothing) Then
                Me._ficheros = MyBase.CreateObjectSet(Of ficheros)("ficheros")
            End If
            Return Me._ficheros
        End Get
    End Property
    Private _ficheros As System.Data.Entity.Core.Objects.ObjectSet(Of ficheros)

    Public ReadOnly Property ficherosconfiguracion() As System.Data.Entity.Core.Objects.ObjectSet(Of ficherosconfiguracion)
        Get
            If (Me._ficherosconfiguracion Is Nothing) Then
                Me._ficherosconfiguracion = MyBase.CreateObjectSet(Of ficherosconfiguracion)("ficherosconfiguracion")
            End If
            Return Me._ficherosconfiguracion
        End Get
    End Property
    Private _ficherosconfiguracion As System.Data.Entity.Core.Objects.ObjectSet(Of ficherosconfiguracion)

    Public ReadOnly Property grupobd() As System.Data.Entity.Core.Objects.ObjectSet(Of grupobd)
        Get
            If (Me._grupobd Is Nothing) Then
                Me._grupobd = MyBase.CreateObjectSet(Of grupobd)("grupobd")
            End If
            Return Me._grupobd
        End Get
    End Property
    Private _grupobd As System.Data.Entity.Core.Objects.ObjectSet(Of grupobd)

    Public ReadOnly Property gruporefuerzo() As System.Data.Entity.Core.Objects.ObjectSet(Of gruporefuerzo)
        Get
            If (Me._gruporefuerzo Is Nothing) Then
                Me._gruporefuerzo = MyBase.CreateObjectSet(Of gruporefuerzo)("gruporefuerzo")
            End If
            Return Me._gruporefuerzo
        End Get
    End Property
    Private _gruporefuerzo As System.Data.Entity.Core.Objects.ObjectSet(Of gruporefuerzo)

    Public ReadOnly Property gruposalumnos() As System.Data.Entity.Core.Objects.ObjectSet(Of gruposalumnos)
        Get
            If (Me._gruposalumnos Is Nothing) Then
                Me._gruposalumnos = MyBase.CreateObjectSet(Of gruposalumnos)("gruposalumnos")
            End If
            Return Me._gruposalumnos
        End Get
    End Property
    Private _gruposalumnos As System.Data.Entity.Core.Objects.ObjectSet(Of gruposalumnos)

    Public ReadOnly Property gruposenumeraciones() As System.Data.Entity.Core.Objects.ObjectSet(Of gruposenumeraciones)
        Get
            If (Me._gruposenumeraciones Is Nothing) Then
                Me._gruposenumeraciones = MyBase.CreateObjectSet(Of gruposenumeraciones)("gruposenumeraciones")
            End If
            Return Me._gruposenumeraciones
        End Get
    End Property
    Private _gruposenumeraciones As System.Data.Entity.Core.Objects.ObjectSet(Of gruposenumeraciones)

    Public ReadOnly Property gruposmenus() As System.Data.Entity.Core.Objects.ObjectSet(Of gruposmenus)
        Get
            If (Me._gruposmenus Is Nothing) Then
                Me._gruposmenus = MyBase.CreateObjectSet(Of gruposmenus)("gruposmenus")
            End If
            Return Me._gruposmenus
        End Get
    End Property
    Private _gruposmenus As System.Data.Entity.Core.Objects.ObjectSet(Of gruposmenus)

    Public ReadOnly Property grupostransportes() As System.Data.Entity.Core.Objects.ObjectSet(Of grupostransportes)
        Get
            If (Me._grupostransportes Is Nothing) Then
                Me._grupostransportes = MyBase.CreateObjectSet(Of grupostransportes)("grupostransportes")
            End If
            Return Me._grupostransportes
        End Get
    End Property
    Private _grupostransportes As System.Data.Entity.Core.Objects.ObjectSet(Of grupostransportes)

    Public ReadOnly Property gruposusuarios() As System.Data.Entity.Core.Objects.ObjectSet(Of gruposusuarios)
        Get
            If (Me._gruposusuarios Is Nothing) Then
                Me._gruposusuarios = MyBase.CreateObjectSet(Of gruposusuarios)("gruposusuarios")
            End If
            Return Me._gruposusuarios
        End Get
    End Property
    Private _gruposusuarios As System.Data.Entity.Core.Objects.ObjectSet(Of gruposusuarios)

    Public ReadOnly Property historialrecibos() As System.Data.Entity.Core.Objects.ObjectSet(Of historialrecibos)
        Get
            If (Me._historialrecibos Is Nothing) Then
                Me._historialrecibos = MyBase.CreateObjectSet(Of historialrecibos)("historialrecibos")
            End If
            Return Me._historialrecibos
        End Get
    End Property
    Private _historialrecibos As System.Data.Entity.Core.Objects.ObjectSet(Of historialrecibos)

    Public ReadOnly Property informaciongeneralviajes() As System.Data.Entity.Core.Objects.ObjectSet(Of informaciongeneralviajes)
        Get
            If (Me._informaciongeneralviajes Is Nothing) Then
                Me._informaciongeneralviajes = MyBase.CreateObjectSet(Of informaciongeneralviajes)("informaciongeneralviajes")
            End If
            Return Me._informaciongeneralviajes
        End Get
    End Property
    Private _informaciongeneralviajes As System.Data.Entity.Core.Objects.ObjectSet(Of informaciongeneralviajes)

    Public ReadOnly Property informesacademicos() As System.Data.Entity.Core.Objects.ObjectSet(Of informesacademicos)
        Get
            If (Me._informesacademicos Is Nothing) Then
                Me._informesacademicos = MyBase.CreateObjectSet(Of informesacademicos)("informesacademicos")
            End If
            Return Me._informesacademicos
        End Get
    End Property
    Private _informesacademicos As System.Data.Entity.Core.Objects.ObjectSet(Of informesacademicos)

    Public ReadOnly Property lecciones_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of lecciones_obsoleto)
        Get
            If (Me._lecciones_obsoleto Is Nothing) Then
                Me._lecciones_obsoleto = MyBase.CreateObjectSet(Of lecciones_obsoleto)("lecciones_obsoleto")
            End If
            Return Me._lecciones_obsoleto
        End Get
    End Property
    Private _lecciones_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of lecciones_obsoleto)

    Public ReadOnly Property libros() As System.Data.Entity.Core.Objects.ObjectSet(Of libros)
        Get
            If (Me._libros Is Nothing) Then
                Me._libros = MyBase.CreateObjectSet(Of libros)("libros")
            End If
            Return Me._libros
        End Get
    End Property
    Private _libros As System.Data.Entity.Core.Objects.ObjectSet(Of libros)

    Public ReadOnly Property lugaresdeinteresgrupos() As System.Data.Entity.Core.Objects.ObjectSet(Of lugaresdeinteresgrupos)
        Get
            If (Me._lugaresdeinteresgrupos Is Nothing) Then
                Me._lugaresdeinteresgrupos = MyBase.CreateObjectSet(Of lugaresdeinteresgrupos)("lugaresdeinteresgrupos")
            End If
            Return Me._lugaresdeinteresgrupos
        End Get
    End Property
    Private _lugaresdeinteresgrupos As System.Data.Entity.Core.Objects.ObjectSet(Of lugaresdeinteresgrupos)

    Public ReadOnly Property materialentregado() As System.Data.Entity.Core.Objects.ObjectSet(Of materialentregado)
        Get
            If (Me._materialentregado Is Nothing) Then
                Me._materialentregado = MyBase.CreateObjectSet(Of materialentregado)("materialentregado")
            End If
            Return Me._materialentregado
        End Get
    End Property
    Private _materialentregado As System.Data.Entity.Core.Objects.ObjectSet(Of materialentregado)

    Public ReadOnly Property matriculas() As System.Data.Entity.Core.Objects.ObjectSet(Of matriculas)
        Get
            If (Me._matriculas Is Nothing) Then
                Me._matriculas = MyBase.CreateObjectSet(Of matriculas)("matriculas")
            End If
            Return Me._matriculas
        End Get
    End Property
    Private _matriculas As System.Data.Entity.Core.Objects.ObjectSet(Of matriculas)

    Public ReadOnly Property mensajes() As System.Data.Entity.Core.Objects.ObjectSet(Of mensajes)
        Get
            If (Me._mensajes Is Nothing) Then
                Me._mensajes = MyBase.CreateObjectSet(Of mensajes)("mensajes")
            End If
            Return Me._mensajes
        End Get
    End Property
    Private _mensajes As System.Data.Entity.Core.Objects.ObjectSet(Of mensajes)

    Public ReadOnly Property mensajesagrupos() As System.Data.Entity.Core.Objects.ObjectSet(Of mensajesagrupos)
        Get
            If (Me._mensajesagrupos Is Nothing) Then
                Me._mensajesagrupos = MyBase.CreateObjectSet(Of mensajesagrupos)("mensajesagrupos")
            End If
            Return Me._mensajesagrupos
        End Get
    End Property
    Private _mensajesagrupos As System.Data.Entity.Core.Objects.ObjectSet(Of mensajesagrupos)

    Public ReadOnly Property menus() As System.Data.Entity.Core.Objects.ObjectSet(Of menus)
        Get
            If (Me._menus Is Nothing) Then
                Me._menus = MyBase.CreateObjectSet(Of menus)("menus")
            End If
            Return Me._menus
        End Get
    End Property
    Private _menus As System.Data.Entity.Core.Objects.ObjectSet(Of menus)

    Public ReadOnly Property monitoresgrupos_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of monitoresgrupos_obsoleto)
        Get
            If (Me._monitoresgrupos_obsoleto Is Nothing) Then
                Me._monitoresgrupos_obsoleto = MyBase.CreateObjectSet(Of monitoresgrupos_obsoleto)("monitoresgrupos_obsoleto")
            End If
            Return Me._monitoresgrupos_obsoleto
        End Get
    End Property
    Private _monitoresgrupos_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of monitoresgrupos_obsoleto)

    Public ReadOnly Property movimientoscaja() As System.Data.Entity.Core.Objects.ObjectSet(Of movimientoscaja)
        Get
            If (Me._movimientoscaja Is Nothing) Then
                Me._movimientoscaja = MyBase.CreateObjectSet(Of movimientoscaja)("movimientoscaja")
            End If
            Return Me._movimientoscaja
        End Get
    End Property
    Private _movimientoscaja As System.Data.Entity.Core.Objects.ObjectSet(Of movimientoscaja)

    Public ReadOnly Property movimientosproductos() As System.Data.Entity.Core.Objects.ObjectSet(Of movimientosproductos)
        Get
            If (Me._movimientosproductos Is Nothing) Then
                Me._movimientosproductos = MyBase.CreateObjectSet(Of movimientosproductos)("movimientosproductos")
            End If
            Return Me._movimientosproductos
        End Get
    End Property
    Private _movimientosproductos As System.Data.Entity.Core.Objects.ObjectSet(Of movimientosproductos)

    Public ReadOnly Property municipios() As System.Data.Entity.Core.Objects.ObjectSet(Of municipios)
        Get
            If (Me._municipios Is Nothing) Then
                Me._municipios = MyBase.CreateObjectSet(Of municipios)("municipios")
            End If
            Return Me._municipios
        End Get
    End Property
    Private _municipios As System.Data.Entity.Core.Objects.ObjectSet(Of municipios)

    Public ReadOnly Property nivelestrinity() As System.Data.Entity.Core.Objects.ObjectSet(Of nivelestrinity)
        Get
            If (Me._nivelestrinity Is Nothing) Then
                Me._nivelestrinity = MyBase.CreateObjectSet(Of nivelestrinity)("nivelestrinity")
            End If
            Return Me._nivelestrinity
        End Get
    End Property
    Private _nivelestrinity As System.Data.Entity.Core.Objects.ObjectSet(Of nivelestrinity)

    Public ReadOnly Property objetivosbase_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosbase_obsoleto)
        Get
            If (Me._objetivosbase_obsoleto Is Nothing) Then
                Me._objetivosbase_obsoleto = MyBase.CreateObjectSet(Of objetivosbase_obsoleto)("objetivosbase_obsoleto")
            End If
            Return Me._objetivosbase_obsoleto
        End Get
    End Property
    Private _objetivosbase_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosbase_obsoleto)

    Public ReadOnly Property objetivosclasesrefuerzo_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosclasesrefuerzo_obsoleto)
        Get
            If (Me._objetivosclasesrefuerzo_obsoleto Is Nothing) Then
                Me._objetivosclasesrefuerzo_obsoleto = MyBase.CreateObjectSet(Of objetivosclasesrefuerzo_obsoleto)("objetivosclasesrefuerzo_obsoleto")
            End If
            Return Me._objetivosclasesrefuerzo_obsoleto
        End Get
    End Property
    Private _objetivosclasesrefuerzo_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosclasesrefuerzo_obsoleto)

    Public ReadOnly Property objetivosdiarios() As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosdiarios)
        Get
            If (Me._objetivosdiarios Is Nothing) Then
                Me._objetivosdiarios = MyBase.CreateObjectSet(Of objetivosdiarios)("objetivosdiarios")
            End If
            Return Me._objetivosdiarios
        End Get
    End Property
    Private _objetivosdiarios As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosdiarios)

    Public ReadOnly Property objetivosporalumno_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosporalumno_obsoleto)
        Get
            If (Me._objetivosporalumno_obsoleto Is Nothing) Then
                Me._objetivosporalumno_obsoleto = MyBase.CreateObjectSet(Of objetivosporalumno_obsoleto)("objetivosporalumno_obsoleto")
            End If
            Return Me._objetivosporalumno_obsoleto
        End Get
    End Property
    Private _objetivosporalumno_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosporalumno_obsoleto)

    Public ReadOnly Property objetivosporalumnoclaserefuerzo() As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosporalumnoclaserefuerzo)
        Get
            If (Me._objetivosporalumnoclaserefuerzo Is Nothing) Then
                Me._objetivosporalumnoclaserefuerzo = MyBase.CreateObjectSet(Of objetivosporalumnoclaserefuerzo)("objetivosporalumnoclaserefuerzo")
            End If
            Return Me._objetivosporalumnoclaserefuerzo
        End Get
    End Property
    Private _objetivosporalumnoclaserefuerzo As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosporalumnoclaserefuerzo)

    Public ReadOnly Property objetivossesiones_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of objetivossesiones_obsoleto)
        Get
            If (Me._objetivossesiones_obsoleto Is Nothing) Then
                Me._objetivossesiones_obsoleto = MyBase.CreateObjectSet(Of objetivossesiones_obsoleto)("objetivossesiones_obsoleto")
            End If
            Return Me._objetivossesiones_obsoleto
        End Get
    End Property
    Private _objetivossesiones_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of objetivossesiones_obsoleto)

    Public ReadOnly Property objetivosunidades() As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosunidades)
        Get
            If (Me._objetivosunidades Is Nothing) Then
                Me._objetivosunidades = MyBase.CreateObjectSet(Of objetivosunidades)("objetivosunidades")
            End If
            Return Me._objetivosunidades
        End Get
    End Property
    Private _objetivosunidades As System.Data.Entity.Core.Objects.ObjectSet(Of objetivosunidades)

    Public ReadOnly Property observacionesevaluacionespersonalizadas() As System.Data.Entity.Core.Objects.ObjectSet(Of observacionesevaluacionespersonalizadas)
        Get
            If (Me._observacionesevaluacionespersonalizadas Is Nothing) Then
                Me._observacionesevaluacionespersonalizadas = MyBase.CreateObjectSet(Of observacionesevaluacionespersonalizadas)("observacionesevaluacionespersonalizadas")
            End If
            Return Me._observacionesevaluacionespersonalizadas
        End Get
    End Property
    Private _observacionesevaluacionespersonalizadas As System.Data.Entity.Core.Objects.ObjectSet(Of observacionesevaluacionespersonalizadas)

    Public ReadOnly Property parametrosplantillas() As System.Data.Entity.Core.Objects.ObjectSet(Of parametrosplantillas)
        Get
            If (Me._parametrosplantillas Is Nothing) Then
                Me._parametrosplantillas = MyBase.CreateObjectSet(Of parametrosplantillas)("parametrosplantillas")
            End If
            Return Me._parametrosplantillas
        End Get
    End Property
    Private _parametrosplantillas As System.Data.Entity.Core.Objects.ObjectSet(Of parametrosplantillas)

    Public ReadOnly Property permisos() As System.Data.Entity.Core.Objects.ObjectSet(Of permisos)
        Get
            If (Me._permisos Is Nothing) Then
                Me._permisos = MyBase.CreateObjectSet(Of permisos)("permisos")
            End If
            Return Me._permisos
        End Get
    End Property
    Private _permisos As System.Data.Entity.Core.Objects.ObjectSet(Of permisos)

    Public ReadOnly Property plantillas() As System.Data.Entity.Core.Objects.ObjectSet(Of plantillas)
        Get
            If (Me._plantillas Is Nothing) Then
                Me._plantillas = MyBase.CreateObjectSet(Of plantillas)("plantillas")
            End If
            Return Me._plantillas
        End Get
    End Property
    Private _plantillas As System.Data.Entity.Core.Objects.ObjectSet(Of plantillas)

    Public ReadOnly Property precalificaciones() As System.Data.Entity.Core.Objects.ObjectSet(Of precalificaciones)
        Get
            If (Me._precalificaciones Is Nothing) Then
                Me._precalificaciones = MyBase.CreateObjectSet(Of precalificaciones)("precalificaciones")
            End If
            Return Me._precalificaciones
        End Get
    End Property
    Private _precalificaciones As System.Data.Entity.Core.Objects.ObjectSet(Of precalificaciones)

    Public ReadOnly Property preevaluaciones() As System.Data.Entity.Core.Objects.ObjectSet(Of preevaluaciones)
        Get
            If (Me._preevaluaciones Is Nothing) Then
                Me._preevaluaciones = MyBase.CreateObjectSet(Of preevaluaciones)("preevaluaciones")
            End If
            Return Me._preevaluaciones
        End Get
    End Property
    Private _preevaluaciones As System.Data.Entity.Core.Objects.ObjectSet(Of preevaluaciones)

    Public ReadOnly Property preparacionesexamenes() As System.Data.Entity.Core.Objects.ObjectSet(Of preparacionesexamenes)
        Get
            If (Me._preparacionesexamenes Is Nothing) Then
                Me._preparacionesexamenes = MyBase.CreateObjectSet(Of preparacionesexamenes)("preparacionesexamenes")
            End If
            Return Me._preparacionesexamenes
        End Get
    End Property
    Private _preparacionesexamenes As System.Data.Entity.Core.Objects.ObjectSet(Of preparacionesexamenes)

    Public ReadOnly Property productos() As System.Data.Entity.Core.Objects.ObjectSet(Of productos)
        Get
            If (Me._productos Is Nothing) Then
                Me._productos = MyBase.CreateObjectSet(Of productos)("productos")
            End If
            Return Me._productos
        End Get
    End Property
    Private _productos As System.Data.Entity.Core.Objects.ObjectSet(Of productos)

    Public ReadOnly Property profesores() As System.Data.Entity.Core.Objects.ObjectSet(Of profesores)
        Get
            If (Me._profesores Is Nothing) Then
                Me._profesores = MyBase.CreateObjectSet(Of profesores)("profesores")
            End If
            Return Me._profesores
        End Get
    End Property
    Private _profesores As System.Data.Entity.Core.Objects.ObjectSet(Of profesores)

    Public ReadOnly Property profesoresclases() As System.Data.Entity.Core.Objects.ObjectSet(Of profesoresclases)
        Get
            If (Me._profesoresclases Is Nothing) Then
                Me._profesoresclases = MyBase.CreateObjectSet(Of profesoresclases)("profesoresclases")
            End If
            Return Me._profesoresclases
        End Get
    End Property
    Private _profesoresclases As System.Data.Entity.Core.Objects.ObjectSet(Of profesoresclases)

    Public ReadOnly Property programacion() As System.Data.Entity.Core.Objects.ObjectSet(Of programacion)
        Get
            If (Me._programacion Is Nothing) Then
                Me._programacion = MyBase.CreateObjectSet(Of programacion)("programacion")
            End If
            Return Me._programacion
        End Get
    End Property
    Private _programacion As System.Data.Entity.Core.Objects.ObjectSet(Of programacion)

    Public ReadOnly Property programaciondiaria_ce() As System.Data.Entity.Core.Objects.ObjectSet(Of programaciondiaria_ce)
        Get
            If (Me._programaciondiaria_ce Is Nothing) Then
                Me._programaciondiaria_ce = MyBase.CreateObjectSet(Of programaciondiaria_ce)("programaciondiaria_ce")
            End If
            Return Me._programaciondiaria_ce
        End Get
    End Property
    Private _programaciondiaria_ce As System.Data.Entity.Core.Objects.ObjectSet(Of programaciondiaria_ce)

    Public ReadOnly Property programacionpedagogica_ce() As System.Data.Entity.Core.Objects.ObjectSet(Of programacionpedagogica_ce)
        Get
            If (Me._programacionpedagogica_ce Is Nothing) Then
                Me._programacionpedagogica_ce = MyBase.CreateObjectSet(Of programacionpedagogica_ce)("programacionpedagogica_ce")
            End If
            Return Me._programacionpedagogica_ce
        End Get
    End Property
    Private _programacionpedagogica_ce As System.Data.Entity.Core.Objects.ObjectSet(Of programacionpedagogica_ce)

    Public ReadOnly Property provincias() As System.Data.Entity.Core.Objects.ObjectSet(Of provincias)
        Get
            If (Me._provincias Is Nothing) Then
                Me._provincias = MyBase.CreateObjectSet(Of provincias)("provincias")
            End If
            Return Me._provincias
        End Get
    End Property
    Private _provincias As System.Data.Entity.Core.Objects.ObjectSet(Of provincias)

    Public ReadOnly Property recibos() As System.Data.Entity.Core.Objects.ObjectSet(Of recibos)
        Get
            If (Me._recibos Is Nothing) Then
                Me._recibos = MyBase.CreateObjectSet(Of recibos)("recibos")
            End If
            Return Me._recibos
        End Get
    End Property
    Private _recibos As System.Data.Entity.Core.Objects.ObjectSet(Of recibos)

    Public ReadOnly Property recursossesiones_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of recursossesiones_obsoleto)
        Get
            If (Me._recursossesiones_obsoleto Is Nothing) Then
                Me._recursossesiones_obsoleto = MyBase.CreateObjectSet(Of recursossesiones_obsoleto)("recursossesiones_obsoleto")
            End If
            Return Me._recursossesiones_obsoleto
        End Get
    End Property
    Private _recursossesiones_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of recursossesiones_obsoleto)

    Public ReadOnly Property seriesfacturas() As System.Data.Entity.Core.Objects.ObjectSet(Of seriesfacturas)
        Get
            If (Me._seriesfacturas Is Nothing) Then
                Me._seriesfacturas = MyBase.CreateObjectSet(Of seriesfacturas)("seriesfacturas")
            End If
            Return Me._seriesfacturas
        End Get
    End Property
    Private _seriesfacturas As System.Data.Entity.Core.Objects.ObjectSet(Of seriesfacturas)

    Public ReadOnly Property sesionesbase_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of sesionesbase_obsoleto)
        Get
            If (Me._sesionesbase_obsoleto Is Nothing) Then
                Me._sesionesbase_obsoleto = MyBase.CreateObjectSet(Of sesionesbase_obsoleto)("sesionesbase_obsoleto")
            End If
            Return Me._sesionesbase_obsoleto
        End Get
    End Property
    Private _sesionesbase_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of sesionesbase_obsoleto)

    Public ReadOnly Property sesionesbasedetemariosbase_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of sesionesbasedetemariosbase_obsoleto)
        Get
            If (Me._sesionesbasedetemariosbase_obsoleto Is Nothing) Then
                Me._sesionesbasedetemariosbase_obsoleto = MyBase.CreateObjectSet(Of sesionesbasedetemariosbase_obsoleto)("sesionesbasedetemariosbase_obsoleto")
            End If
            Return Me._sesionesbasedetemariosbase_obsoleto
        End Get
    End Property
    Private _sesionesbasedetemariosbase_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of sesionesbasedetemariosbase_obsoleto)

    Public ReadOnly Property sesionesclases_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of sesionesclases_obsoleto)
        Get
            If (Me._sesionesclases_obsoleto Is Nothing) Then
                Me._sesionesclases_obsoleto = MyBase.CreateObjectSet(Of sesionesclases_obsoleto)("sesionesclases_obsoleto")
            End If
            Return Me._sesionesclases_obsoleto
        End Get
    End Property
    Private _sesionesclases_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of sesionesclases_obsoleto)

    Public ReadOnly Property stocks() As System.Data.Entity.Core.Objects.ObjectSet(Of stocks)
        Get
            If (Me._stocks Is Nothing) Then
                Me._stocks = MyBase.CreateObjectSet(Of stocks)("stocks")
            End If
            Return Me._stocks
        End Get
    End Property
    Private _stocks As System.Data.Entity.Core.Objects.ObjectSet(Of stocks)

    Public ReadOnly Property temario_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of temario_obsoleto)
        Get
            If (Me._temario_obsoleto Is Nothing) Then
                Me._temario_obsoleto = MyBase.CreateObjectSet(Of temario_obsoleto)("temario_obsoleto")
            End If
            Return Me._temario_obsoleto
        End Get
    End Property
    Private _temario_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of temario_obsoleto)

    Public ReadOnly Property temarioclases_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of temarioclases_obsoleto)
        Get
            If (Me._temarioclases_obsoleto Is Nothing) Then
                Me._temarioclases_obsoleto = MyBase.CreateObjectSet(Of temarioclases_obsoleto)("temarioclases_obsoleto")
            End If
            Return Me._temarioclases_obsoleto
        End Get
    End Property
    Private _temarioclases_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of temarioclases_obsoleto)

    Public ReadOnly Property temariosbase_obsoleto() As System.Data.Entity.Core.Objects.ObjectSet(Of temariosbase_obsoleto)
        Get
            If (Me._temariosbase_obsoleto Is Nothing) Then
                Me._temariosbase_obsoleto = MyBase.CreateObjectSet(Of temariosbase_obsoleto)("temariosbase_obsoleto")
            End If
            Return Me._temariosbase_obsoleto
        End Get
    End Property
    Private _temariosbase_obsoleto As System.Data.Entity.Core.Objects.ObjectSet(Of temariosbase_obsoleto)

    Public ReadOnly Property transportes() As System.Data.Entity.Core.Objects.ObjectSet(Of transportes)
        Get
            If (Me._transportes Is Nothing) Then
                Me._transportes = MyBase.CreateObjectSet(Of transportes)("transportes")
            End If
            Return Me._transportes
        End Get
    End Property
    Private _transportes As System.Data.Entity.Core.Objects.ObjectSet(Of transportes)

    Public ReadOnly Property unidades() As System.Data.Entity.Core.Objects.ObjectSet(Of unidades)
        Get
            If (Me._unidades Is Nothing) Then
                Me._unidades = MyBase.CreateObjectSet(Of unidades)("unidades")
            End If
            Return Me._unidades
        End Get
    End Property
    Private _unidades As System.Data.Entity.Core.Objects.ObjectSet(Of unidades)

    Public ReadOnly Property usuarios() As System.Data.Entity.Core.Objects.ObjectSet(Of usuarios)
        Get
            If (Me._usuarios Is Nothing) Then
                Me._usuarios = MyBase.CreateObjectSet(Of usuarios)("usuarios")
            End If
            Return Me._usuarios
        End Get
    End Property
    Private _usuarios As System.Data.Entity.Core.Objects.ObjectSet(Of usuarios)

    Public ReadOnly Property v_alumnosclasecursoanterior() As System.Data.Entity.Core.Objects.ObjectSet(Of v_alumnosclasecursoanterior)
        Get
            If (Me._v_alumnosclasecursoanterior Is Nothing) Then
                Me._v_alumnosclasecursoanterior = MyBase.CreateObjectSet(Of v_alumnosclasecursoanterior)("v_alumnosclasecursoanterior")
            End If
            Return Me._v_alumnosclasecursoanterior
        End Get
    End Property
    Private _v_alumnosclasecursoanterior As System.Data.Entity.Core.Objects.ObjectSet(Of v_alumnosclasecursoanterior)

    Public ReadOnly Property v_claseanterior() As System.Data.Entity.Core.Objects.ObjectSet(Of v_claseanterior)
        Get
            If (Me._v_claseanterior Is Nothing) Then
                Me._v_claseanterior = MyBase.CreateObjectSet(Of v_claseanterior)("v_claseanterior")
            End If
            Return Me._v_claseanterior
        End Get
    End Property
    Private _v_claseanterior As System.Data.Entity.Core.Objects.ObjectSet(Of v_claseanterior)

    Public ReadOnly Property v_clasesextendidas() As System.Data.Entity.Core.Objects.ObjectSet(Of v_clasesextendidas)
        Get
            If (Me._v_clasesextendidas Is Nothing) Then
                Me._v_clasesextendidas = MyBase.CreateObjectSet(Of v_clasesextendidas)("v_clasesextendidas")
            End If
            Return Me._v_clasesextendidas
        End Get
    End Property
    Private _v_clasesextendidas As System.Data.Entity.Core.Objects.ObjectSet(Of v_clasesextendidas)

    Public ReadOnly Property v_faltasasistenciapormatricula() As System.Data.Entity.Core.Objects.ObjectSet(Of v_faltasasistenciapormatricula)
        Get
            If (Me._v_faltasasistenciapormatricula Is Nothing) Then
                Me._v_faltasasistenciapormatricula = MyBase.CreateObjectSet(Of v_faltasasistenciapormatricula)("v_faltasasistenciapormatricula")
            End If
            Return Me._v_faltasasistenciapormatricula
        End Get
    End Property
    Private _v_faltasasistenciapormatricula As System.Data.Entity.Core.Objects.ObjectSet(Of v_faltasasistenciapormatricula)

    Public ReadOnly Property v_faltasasistenciarefuerzoporalumno() As System.Data.Entity.Core.Objects.ObjectSet(Of v_faltasasistenciarefuerzoporalumno)
        Get
            If (Me._v_faltasasistenciarefuerzoporalumno Is Nothing) Then
                Me._v_faltasasistenciarefuerzoporalumno = MyBase.CreateObjectSet(Of v_faltasasistenciarefuerzoporalumno)("v_faltasasistenciarefuerzoporalumno")
            End If
            Return Me._v_faltasasistenciarefuerzoporalumno
        End Get
    End Property
    Private _v_faltasasistenciarefuerzoporalumno As System.Data.Entity.Core.Objects.ObjectSet(Of v_faltasasistenciarefuerzoporalumno)

    Public ReadOnly Property v_matriculascursos() As System.Data.Entity.Core.Objects.ObjectSet(Of v_matriculascursos)
        Get
            If (Me._v_matriculascursos Is Nothing) Then
                Me._v_matriculascursos = MyBase.CreateObjectSet(Of v_matriculascursos)("v_matriculascursos")
            End If
            Return Me._v_matriculascursos
        End Get
    End Property
    Private _v_matriculascursos As System.Data.Entity.Core.Objects.ObjectSet(Of v_matriculascursos)

    Public ReadOnly Property v_ultimamatricula() As System.Data.Entity.Core.Objects.ObjectSet(Of v_ultimamatricula)
        Get
            If (Me._v_ultimamatricula Is Nothing) Then
                Me._v_ultimamatricula = MyBase.CreateObjectSet(Of v_ultimamatricula)("v_ultimamatricula")
            End If
            Return Me._v_ultimamatricula
        End Get
    End Property
    Private _v_ultimamatricula As System.Data.Entity.Core.Objects.ObjectSet(Of v_ultimamatricula)

    Public ReadOnly Property vf_alumnosextendidos() As System.Data.Entity.Core.Objects.ObjectSet(Of vf_alumnosextendidos)
        Get
            If (Me._vf_alumnosextendidos Is Nothing) Then
                Me._vf_alumnosextendidos = MyBase.CreateObjectSet(Of vf_alumnosextendidos)("vf_alumnosextendidos")
            End If
            Return Me._vf_alumnosextendidos
        End Get
    End Property
    Private _vf_alumnosextendidos As System.Data.Entity.Core.Objects.ObjectSet(Of vf_alumnosextendidos)

    #End Region

    #Region "Métodos AddTo"

    Public Sub AddToacciones(ByVal acciones As acciones)
        MyBase.AddObject("acciones", acciones)
    End Sub

    Public Sub AddToactividadesclasesrefuerzo_obsoleto(ByVal actividadesclasesrefuerzo_obsoleto As actividadesclasesrefuerzo_obsoleto)
        MyBase.AddObject("actividadesclasesrefuerzo_obsoleto", actividadesclasesrefuerzo_obsoleto)
    End Sub

    Public Sub AddToactividadessesiones_obsoleto(ByVal actividadessesiones_obsoleto As actividadessesiones_obsoleto)
        MyBase.AddObject("actividadessesiones_obsoleto", actividadessesiones_obsoleto)
    End Sub

    Public Sub AddToagenda(ByVal agenda As agenda)
        MyBase.AddObject("agenda", agenda)
    End Sub

    Public Sub AddToagendagruposalumnos(ByVal agendagruposalumnos As agendagruposalumnos)
        MyBase.AddObject("agendagruposalumnos", agendagruposalumnos)
    End Sub

    Public Sub AddToalbaranestrabajo(ByVal albaranestrabajo As albaranestrabajo)
        MyBase.AddObject("albaranestrabajo", albaranestrabajo)
    End Sub

    Public Sub AddToalumnos(ByVal alumnos As alumnos)
        MyBase.AddObject("alumnos", alumnos)
    End Sub

    Public Sub AddToalumnosclases(ByVal alumnosclases As alumnosclases)
        MyBase.AddObject("alumnosclases", alumnosclases)
    End Sub

    Public Sub AddToalumnosdegrupos(ByVal alumnosdegrupos As alumnosdegrupos)
        MyBase.AddObject("alumnosdegrupos", alumnosdegrupos)
    End Sub

    Public Sub AddToalumnosgruporefuerzo(ByVal alumnosgruporefuerzo As alumnosgruporefuerzo)
        MyBase.AddObject("alumnosgruporefuerzo", alumnosgruporefuerzo)
    End Sub

    Public Sub AddToalumnoslistaespera(ByVal alumnoslistaespera As alumnoslistaespera)
        MyBase.AddObject("alumnoslistaespera", alumnoslistaespera)
    End Sub

    Public Sub AddToalumnospreparacionesexamenes(ByVal alumnospreparacionesexamenes As alumnospreparacionesexamenes)
        MyBase.AddObject("alumnospreparacionesexamenes", alumnospreparacionesexamenes)
    End Sub

    Public Sub AddToalumnosrefuerzos(ByVal alumnosrefuerzos As alumnosrefuerzos)
        MyBase.AddObject("alumnosrefuerzos", alumnosrefuerzos)
    End Sub

    Public Sub AddToasistenciassinmatricula(ByVal asistenciassinmatricula As asistenciassinmatricula)
        MyBase.AddObject("asistenciassinmatricula", asistenciassinmatricula)
    End Sub

    Public Sub AddToaulas(ByVal aulas As aulas)
        MyBase.AddObject("aulas", aulas)
    End Sub

    Public Sub AddToautorizacionesgrupos(ByVal autorizacionesgrupos As autorizacionesgrupos)
        MyBase.AddObject("autorizacionesgrupos", autorizacionesgrupos)
    End Sub

    Public Sub AddToautorizacionesusuarios(ByVal autorizacionesusuarios As autorizacionesusuarios)
        MyBase.AddObject("autorizacionesusuarios", autorizacionesusuarios)
    End Sub

    Public Sub AddToavisos(ByVal avisos As avisos)
        MyBase.AddObject("avisos", avisos)
    End Sub

    Public Sub AddTobancos(ByVal bancos As bancos)
        MyBase.AddObject("bancos", bancos)
    End Sub

    Public Sub AddTocajas(ByVal cajas As cajas)
        MyBase.AddObject("cajas", cajas)
    End Sub

    Public Sub AddTocalificaciones(ByVal calificaciones As calificaciones)
        MyBase.AddObject("calificaciones", calificaciones)
    End Sub

    Public Sub AddTocalificacionesobjetivosporalumno(ByVal calificacionesobjetivosporalumno As calificacionesobjetivosporalumno)
        MyBase.AddObject("calificacionesobjetivosporalumno", calificacionesobjetivosporalumno)
    End Sub

    Public Sub AddTocalificacionesporalumnoyconcepto(ByVal calificacionesporalumnoyconcepto As calificacionesporalumnoyconcepto)
        MyBase.AddObject("calificacionesporalumnoyconcepto", calificacionesporalumnoyconcepto)
    End Sub

    Public Sub AddTocalificacionesporunidad(ByVal calificacionesporunidad As calificacionesporunidad)
        MyBase.AddObject("calificacionesporunidad", calificacionesporunidad)
    End Sub

    Public Sub AddTocentrosacademicos(ByVal centrosacademicos As centrosacademicos)
        MyBase.AddObject("centrosacademicos", centrosacademicos)
    End Sub

    Public Sub AddTocentrosacademicosautorizados(ByVal centrosacademicosautorizados As centrosacademicosautorizados)
        MyBase.AddObject("centrosacademicosautorizados", centrosacademicosautorizados)
    End Sub

    Public Sub AddTocentrosescolares(ByVal centrosescolares As centrosescolares)
        MyBase.AddObject("centrosescolares", centrosescolares)
    End Sub

    Public Sub AddToclases(ByVal clases As clases)
        MyBase.AddObject("clases", clases)
    End Sub

    Public Sub AddToclasesrefuerzo(ByVal clasesrefuerzo As clasesrefuerzo)
        MyBase.AddObject("clasesrefuerzo", clasesrefuerzo)
    End Sub

    Public Sub AddToclientes(ByVal clientes As clientes)
        MyBase.AddObject("clientes", clientes)
    End Sub

    Public Sub AddTocodigospostales(ByVal codigospostales As codigospostales)
        MyBase.AddObject("codigospostales", codigospostales)
    End Sub

    Public Sub AddTocomarcas(ByVal comarcas As comarcas)
        MyBase.AddObject("comarcas", comarcas)
    End Sub

    Public Sub AddToconceptosaevaluar(ByVal conceptosaevaluar As conceptosaevaluar)
        MyBase.AddObject("conceptosaevaluar", conceptosaevaluar)
    End Sub

    Public Sub AddToconexionesbd(ByVal conexionesbd As conexionesbd)
        MyBase.AddObject("conexionesbd", conexionesbd)
    End Sub

    Public Sub AddToconvocatoriastrinity(ByVal convocatoriastrinity As convocatoriastrinity)
        MyBase.AddObject("convocatoriastrinity", convocatoriastrinity)
    End Sub

    Public Sub AddTocorreos(ByVal correos As correos)
        MyBase.AddObject("correos", correos)
    End Sub

    Public Sub AddTocuentascorreo(ByVal cuentascorreo As cuentascorreo)
        MyBase.AddObject("cuentascorreo", cuentascorreo)
    End Sub

    Public Sub AddTocursos(ByVal cursos As cursos)
        MyBase.AddObject("cursos", cursos)
    End Sub

    Public Sub AddTodetallesfacturas(ByVal detallesfacturas As detallesfacturas)
        MyBase.AddObject("detallesfacturas", detallesfacturas)
    End Sub

    Public Sub AddTodocumentacioninternaviajes(ByVal documentacioninternaviajes As documentacioninternaviajes)
        MyBase.AddObject("documentacioninternaviajes", documentacioninternaviajes)
    End Sub

    Public Sub AddTodocumentosgruposalumnos(ByVal documentosgruposalumnos As documentosgruposalumnos)
        MyBase.AddObject("documentosgruposalumnos", documentosgruposalumnos)
    End Sub

    Public Sub AddTodocumentoslistaespera(ByVal documentoslistaespera As documentoslistaespera)
        MyBase.AddObject("documentoslistaespera", documentoslistaespera)
    End Sub

    Public Sub AddTodocumentosporalumno(ByVal documentosporalumno As documentosporalumno)
        MyBase.AddObject("documentosporalumno", documentosporalumno)
    End Sub

    Public Sub AddTodocumentospreparacionesexamenes(ByVal documentospreparacionesexamenes As documentospreparacionesexamenes)
        MyBase.AddObject("documentospreparacionesexamenes", documentospreparacionesexamenes)
    End Sub

    Public Sub AddTodocumentosrefuerzo_obsoleto(ByVal documentosrefuerzo_obsoleto As documentosrefuerzo_obsoleto)
        MyBase.AddObject("documentosrefuerzo_obsoleto", documentosrefuerzo_obsoleto)
    End Sub

    Public Sub AddToenumeraciones(ByVal enumeraciones As enumeraciones)
        MyBase.AddObject("enumeraciones", enumeraciones)
    End Sub

    Public Sub AddToevaluaciones(ByVal evaluaciones As evaluaciones)
        MyBase.AddObject("evaluaciones", evaluaciones)
    End Sub

    Public Sub AddToevaluacionespersonalizadas(ByVal evaluacionespersonalizadas As evaluacionespersonalizadas)
        MyBase.AddObject("evaluacionespersonalizadas", evaluacionespersonalizadas)
    End Sub

    Public Sub AddToexpedientes(ByVal expedientes As expedientes)
        MyBase.AddObject("expedientes", expedientes)
    End Sub

    Public Sub AddToexpedientesclases(ByVal expedientesclases As expedientesclases)
        MyBase.AddObject("expedientesclases", expedientesclases)
    End Sub

    Public Sub AddToexpedientesconvocatorias(ByVal expedientesconvocatorias As expedientesconvocatorias)
        MyBase.AddObject("expedientesconvocatorias", expedientesconvocatorias)
    End Sub

    Public Sub AddToexpedientesfamilias(ByVal expedientesfamilias As expedientesfamilias)
        MyBase.AddObject("expedientesfamilias", expedientesfamilias)
    End Sub

    Public Sub AddToexpedientesprofesores(ByVal expedientesprofesores As expedientesprofesores)
        MyBase.AddObject("expedientesprofesores", expedientesprofesores)
    End Sub

    Public Sub AddTofacturas(ByVal facturas As facturas)
        MyBase.AddObject("facturas", facturas)
    End Sub

    Public Sub AddTofaltasasistenciaprofesores(ByVal faltasasistenciaprofesores As faltasasistenciaprofesores)
        MyBase.AddObject("faltasasistenciaprofesores", faltasasistenciaprofesores)
    End Sub

    Public Sub AddTofaltasasistencias(ByVal faltasasistencias As faltasasistencias)
        MyBase.AddObject("faltasasistencias", faltasasistencias)
    End Sub

    Public Sub AddTofamilias(ByVal familias As familias)
        MyBase.AddObject("familias", familias)
    End Sub

    Public Sub AddToficheros(ByVal ficheros As ficheros)
        MyBase.AddObject("ficheros", ficheros)
    End Sub

    Public Sub AddToficherosconfiguracion(ByVal ficherosconfiguracion As ficherosconfiguracion)
        MyBase.AddObject("ficherosconfiguracion", ficherosconfiguracion)
    End Sub

    Public Sub AddTogrupobd(ByVal grupobd As grupobd)
        MyBase.AddObject("grupobd", grupobd)
    End Sub

    Public Sub AddTogruporefuerzo(ByVal gruporefuerzo As gruporefuerzo)
        MyBase.AddObject("gruporefuerzo", gruporefuerzo)
    End Sub

    Public Sub AddTogruposalumnos(ByVal gruposalumnos As gruposalumnos)
        MyBase.AddObject("gruposalumnos", gruposalumnos)
    End Sub

    Public Sub AddTogruposenumeraciones(ByVal gruposenumeraciones As gruposenumeraciones)
        MyBase.AddObject("gruposenumeraciones", gruposenumeraciones)
    End Sub

    Public Sub AddTogruposmenus(ByVal gruposmenus As gruposmenus)
        MyBase.AddObject("gruposmenus", gruposmenus)
    End Sub

    Public Sub AddTogrupostransportes(ByVal grupostransportes As grupostransportes)
        MyBase.AddObject("grupostransportes", grupostransportes)
    End Sub

    Public Sub AddTogruposusuarios(ByVal gruposusuarios As gruposusuarios)
        MyBase.AddObject("gruposusuarios", gruposusuarios)
    End Sub

    Public Sub AddTohistorialrecibos(ByVal historialrecibos As historialrecibos)
        MyBase.AddObject("historialrecibos", historialrecibos)
    End Sub

    Public Sub AddToinformaciongeneralviajes(ByVal informaciongeneralviajes As informaciongeneralviajes)
        MyBase.AddObject("informaciongeneralviajes", informaciongeneralviajes)
    End Sub

    Public Sub AddToinformesacademicos(ByVal informesacademicos As informesacademicos)
        MyBase.AddObject("informesacademicos", informesacademicos)
    End Sub

    Public Sub AddTolecciones_obsoleto(ByVal lecciones_obsoleto As lecciones_obsoleto)
        MyBase.AddObject("lecciones_obsoleto", lecciones_obsoleto)
    End Sub

    Public Sub AddTolibros(ByVal libros As libros)
        MyBase.AddObject("libros", libros)
    End Sub

    Public Sub AddTolugaresdeinteresgrupos(ByVal lugaresdeinteresgrupos As lugaresdeinteresgrupos)
        MyBase.AddObject("lugaresdeinteresgrupos", lugaresdeinteresgrupos)
    End Sub

    Public Sub AddTomaterialentregado(ByVal materialentregado As materialentregado)
        MyBase.AddObject("materialentregado", materialentregado)
    End Sub

    Public Sub AddTomatriculas(ByVal matriculas As matriculas)
        MyBase.AddObject("matriculas", matriculas)
    End Sub

    Public Sub AddTomensajes(ByVal mensajes As mensajes)
        MyBase.AddObject("mensajes", mensajes)
    End Sub

    Public Sub AddTomensajesagrupos(ByVal mensajesagrupos As mensajesagrupos)
        MyBase.AddObject("mensajesagrupos", mensajesagrupos)
    End Sub

    Public Sub AddTomenus(ByVal menus As menus)
        MyBase.AddObject("menus", menus)
    End Sub

    Public Sub AddTomonitoresgrupos_obsoleto(ByVal monitoresgrupos_obsoleto As monitoresgrupos_obsoleto)
        MyBase.AddObject("monitoresgrupos_obsoleto", monitoresgrupos_obsoleto)
    End Sub

    Public Sub AddTomovimientoscaja(ByVal movimientoscaja As movimientoscaja)
        MyBase.AddObject("movimientoscaja", movimientoscaja)
    End Sub

    Public Sub AddTomovimientosproductos(ByVal movimientosproductos As movimientosproductos)
        MyBase.AddObject("movimientosproductos", movimientosproductos)
    End Sub

    Public Sub AddTomunicipios(ByVal municipios As municipios)
        MyBase.AddObject("municipios", municipios)
    End Sub

    Public Sub AddTonivelestrinity(ByVal nivelestrinity As nivelestrinity)
        MyBase.AddObject("nivelestrinity", nivelestrinity)
    End Sub

    Public Sub AddToobjetivosbase_obsoleto(ByVal objetivosbase_obsoleto As objetivosbase_obsoleto)
        MyBase.AddObject("objetivosbase_obsoleto", objetivosbase_obsoleto)
    End Sub

    Public Sub AddToobjetivosclasesrefuerzo_obsoleto(ByVal objetivosclasesrefuerzo_obsoleto As objetivosclasesrefuerzo_obsoleto)
        MyBase.AddObject("objetivosclasesrefuerzo_obsoleto", objetivosclasesrefuerzo_obsoleto)
    End Sub

    Public Sub AddToobjetivosdiarios(ByVal objetivosdiarios As objetivosdiarios)
        MyBase.AddObject("objetivosdiarios", objetivosdiarios)
    End Sub

    Public Sub AddToobjetivosporalumno_obsoleto(ByVal objetivosporalumno_obsoleto As objetivosporalumno_obsoleto)
        MyBase.AddObject("objetivosporalumno_obsoleto", objetivosporalumno_obsoleto)
    End Sub

    Public Sub AddToobjetivosporalumnoclaserefuerzo(ByVal objetivosporalumnoclaserefuerzo As objetivosporalumnoclaserefuerzo)
        MyBase.AddObject("objetivosporalumnoclaserefuerzo", objetivosporalumnoclaserefuerzo)
    End Sub

    Public Sub AddToobjetivossesiones_obsoleto(ByVal objetivossesiones_obsoleto As objetivossesiones_obsoleto)
        MyBase.AddObject("objetivossesiones_obsoleto", objetivossesiones_obsoleto)
    End Sub

    Public Sub AddToobjetivosunidades(ByVal objetivosunidades As objetivosunidades)
        MyBase.AddObject("objetivosunidades", objetivosunidades)
    End Sub

    Public Sub AddToobservacionesevaluacionespersonalizadas(ByVal observacionesevaluacionespersonalizadas As observacionesevaluacionespersonalizadas)
        MyBase.AddObject("observacionesevaluacionespersonalizadas", observacionesevaluacionespersonalizadas)
    End Sub

    Public Sub AddToparametrosplantillas(ByVal parametrosplantillas As parametrosplantillas)
        MyBase.AddObject("parametrosplantillas", parametrosplantillas)
    End Sub

    Public Sub AddTopermisos(ByVal permisos As permisos)
        MyBase.AddObject("permisos", permisos)
    End Sub

    Public Sub AddToplantillas(ByVal plantillas As plantillas)
        MyBase.AddObject("plantillas", plantillas)
    End Sub

    Public Sub AddToprecalificaciones(ByVal precalificaciones As precalificaciones)
        MyBase.AddObject("precalificaciones", precalificaciones)
    End Sub

    Public Sub AddTopreevaluaciones(ByVal preevaluaciones As preevaluaciones)
        MyBase.AddObject("preevaluaciones", preevaluaciones)
    End Sub

    Public Sub AddTopreparacionesexamenes(ByVal preparacionesexamenes As preparacionesexamenes)
        MyBase.AddObject("preparacionesexamenes", preparacionesexamenes)
    End Sub

    Public Sub AddToproductos(ByVal productos As productos)
        MyBase.AddObject("productos", productos)
    End Sub

    Public Sub AddToprofesores(ByVal profesores As profesores)
        MyBase.AddObject("profesores", profesores)
    End Sub

    Public Sub AddToprofesoresclases(ByVal profesoresclases As profesoresclases)
        MyBase.AddObject("profesoresclases", profesoresclases)
    End Sub

    Public Sub AddToprogramacion(ByVal programacion As programacion)
        MyBase.AddObject("programacion", programacion)
    End Sub

    Public Sub AddToprogramaciondiaria_ce(ByVal programaciondiaria_ce As programaciondiaria_ce)
        MyBase.AddObject("programaciondiaria_ce", programaciondiaria_ce)
    End Sub

    Public Sub AddToprogramacionpedagogica_ce(ByVal programacionpedagogica_ce As programacionpedagogica_ce)
        MyBase.AddObject("programacionpedagogica_ce", programacionpedagogica_ce)
    End Sub

    Public Sub AddToprovincias(ByVal provincias As provincias)
        MyBase.AddObject("provincias", provincias)
    End Sub

    Public Sub AddTorecibos(ByVal recibos As recibos)
        MyBase.AddObject("recibos", recibos)
    End Sub

    Public Sub AddTorecursossesiones_obsoleto(ByVal recursossesiones_obsoleto As recursossesiones_obsoleto)
        MyBase.AddObject("recursossesiones_obsoleto", recursossesiones_obsoleto)
    End Sub

    Public Sub AddToseriesfacturas(ByVal seriesfacturas As seriesfacturas)
        MyBase.AddObject("seriesfacturas", seriesfacturas)
    End Sub

    Public Sub AddTosesionesbase_obsoleto(ByVal sesionesbase_obsoleto As sesionesbase_obsoleto)
        MyBase.AddObject("sesionesbase_obsoleto", sesionesbase_obsoleto)
    End Sub

    Public Sub AddTosesionesbasedetemariosbase_obsoleto(ByVal sesionesbasedetemariosbase_obsoleto As sesionesbasedetemariosbase_obsoleto)
        MyBase.AddObject("sesionesbasedetemariosbase_obsoleto", sesionesbasedetemariosbase_obsoleto)
    End Sub

    Public Sub AddTosesionesclases_obsoleto(ByVal sesionesclases_obsoleto As sesionesclases_obsoleto)
        MyBase.AddObject("sesionesclases_obsoleto", sesionesclases_obsoleto)
    End Sub

    Public Sub AddTostocks(ByVal stocks As stocks)
        MyBase.AddObject("stocks", stocks)
    End Sub

    Public Sub AddTotemario_obsoleto(ByVal temario_obsoleto As temario_obsoleto)
        MyBase.AddObject("temario_obsoleto", temario_obsoleto)
    End Sub

    Public Sub AddTotemarioclases_obsoleto(ByVal temarioclases_obsoleto As temarioclases_obsoleto)
        MyBase.AddObject("temarioclases_obsoleto", temarioclases_obsoleto)
    End Sub

    Public Sub AddTotemariosbase_obsoleto(ByVal temariosbase_obsoleto As temariosbase_obsoleto)
        MyBase.AddObject("temariosbase_obsoleto", temariosbase_obsoleto)
    End Sub

    Public Sub AddTotransportes(ByVal transportes As transportes)
        MyBase.AddObject("transportes", transportes)
    End Sub

    Public Sub AddTounidades(ByVal unidades As unidades)
        MyBase.AddObject("unidades", unidades)
    End Sub

    Public Sub AddTousuarios(ByVal usuarios As usuarios)
        MyBase.AddObject("usuarios", usuarios)
    End Sub

    Public Sub AddTov_alumnosclasecursoanterior(ByVal v_alumnosclasecursoanterior As v_alumnosclasecursoanterior)
        MyBase.AddObject("v_alumnosclasecursoanterior", v_alumnosclasecursoanterior)
    End Sub

    Public Sub AddTov_claseanterior(ByVal v_claseanterior As v_claseanterior)
        MyBase.AddObject("v_claseanterior", v_claseanterior)
    End Sub

    Public Sub AddTov_clasesextendidas(ByVal v_clasesextendidas As v_clasesextendidas)
        MyBase.AddObject("v_clasesextendidas", v_clasesextendidas)
    End Sub

    Public Sub AddTov_faltasasistenciapormatricula(ByVal v_faltasasistenciapormatricula As v_faltasasistenciapormatricula)
        MyBase.AddObject("v_faltasasistenciapormatricula", v_faltasasistenciapormatricula)
    End Sub

    Public Sub AddTov_faltasasistenciarefuerzoporalumno(ByVal v_faltasasistenciarefuerzoporalumno As v_faltasasistenciarefuerzoporalumno)
        MyBase.AddObject("v_faltasasistenciarefuerzoporalumno", v_faltasasistenciarefuerzoporalumno)
    End Sub

    Public Sub AddTov_matriculascursos(ByVal v_matriculascursos As v_matriculascursos)
        MyBase.AddObject("v_matriculascursos", v_matriculascursos)
    End Sub

    Public Sub AddTov_ultimamatricula(ByVal v_ultimamatricula As v_ultimamatricula)
        MyBase.AddObject("v_ultimamatricula", v_ultimamatricula)
    End Sub

    Public Sub AddTovf_alumnosextendidos(ByVal vf_alumnosextendidos As vf_alumnosextendidos)
        MyBase.AddObject("vf_alumnosextendidos", vf_alumnosextendidos)
    End Sub

    #End Region

    #Region "Funciones"

    Public Function ActualizaProductosC(ByVal idPr As Nullable(Of Integer), ByVal cantidad As Nullable(Of Double), ByVal factor As Nullable(Of Integer)) As Integer
        Dim idPrParameter As ObjectParameter
        If idPr.HasValue Then
            idPrParameter = New ObjectParameter("idPr", idPr)
        Else
            idPrParameter = New ObjectParameter("idPr", GetType(Integer))
        End If

        Dim cantidadParameter As ObjectParameter
        If cantidad.HasValue Then
            cantidadParameter = New ObjectParameter("Cantidad", cantidad)
        Else
            cantidadParameter = New ObjectParameter("Cantidad", GetType(Double))
        End If

        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If

        Return MyBase.ExecuteFunction("ActualizaProductosC", idPrParameter, cantidadParameter, factorParameter)
    End Function

    Public Function ActualizaProductosV(ByVal idPr As Nullable(Of Integer), ByVal cantidad As Nullable(Of Double), ByVal venta As Nullable(Of Boolean), ByVal factor As Nullable(Of Integer)) As Integer
        Dim idPrParameter As ObjectParameter
        If idPr.HasValue Then
            idPrParameter = New ObjectParameter("idPr", idPr)
        Else
            idPrParameter = New ObjectParameter("idPr", GetType(Integer))
        End If

        Dim cantidadParameter As ObjectParameter
        If cantidad.HasValue Then
            cantidadParameter = New ObjectParameter("Cantidad", cantidad)
        Else
            cantidadParameter = New ObjectParameter("Cantidad", GetType(Double))
        End If

        Dim ventaParameter As ObjectParameter
        If venta.HasValue Then
            ventaParameter = New ObjectParameter("Venta", venta)
        Else
            ventaParameter = New ObjectParameter("Venta", GetType(Boolean))
        End If

        Dim factorParameter As ObjectParameter
        If factor.HasValue Then
            factorParameter = New ObjectParameter("Factor", factor)
        Else
            factorParameter = New ObjectParameter("Factor", GetType(Integer))
        End If

        Return MyBase.ExecuteFunction("ActualizaProductosV", idPrParameter, cantidadParameter, ventaParameter, factorParameter)
    End Function

    #End Region

    Public Shared Function obtieneContexto(ByVal entity As System.Data.Entity.Core.Objects.DataClasses.EntityObject) As calnoriaEntities
        Dim relManager As System.Data.Entity.Core.Objects.DataClasses.RelationshipManager = DirectCast(entity, System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager

        Dim pi As System.Reflection.PropertyInfo = relManager.GetType().GetProperty("WrappedOwner", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)

        Return CType(pi.GetValue(relManager).Context, calnoriaEntities)
    End Function

    Public Shared Property bdga() As tsl5.Datos.BBDD

End Class
