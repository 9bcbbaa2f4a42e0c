-- Schema of the calnoria database for MariaDB/MySQL: one table per entity set of the model
-- (src/telviRio.ssdl), with the same columns, keys and foreign keys. The v_/vf_ entities are
-- views in the original database; here they are plain tables.
DROP DATABASE IF EXISTS calnoria;
CREATE DATABASE calnoria CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
USE calnoria;

CREATE TABLE `acciones` (
  `idAccion` int NOT NULL AUTO_INCREMENT,
  `Accion` longtext NULL,
  `Parametros` longtext NULL,
  `Respuesta` longtext NULL,
  `FechaEjecucion` datetime NULL,
  PRIMARY KEY (`idAccion`)
);
CREATE TABLE `actividadesclasesrefuerzo_obsoleto` (
  `idActividadClasesRefuerzo` int NOT NULL AUTO_INCREMENT,
  `idClaseRefuerzo` int NULL,
  `Descripcion` longtext NULL,
  `Reading` tinyint(1) NOT NULL,
  `Writing` tinyint(1) NOT NULL,
  `Listening` tinyint(1) NOT NULL,
  `Speaking` tinyint(1) NOT NULL,
  `Minutos` int NOT NULL,
  `idTipoAgrupamiento` int NULL,
  PRIMARY KEY (`idActividadClasesRefuerzo`)
);
CREATE TABLE `actividadessesiones_obsoleto` (
  `idActividad` int NOT NULL AUTO_INCREMENT,
  `idSesionClase` int NULL,
  `Descripcion` longtext NULL,
  `Reading` tinyint(1) NOT NULL,
  `Writing` tinyint(1) NOT NULL,
  `Listening` tinyint(1) NOT NULL,
  `Speaking` tinyint(1) NOT NULL,
  `Minutos` int NOT NULL,
  `idTipoAgrupamiento` int NULL,
  PRIMARY KEY (`idActividad`)
);
CREATE TABLE `agenda` (
  `idAgenda` int NOT NULL AUTO_INCREMENT,
  `idClase` int NULL,
  PRIMARY KEY (`idAgenda`)
);
CREATE TABLE `agendagruposalumnos` (
  `idAgenda` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `FechaInicio` datetime NULL,
  `FechaFin` datetime NULL,
  `idGrupoAlumno` int NULL,
  PRIMARY KEY (`idAgenda`)
);
CREATE TABLE `albaranestrabajo` (
  `idAlbaran` int NOT NULL AUTO_INCREMENT,
  `idCliente` int NULL,
  `FechaCreacion` longtext NULL,
  `FechaTrabajo` datetime NULL,
  `HoraInicio` time NULL,
  `HoraFin` time NULL,
  `idProfesor` int NULL,
  `Descripcion` longtext NULL,
  `NumeroAlumnos` int NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  `Observaciones` longtext NULL,
  `NumeroHoras` double NULL,
  `Precio` double NULL,
  `Importe` double NULL,
  `ImpartidaEn` longtext NULL,
  PRIMARY KEY (`idAlbaran`)
);
CREATE TABLE `alumnos` (
  `idAlumno` int NOT NULL AUTO_INCREMENT,
  `FechaAlta` datetime NULL,
  `FechaBaja` datetime NULL,
  `FechaNacimiento` datetime NULL,
  `ObservacionesBaja` longtext NULL,
  `DocumentoIdentidad` longtext NULL,
  `Apellidos` longtext NULL,
  `Nombre` longtext NULL,
  `Sexo` longtext NULL,
  `Direccion` longtext NULL,
  `CodigoMunicipio` varchar(50) NULL,
  `CodigoPostal` longtext NULL,
  `Tlf1` longtext NULL,
  `Tlf2` longtext NULL,
  `Tlf3` longtext NULL,
  `email1` longtext NULL,
  `email2` longtext NULL,
  `IBAN` longtext NULL,
  `TitularCuentaBancaria` longtext NULL,
  `FechaCreacion` datetime NULL,
  `FechaModificacion` datetime NULL,
  `idCausaBaja` int NULL,
  `NombrePadre` longtext NULL,
  `NombreMadre` longtext NULL,
  `idCentroAcademico` int NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  `DocumentoIdentidadFacturacion` longtext NULL,
  `RazonSocialFacturacion` longtext NULL,
  `DireccionFacturacion` longtext NULL,
  `CodigoMunicipioFacturacion` varchar(50) NULL,
  `CodigoPostalFacturacion` longtext NULL,
  `idCentroEstudiosActual` int NULL,
  `CursoActual` longtext NULL,
  `LetraCursoActual` longtext NULL,
  `idFormaPago` int NULL,
  `idTipoIRPF` int NULL,
  `FechaMandato` datetime NULL,
  `idFicheroFoto` int NULL,
  `idSerieFacturaEspecifica` int NULL,
  `idNivelTrinityAnt` int NULL,
  `Codigo` longtext NULL,
  `Pasaporte` longtext NULL,
  `FechaCaducidadPasaporte` datetime NULL,
  `FechaPrimeraMatricula` datetime NULL,
  `OmitirMensajesMoviles` tinyint(1) NOT NULL,
  `ObservacionesMedicas` longtext NULL,
  `Codigo2` longtext NULL,
  `EmailAlumno` longtext NULL,
  PRIMARY KEY (`idAlumno`)
);
CREATE TABLE `alumnosclases` (
  `idalumnoclase` int NOT NULL AUTO_INCREMENT,
  `idAlumno` int NOT NULL,
  `idClase` int NOT NULL,
  `FechaInscripcion` datetime NULL,
  `FechaBaja` datetime NULL,
  `idTransporteRecogidaLunes` int NULL,
  `idTransporteEntregaLunes` int NULL,
  `idTransporteRecogidaMartes` int NULL,
  `idTransporteEntregaMartes` int NULL,
  `idTransporteRecogidaMiercoles` int NULL,
  `idTransporteEntregaMiercoles` int NULL,
  `idTransporteRecogidaJueves` int NULL,
  `idTransporteEntregaJueves` int NULL,
  `idTransporteRecogidaViernes` int NULL,
  `idTransporteEntregaViernes` int NULL,
  `idCausa` int NULL,
  `idMatricula` int NOT NULL,
  `Revisado` tinyint(1) NOT NULL,
  `ComoRefuerzo` tinyint(1) NOT NULL,
  `Online` tinyint(1) NOT NULL,
  PRIMARY KEY (`idalumnoclase`)
);
CREATE TABLE `alumnosdegrupos` (
  `idAlumnoGrupo` int NOT NULL AUTO_INCREMENT,
  `idAlumno` int NOT NULL,
  `idGrupo` int NOT NULL,
  `FechaInscripcion` datetime NULL,
  `FechaBaja` datetime NULL,
  `Causa` longtext NULL,
  `ImporteEspecial` double NULL,
  `idFactura` int NULL,
  `Observaciones` longtext NULL,
  `idFamilia` int NULL,
  `idNivelTrinity` int NULL,
  `TlfViaje` longtext NULL,
  `Grupo` longtext NULL,
  `EsMonitor` tinyint(1) NOT NULL,
  PRIMARY KEY (`idAlumnoGrupo`)
);
CREATE TABLE `alumnosgruporefuerzo` (
  `idAlumnoGrupoRefuerzo` int NOT NULL AUTO_INCREMENT,
  `idAlumno` int NOT NULL,
  `idGrupo` int NOT NULL,
  `FechaAlta` datetime NULL,
  `FechaBaja` datetime NULL,
  `idCausaBaja` int NULL,
  PRIMARY KEY (`idAlumnoGrupoRefuerzo`)
);
CREATE TABLE `alumnoslistaespera` (
  `idAlumnoListaEspera` int NOT NULL AUTO_INCREMENT,
  `FechaAlta` datetime NULL,
  `FechaNacimiento` datetime NULL,
  `Apellidos` longtext NULL,
  `Nombre` longtext NULL,
  `Direccion` longtext NULL,
  `CodigoMunicipio` varchar(50) NULL,
  `CodigoPostal` longtext NULL,
  `Tlf1` longtext NULL,
  `Tlf2` longtext NULL,
  `email1` longtext NULL,
  `email2` longtext NULL,
  `idCentroAcademico` int NULL,
  `idCentroEscolar` int NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  `Modalidad` longtext NULL,
  `Horario` longtext NULL,
  `CursoEscolar` longtext NULL,
  `idNivelTrinity` int NULL,
  `Observaciones` longtext NULL,
  `FechaBaja` datetime NULL,
  `idCausaBaja` int NULL,
  PRIMARY KEY (`idAlumnoListaEspera`)
);
CREATE TABLE `alumnospreparacionesexamenes` (
  `idAlumnoPreparacionExamen` int NOT NULL AUTO_INCREMENT,
  `idAlumno` int NOT NULL,
  `idPreparacionExamen` int NOT NULL,
  `Fecha` datetime NULL,
  `Email1` longtext NULL,
  `Email2` longtext NULL,
  `Tlf1` longtext NULL,
  `Tlf2` longtext NULL,
  `FechaAvisoEmail1` datetime NULL,
  `FechaAvisoEmail2` datetime NULL,
  `FechaAvisoMensaje1` datetime NULL,
  `FechaAvisoMensaje2` datetime NULL,
  `FechaUltimoIntentoEmail1` datetime NULL,
  `FechaUltimoIntentoEmail2` datetime NULL,
  `FechaUltimoIntentoMensaje1` datetime NULL,
  `FechaUltimoIntentoMensaje2` datetime NULL,
  `FechaAnulacionEmail1` datetime NULL,
  `FechaAnulacionEmail2` datetime NULL,
  `FechaAnulacionMensaje1` datetime NULL,
  `FechaAnulacionMensaje2` datetime NULL,
  `FechaAvisoFaltaAsistenciaE1` datetime NULL,
  `FechaAvisoFaltaAsistenciaE2` datetime NULL,
  `FechaAvisoFaltaAsistenciaM1` datetime NULL,
  `FechaAvisoFaltaAsistenciaM2` datetime NULL,
  `FechaUltimoIntentoFAE1` datetime NULL,
  `FechaUltimoIntentoFAE2` datetime NULL,
  `FechaUltimoIntentoFAM1` datetime NULL,
  `FechaUltimoIntentoFAM2` datetime NULL,
  `FechaAnulacionAvisoFaltaAsistenciaE1` datetime NULL,
  `FechaAnulacionAvisoFaltaAsistenciaE2` datetime NULL,
  `FechaAnulacionAvisoFaltaAsistenciaM1` datetime NULL,
  `FechaAnulacionAvisoFaltaAsistenciaM2` datetime NULL,
  `HaFaltado` tinyint(1) NULL,
  `idClase` int NULL,
  `idMatricula` int NULL,
  PRIMARY KEY (`idAlumnoPreparacionExamen`)
);
CREATE TABLE `alumnosrefuerzos` (
  `idalumnosrefuerzos` int NOT NULL AUTO_INCREMENT,
  `idAlumno` int NOT NULL,
  `idClaseRefuerzo` int NOT NULL,
  `HaFaltado` tinyint(1) NOT NULL,
  `idClase` int NULL,
  `idMatricula` int NULL,
  `HoraInicio` time NULL,
  `HoraFin` time NULL,
  `FueraDeHorario` tinyint(1) NOT NULL,
  `FechaBaja` datetime NULL,
  `idCausaBaja` int NULL,
  PRIMARY KEY (`idalumnosrefuerzos`)
);
CREATE TABLE `asistenciassinmatricula` (
  `idAsistenciaSinMatricula` int NOT NULL AUTO_INCREMENT,
  `idClase` int NULL,
  `Fecha` datetime NULL,
  `FechaAviso` datetime NULL,
  `NombreAlumno` longtext NULL,
  `ErrorEnEnvioAviso` longtext NULL,
  `FechaAnulacionAviso` datetime NULL,
  PRIMARY KEY (`idAsistenciaSinMatricula`)
);
CREATE TABLE `aulas` (
  `idAula` int NOT NULL AUTO_INCREMENT,
  `idCentroAcademico` int NULL,
  PRIMARY KEY (`idAula`)
);
CREATE TABLE `autorizacionesgrupos` (
  `idAutorizacionGrupo` int NOT NULL AUTO_INCREMENT,
  `idGrupo` int NULL,
  PRIMARY KEY (`idAutorizacionGrupo`)
);
CREATE TABLE `autorizacionesusuarios` (
  `idAutorizacionUsuario` int NOT NULL AUTO_INCREMENT,
  `idUsuario` int NULL,
  PRIMARY KEY (`idAutorizacionUsuario`)
);
CREATE TABLE `avisos` (
  `idAviso` int NOT NULL AUTO_INCREMENT,
  `idCuenta` int NULL,
  `idUsuario` int NULL,
  PRIMARY KEY (`idAviso`)
);
CREATE TABLE `bancos` (
  `idBanco` int NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (`idBanco`)
);
CREATE TABLE `cajas` (
  `idCaja` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `idTipo` int NULL,
  `idPermiso` int NULL,
  `IBAN` longtext NULL,
  `FechaBaja` datetime NULL,
  `idCentroAcademico` int NULL,
  `idSerieFactura` int NULL,
  `SaldoAlCierre` double NULL,
  `FechaCierre` longtext NULL,
  `SufijoBancario` longtext NULL,
  PRIMARY KEY (`idCaja`)
);
CREATE TABLE `calificaciones` (
  `idcalificacion` int NOT NULL AUTO_INCREMENT,
  `Fecha` datetime NULL,
  `idAlumnosClases` int NULL,
  `idEvaluacion` int NOT NULL,
  `NotaAttitude` longtext NULL,
  `NotaGrammar` longtext NULL,
  `NotaListening` longtext NULL,
  `NotaReading` longtext NULL,
  `NotaSpeaking` longtext NULL,
  `NotaWriting` longtext NULL,
  `NotaLanguageFunctions` longtext NULL,
  `NotaVocavulary` longtext NULL,
  `NotaPronunciation` longtext NULL,
  `NotaConversation` longtext NULL,
  `NotaTopic` longtext NULL,
  `NotaPortfolio` longtext NULL,
  `NotaCommands` longtext NULL,
  `NotaSongs` longtext NULL,
  `NotaDrama` longtext NULL,
  `NotaPoems` longtext NULL,
  `NotaInteractiveTasks` longtext NULL,
  `Observaciones` longtext NULL,
  `NotaAttitudeAsistente` longtext NULL,
  `NotaGrammarAsistente` longtext NULL,
  `NotaListeningAsistente` longtext NULL,
  `NotaReadingAsistente` longtext NULL,
  `NotaSpeakingAsistente` longtext NULL,
  `NotaWritingAsistente` longtext NULL,
  `NotaLanguageFunctionsAsistente` longtext NULL,
  `NotaVocavularyAsistente` longtext NULL,
  `NotaPronunciationAsistente` longtext NULL,
  `NotaConversationAsistente` longtext NULL,
  `NotaTopicAsistente` longtext NULL,
  `NotaPortfolioAsistente` longtext NULL,
  `NotaCommandsAsistente` longtext NULL,
  `NotaSongsAsistente` longtext NULL,
  `NotaDramaAsistente` longtext NULL,
  `NotaPoemsAsistente` longtext NULL,
  `NotaInteractiveTasksAsistente` longtext NULL,
  `ObservacionesAsistente` longtext NULL,
  `FechaEvaluacionAsistente` datetime NULL,
  `ExVocabularyPronunciation` longtext NULL,
  `ExVocabularyPronunciationAsistente` longtext NULL,
  `ExVocavularySpelling` longtext NULL,
  `ExVocavularySpellingAsistente` longtext NULL,
  `ExVocavularyMemory` longtext NULL,
  `ExVocavularyMemoryAsistente` longtext NULL,
  `ExGrammarRule` longtext NULL,
  `ExGrammarRuleAsistente` longtext NULL,
  `ExGrammarUseOfRule` longtext NULL,
  `ExGrammarUseOfRuleAsistente` longtext NULL,
  `ExPhonicsSound` longtext NULL,
  `ExPhonicsSoundAsistente` longtext NULL,
  `ExSkillsListening` longtext NULL,
  `ExSkillsListeningAsistente` longtext NULL,
  `ExSkillsSpeaking` longtext NULL,
  `ExSkillsSpeakingAsistente` longtext NULL,
  `ExSkillsReading` longtext NULL,
  `ExSkillsReadingAsistente` longtext NULL,
  `ExSkillsWriting` longtext NULL,
  `ExSkillsWritingAsistente` longtext NULL,
  `ExStoryPronunciation` longtext NULL,
  `ExStoryPronunciationAsistente` longtext NULL,
  `ExStoryNewVocabulary` longtext NULL,
  `ExStoryNewVocabularyAsistente` longtext NULL,
  `ExStoryUseOfStructures` longtext NULL,
  `ExStoryUseOfStructuresAsistente` longtext NULL,
  `ExSongPronunciation` longtext NULL,
  `ExSongPronunciationAsistente` longtext NULL,
  `ExSongMemory` longtext NULL,
  `ExSongMemoryAsistente` longtext NULL,
  `ExChantPronunciation` longtext NULL,
  `ExChantPronunciationAsistente` longtext NULL,
  `ExChantMemory` longtext NULL,
  `ExChantMemoryAsistente` longtext NULL,
  `ExUnderstandingDVDBook` longtext NULL,
  `ExUnderstandingDVDBookAsistente` longtext NULL,
  `ExUseLanguageRealisticSituation` longtext NULL,
  `ExUseLanguageRealisticSituationAsistente` longtext NULL,
  `ExReadingBooks` longtext NULL,
  `ExReadingBooksAsistente` longtext NULL,
  `ExNewVocabulary` longtext NULL,
  `ExNewVocabularyAsistente` longtext NULL,
  `ExPronunciation` longtext NULL,
  `ExPronunciationAsistente` longtext NULL,
  `ExUseOfGrammar` longtext NULL,
  `ExUseOfGrammarAsistente` longtext NULL,
  `ExComprehension` longtext NULL,
  `ExComprehensionAsistente` longtext NULL,
  `ExTopicTask` longtext NULL,
  `ExSubjectTask` longtext NULL,
  `ExListening1` longtext NULL,
  `ExListening2` longtext NULL,
  `ExReading1` longtext NULL,
  `ExReading2` longtext NULL,
  `ExReadingIntoWriting` longtext NULL,
  `ExExtendedWriting` longtext NULL,
  `ExUseOfVocabulary` longtext NULL,
  `ExGrammarUnderstandingOfTheRule` longtext NULL,
  `ExSpeakingPronunciation` longtext NULL,
  `ExSpeakingFluency` longtext NULL,
  `ExSpeakingGrammar` longtext NULL,
  `ExSpeakingUnderstanding` longtext NULL,
  `ExWritingTaskFulfillment` longtext NULL,
  `ExWritingOrganisationAndStructure` longtext NULL,
  `ExCollaborativeTask` longtext NULL,
  `ExLanguageFunction` longtext NULL,
  `ExLexi` longtext NULL,
  `ExIntonation` longtext NULL,
  `ExUndestanding` longtext NULL,
  `ExLanguageFunctionAsistente` longtext NULL,
  `ExLexiAsistente` longtext NULL,
  `ExIntonationAsistente` longtext NULL,
  `ExUndestandingAsistente` longtext NULL,
  PRIMARY KEY (`idcalificacion`)
);
CREATE TABLE `calificacionesobjetivosporalumno` (
  `idCalifacacionObjetivo` int NOT NULL AUTO_INCREMENT,
  `idCalificacionPorUnidad` int NULL,
  `idAlumno` int NULL,
  `idObjetivo` int NULL,
  `Nota` longtext NULL,
  `Observaciones` longtext NULL,
  PRIMARY KEY (`idCalifacacionObjetivo`)
);
CREATE TABLE `calificacionesporalumnoyconcepto` (
  `idCalificacion` int NOT NULL AUTO_INCREMENT,
  `idAlumnoClase` int NULL,
  `idConceptoAEvaluar` int NULL,
  `idEvaluacion` int NULL,
  `PruebasCorrectas` double NULL,
  PRIMARY KEY (`idCalificacion`)
);
CREATE TABLE `calificacionesporunidad` (
  `idCalificacion` int NOT NULL AUTO_INCREMENT,
  `Fecha` datetime NULL,
  `idProfesor` int NULL,
  `idClase` int NULL,
  `idUnidad` int NULL,
  PRIMARY KEY (`idCalificacion`)
);
CREATE TABLE `centrosacademicos` (
  `idCentroAcademico` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `idCentroAcademicoCentral` int NULL,
  `TrinityCenterNumber` longtext NULL,
  `FechaBaja` datetime NULL,
  `NumeroCentroTrinity` longtext NULL,
  PRIMARY KEY (`idCentroAcademico`)
);
CREATE TABLE `centrosacademicosautorizados` (
  `idCentroAcademicosautorizado` int NOT NULL AUTO_INCREMENT,
  `idCentroAcademico` int NOT NULL,
  `idUsuario` int NULL,
  PRIMARY KEY (`idCentroAcademicosautorizado`)
);
CREATE TABLE `centrosescolares` (
  `idCentrosEscolar` int NOT NULL AUTO_INCREMENT,
  `Nombre` longtext NULL,
  `idCentroAcademico` int NULL,
  `idEnumeracion` int NULL,
  PRIMARY KEY (`idCentrosEscolar`)
);
CREATE TABLE `clases` (
  `idClase` int NOT NULL AUTO_INCREMENT,
  `idCurso` int NULL,
  `idCentroAcademico` int NULL,
  `idAula` int NULL,
  `idProfesor` int NULL,
  `Descripcion` longtext NULL,
  `HoraInicioLunes` time NULL,
  `HoraFinLunes` time NULL,
  `HoraInicioMartes` time NULL,
  `HoraFinMartes` time NULL,
  `HoraInicioMiercoles` time NULL,
  `HoraFinMiercoles` time NULL,
  `HoraInicioJueves` time NULL,
  `HoraFinJueves` time NULL,
  `HoraInicioViernes` time NULL,
  `HoraFinViernes` time NULL,
  `idSerieFactura` int NULL,
  `Grupo` longtext NULL,
  `Observaciones` longtext NULL,
  `idNivelTrinity` int NULL,
  `idTemarioBase` int NULL,
  `idLibroTexto` int NULL,
  `idClaseCursoAnterior` int NULL,
  `idLibroLectura1` int NULL,
  `idLibroLectura2` int NULL,
  `idLibroLectura3` int NULL,
  `FechaUltimaCopia` datetime NULL,
  `idClaseInicialCopiada` int NULL,
  `Revisada` tinyint(1) NOT NULL,
  `AnnosConMismoLibro` int NOT NULL,
  `FechaBaja` datetime NULL,
  `FechaInicioClase` datetime NOT NULL,
  `TipoNota` int NOT NULL,
  PRIMARY KEY (`idClase`)
);
CREATE TABLE `clasesrefuerzo` (
  `idClaseRefuerzo` int NOT NULL AUTO_INCREMENT,
  `Fecha` datetime NOT NULL,
  `HoraInicio` time NULL,
  `HoraFin` time NULL,
  `idTipoRefuerzo` int NULL,
  `idGrupo` int NULL,
  `idProfesor` int NULL,
  `idCentroAcademico` int NULL,
  `idLibro` int NULL,
  `idFicheroAnotaciones` int NULL,
  PRIMARY KEY (`idClaseRefuerzo`)
);
CREATE TABLE `clientes` (
  `idCliente` int NOT NULL AUTO_INCREMENT,
  `CIF` longtext NULL,
  `FechaAlta` datetime NULL,
  `FechaBaja` datetime NULL,
  `RazonSocial` longtext NULL,
  `Direccion` longtext NULL,
  `CodigoMunicipio` varchar(50) NULL,
  `CodigoPostal` longtext NULL,
  `Tlf1` longtext NULL,
  `Tlf2` longtext NULL,
  `email1` longtext NULL,
  `email2` longtext NULL,
  `idCentroAcademico` int NULL,
  `idCentroEscolar` int NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  `idSerieFactura` int NULL,
  PRIMARY KEY (`idCliente`)
);
CREATE TABLE `codigospostales` (
  `CodigoPostal` varchar(50) NOT NULL,
  `CodigoMunicipio` varchar(50) NULL,
  PRIMARY KEY (`CodigoPostal`)
);
CREATE TABLE `comarcas` (
  `CodigoComarca` varchar(50) NOT NULL,
  `CodigoProvincia` varchar(50) NOT NULL,
  `Nombre` longtext NULL,
  PRIMARY KEY (`CodigoComarca`)
);
CREATE TABLE `conceptosaevaluar` (
  `idConceptoAEvaluar` int NOT NULL AUTO_INCREMENT,
  `idEvaluacion` int NULL,
  `Concepto` longtext NULL,
  `NumeroPruebas` int NULL,
  PRIMARY KEY (`idConceptoAEvaluar`)
);
CREATE TABLE `conexionesbd` (
  `idConexionBD` int NOT NULL AUTO_INCREMENT,
  `idGrupoBD` int NULL,
  PRIMARY KEY (`idConexionBD`)
);
CREATE TABLE `convocatoriastrinity` (
  `idConvocatoria` int NOT NULL AUTO_INCREMENT,
  `FechaExamenOral` datetime NULL,
  `FechaExamenEscrito` datetime NULL,
  `Anno` int NOT NULL,
  `Mes` int NOT NULL,
  `idCentroAcademico` int NOT NULL,
  `FechaBaja` datetime NULL,
  `Tipo` int NOT NULL,
  PRIMARY KEY (`idConvocatoria`)
);
CREATE TABLE `correos` (
  `idcorreo` int NOT NULL AUTO_INCREMENT,
  `idcuenta` int NULL,
  `Remitente` longtext NULL,
  `Destinatario` longtext NULL,
  `DireccionRespuesta` longtext NULL,
  `Asunto` longtext NULL,
  `Cuerpo` longtext NULL,
  `idFicheroAdjunto` int NULL,
  `FechaCreacion` datetime NULL,
  `FechaEnvio` datetime NULL,
  `FechaUltimoIntento` datetime NULL,
  `FechaAnulacion` datetime NULL,
  `FechaAvisoError` datetime NULL,
  `Copia` longtext NULL,
  `CopiaOculta` longtext NULL,
  `idAlumno` int NULL,
  `Aplicacion` longtext NULL,
  `idAplicacion` int NULL,
  PRIMARY KEY (`idcorreo`)
);
CREATE TABLE `cuentascorreo` (
  `idCuenta` int NOT NULL AUTO_INCREMENT,
  `Codigo` longtext NULL,
  `ServidorSMTP` longtext NULL,
  `Remitente` longtext NULL,
  `CuentaCorreo` longtext NULL,
  `Password` longtext NULL,
  `Puerto` int NULL,
  `SSL` tinyint(1) NULL,
  PRIMARY KEY (`idCuenta`)
);
CREATE TABLE `cursos` (
  `idCurso` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `idFormaCobro` int NULL,
  `idNivel` int NULL,
  `Oculto` tinyint(1) NULL,
  `FechaInicio` datetime NULL,
  `FechaFin` datetime NULL,
  `ImporteMatricula` double NULL,
  `Precio` double NOT NULL,
  `CursoAcademico` longtext NULL,
  `IncluyeExamenTrinity` tinyint(1) NULL,
  PRIMARY KEY (`idCurso`)
);
CREATE TABLE `detallesfacturas` (
  `iddetallefactura` int NOT NULL AUTO_INCREMENT,
  `idFactura` int NULL,
  `idProducto` int NULL,
  `Concepto` longtext NOT NULL,
  `Cantidad` double NOT NULL,
  `Precio` double NOT NULL,
  `Importe` double NOT NULL,
  `idAlbaranTrabajo` int NULL,
  PRIMARY KEY (`iddetallefactura`)
);
CREATE TABLE `documentacioninternaviajes` (
  `idDocumentacion` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `Fichero` longblob NULL,
  `idGrupo` int NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idDocumentacion`)
);
CREATE TABLE `documentosgruposalumnos` (
  `idDocumento` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `FechaCreacion` datetime NULL,
  `idGrupo` int NULL,
  PRIMARY KEY (`idDocumento`)
);
CREATE TABLE `documentoslistaespera` (
  `idDocumentoListaEspera` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `Fichero` longblob NULL,
  `idAlumnoListaEspera` int NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idDocumentoListaEspera`)
);
CREATE TABLE `documentosporalumno` (
  `idDocumentoPorAlumno` int NOT NULL AUTO_INCREMENT,
  `idAlumnoDeGrupo` int NOT NULL,
  `Presentado` tinyint(1) NOT NULL,
  `idGrupo` int NULL,
  `Descripcion` longtext NULL,
  `Fichero` longblob NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idDocumentoPorAlumno`)
);
CREATE TABLE `documentospreparacionesexamenes` (
  `idDocumentoPreparacionExamen` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fichero` longblob NULL,
  `idPreparacionExamen` int NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idDocumentoPreparacionExamen`)
);
CREATE TABLE `documentosrefuerzo_obsoleto` (
  `idDocumentoRefuerzo` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fichero` longblob NULL,
  `idClaseRefuerzo` int NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idDocumentoRefuerzo`)
);
CREATE TABLE `enumeraciones` (
  `idEnumeracion` int NOT NULL AUTO_INCREMENT,
  `idGrupoEnumeracion` int NOT NULL,
  `Codigo` longtext NOT NULL,
  `Descripcion` longtext NOT NULL,
  `ValorAlfabetico1` longtext NULL,
  `ValorAlfabetico2` longtext NULL,
  `ValorAlfabetico3` longtext NULL,
  `ValorAlfabetico4` longtext NULL,
  `ValorAlfabeticoLargo` longtext NULL,
  `ValorNumerico1` double NULL,
  `ValorNumerico2` double NULL,
  `Orden` int NULL,
  `Oculto` tinyint(1) NOT NULL,
  PRIMARY KEY (`idEnumeracion`)
);
CREATE TABLE `evaluaciones` (
  `idEvaluacion` int NOT NULL AUTO_INCREMENT,
  `Fecha` datetime NULL,
  `idProfesor` int NULL,
  `idClase` int NULL,
  `idTipo` int NULL,
  `UnidadAEvaluar` longtext NULL,
  `idProfesorAsistente` int NULL,
  `Subtipo` longtext NULL,
  PRIMARY KEY (`idEvaluacion`)
);
CREATE TABLE `evaluacionespersonalizadas` (
  `idEvaluacion` int NOT NULL AUTO_INCREMENT,
  `Fecha` datetime NULL,
  `idProfesor` int NULL,
  `idClase` int NULL,
  `Descripcion` longtext NULL,
  PRIMARY KEY (`idEvaluacion`)
);
CREATE TABLE `expedientes` (
  `idExpediente` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `Fichero` longblob NULL,
  `idAlumno` int NULL,
  `NombreFichero` longtext NULL,
  `Confidencial` tinyint(1) NOT NULL,
  PRIMARY KEY (`idExpediente`)
);
CREATE TABLE `expedientesclases` (
  `idExpediente` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `Fichero` longblob NULL,
  `idClase` int NULL,
  `NombreFichero` longtext NULL,
  `Confidencial` tinyint(1) NOT NULL,
  PRIMARY KEY (`idExpediente`)
);
CREATE TABLE `expedientesconvocatorias` (
  `idExpediente` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `Fichero` longblob NULL,
  `idConvocatoria` int NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idExpediente`)
);
CREATE TABLE `expedientesfamilias` (
  `idExpediente` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `Fichero` longblob NULL,
  `idFamilia` int NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idExpediente`)
);
CREATE TABLE `expedientesprofesores` (
  `idExpediente` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `Fichero` longblob NULL,
  `idProfesor` int NULL,
  `NombreFichero` longtext NULL,
  `Confidencial` tinyint(1) NOT NULL,
  PRIMARY KEY (`idExpediente`)
);
CREATE TABLE `facturas` (
  `idFactura` int NOT NULL AUTO_INCREMENT,
  `FechaEmision` datetime NULL,
  `idAlumno` int NULL,
  `DocumentoIdentidad` longtext NULL,
  `RazonSocial` longtext NULL,
  `Direccion` longtext NULL,
  `CodigoPostal` longtext NULL,
  `Municipio` longtext NULL,
  `Provincia` longtext NULL,
  `FechaPago` datetime NULL,
  `Observaciones` longtext NULL,
  `Mes` int NULL,
  `BaseImponible` double NOT NULL,
  `PorcentajeIVA` double NOT NULL,
  `ImporteIVA` double NOT NULL,
  `IRPF` double NOT NULL,
  `PorcentajeIRPF` double NOT NULL,
  `Importe` double NOT NULL,
  `ImportePendiente` double NOT NULL,
  `FechaAnulacion` datetime NULL,
  `idMatricula` int NULL,
  `idSerieFactura` int NULL,
  `NumeroFactura` longtext NULL,
  `FechaFactura` datetime NULL,
  `idCentroAcademico` int NULL,
  `idCliente` int NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  PRIMARY KEY (`idFactura`)
);
CREATE TABLE `faltasasistenciaprofesores` (
  `idFaltaAsistencia` int NOT NULL AUTO_INCREMENT,
  `Motivo` longtext NULL,
  `FechaFalta` datetime NULL,
  `AportaJustificante` tinyint(1) NOT NULL,
  `idProfesor` int NOT NULL,
  `idProfesorSustituto` int NULL,
  `HoraInicio` time NULL,
  `HoraFin` time NULL,
  `Observaciones` longtext NULL,
  PRIMARY KEY (`idFaltaAsistencia`)
);
CREATE TABLE `faltasasistencias` (
  `idfaltasasistencia` int NOT NULL AUTO_INCREMENT,
  `idAlumnoClase` int NULL,
  `Fecha` datetime NULL,
  `Email1` longtext NULL,
  `Email2` longtext NULL,
  `Tlf1` longtext NULL,
  `Tlf2` longtext NULL,
  `FechaAvisoEmail1` datetime NULL,
  `FechaAvisoEmail2` datetime NULL,
  `FechaAvisoMensaje1` datetime NULL,
  `FechaAvisoMensaje2` datetime NULL,
  `FechaUltimoIntentoEmail1` datetime NULL,
  `FechaUltimoIntentoEmail2` datetime NULL,
  `FechaUltimoIntentoMensaje1` datetime NULL,
  `FechaUltimoIntentoMensaje2` datetime NULL,
  `FechaAnulacionEmail1` datetime NULL,
  `FechaAnulacionEmail2` datetime NULL,
  `FechaAnulacionMensaje1` datetime NULL,
  `FechaAnulacionMensaje2` datetime NULL,
  `FechaCreacion` datetime NULL,
  `Observaciones` longtext NULL,
  `HaFaltado` tinyint(1) NOT NULL,
  `CuentaSMS1` longtext NULL,
  `CuentaSMS2` longtext NULL,
  PRIMARY KEY (`idfaltasasistencia`)
);
CREATE TABLE `familias` (
  `idFamilia` int NOT NULL AUTO_INCREMENT,
  `FechaAlta` datetime NULL,
  `FechaBaja` datetime NULL,
  `NombreFamilia` longtext NULL,
  `Direccion` longtext NULL,
  `CodigoPostal` longtext NULL,
  `Poblacion` longtext NULL,
  `Tlf1` longtext NULL,
  `Tlf2` longtext NULL,
  `email1` longtext NULL,
  `email2` longtext NULL,
  `Caracteristicas` longtext NULL,
  `Transporte` longtext NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  PRIMARY KEY (`idFamilia`)
);
CREATE TABLE `ficheros` (
  `idFichero` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `idTipo` int NULL,
  `Observaciones` longtext NULL,
  `Fichero` longblob NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idFichero`)
);
CREATE TABLE `ficherosconfiguracion` (
  `idFicheroConfiguracion` int NOT NULL AUTO_INCREMENT,
  `idUsuario` int NULL,
  `Codigo` longtext NULL,
  `Configuracion` longblob NULL,
  `Descripcion` longtext NULL,
  PRIMARY KEY (`idFicheroConfiguracion`)
);
CREATE TABLE `grupobd` (
  `idGrupoBD` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  PRIMARY KEY (`idGrupoBD`)
);
CREATE TABLE `gruporefuerzo` (
  `idGrupo` int NOT NULL AUTO_INCREMENT,
  `Nombre` longtext NOT NULL,
  `FechaCreacion` datetime NULL,
  `FechaBaja` datetime NULL,
  `idTipo` int NULL,
  PRIMARY KEY (`idGrupo`)
);
CREATE TABLE `gruposalumnos` (
  `idGrupo` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `FechaCreacion` datetime NULL,
  `ImporteActividad` double NOT NULL,
  `FechaInicio` datetime NULL,
  `FechaFin` datetime NULL,
  `NombreEscuela` longtext NULL,
  `Direccion` longtext NULL,
  `CodigoPostal` longtext NULL,
  `ProvinciaPais` longtext NULL,
  `Municipio` longtext NULL,
  `Tlf1` longtext NULL,
  `Tlf2` longtext NULL,
  `email` longtext NULL,
  `PersonaContacto` longtext NULL,
  `NumeroVueloIda` longtext NULL,
  `NumeroVueloVuelta` longtext NULL,
  `HoraSalidaIda` datetime NULL,
  `HoraLlegadaIda` datetime NULL,
  `HoraSalidaVuelta` datetime NULL,
  `HoraLlegadaVuelta` datetime NULL,
  `AeropuertoIdaSalida` longtext NULL,
  `AeropuertoIdaLlegada` longtext NULL,
  `AeropuertoVueltaSalida` longtext NULL,
  `AeropuertoVueltaLlegada` longtext NULL,
  `CiaVueloIda` longtext NULL,
  `CiaVueloVuelta` longtext NULL,
  PRIMARY KEY (`idGrupo`)
);
CREATE TABLE `gruposenumeraciones` (
  `idGrupoEnumeracion` int NOT NULL AUTO_INCREMENT,
  `Grupo` longtext NOT NULL,
  `Descripcion` longtext NOT NULL,
  `Oculto` tinyint(1) NULL,
  PRIMARY KEY (`idGrupoEnumeracion`)
);
CREATE TABLE `gruposmenus` (
  `idGruposMenus` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  PRIMARY KEY (`idGruposMenus`)
);
CREATE TABLE `grupostransportes` (
  `idGrupo` int NOT NULL AUTO_INCREMENT,
  `Lunes` tinyint(1) NOT NULL,
  `Martes` tinyint(1) NOT NULL,
  `Miercoles` tinyint(1) NOT NULL,
  `Jueves` tinyint(1) NOT NULL,
  `Viernes` tinyint(1) NOT NULL,
  `idTipo` int NOT NULL,
  `FechaInicio` datetime NULL,
  `FechaFin` datetime NULL,
  `HoraInicio` time NULL,
  `HoraFin` time NULL,
  PRIMARY KEY (`idGrupo`)
);
CREATE TABLE `gruposusuarios` (
  `idGrupo` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `idGrupoMenu` int NULL,
  PRIMARY KEY (`idGrupo`)
);
CREATE TABLE `historialrecibos` (
  `idhistorialrecibo` int NOT NULL AUTO_INCREMENT,
  `idRecibo` int NULL,
  `idTipo` int NULL,
  `Detalles` longtext NULL,
  `FechaHistorial` datetime NULL,
  `FechaValor` datetime NULL,
  PRIMARY KEY (`idhistorialrecibo`)
);
CREATE TABLE `informaciongeneralviajes` (
  `idInformacion` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `idGrupo` int NULL,
  `idTipo` int NOT NULL,
  PRIMARY KEY (`idInformacion`)
);
CREATE TABLE `informesacademicos` (
  `idInforme` int NOT NULL AUTO_INCREMENT,
  `Observaciones` longtext NULL,
  `Fecha` datetime NULL,
  `Fichero` longblob NULL,
  `idAlumno` int NULL,
  `idPlantilla` int NULL,
  `idUsuario` int NULL,
  PRIMARY KEY (`idInforme`)
);
CREATE TABLE `lecciones_obsoleto` (
  `idLeccion` int NOT NULL AUTO_INCREMENT,
  `Leccion` longtext NULL,
  `Fichero` longblob NULL,
  `idLibro` int NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idLeccion`)
);
CREATE TABLE `libros` (
  `idLibro` int NOT NULL AUTO_INCREMENT,
  `Titulo` longtext NULL,
  `Editorial` longtext NULL,
  `FechaBaja` datetime NULL,
  `EsLibroEscolar` tinyint(1) NOT NULL,
  `idTipoLibro` int NOT NULL,
  PRIMARY KEY (`idLibro`)
);
CREATE TABLE `lugaresdeinteresgrupos` (
  `idLugar` int NOT NULL AUTO_INCREMENT,
  `email` longtext NULL,
  `Descripcion` longtext NULL,
  `Direccion` longtext NULL,
  `Telefono` longtext NULL,
  `idGrupoAlumnos` int NOT NULL,
  PRIMARY KEY (`idLugar`)
);
CREATE TABLE `materialentregado` (
  `idMaterial` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `FechaEntrega` datetime NULL,
  `FechaRecogida` datetime NULL,
  `idProfesor` int NOT NULL,
  PRIMARY KEY (`idMaterial`)
);
CREATE TABLE `matriculas` (
  `idmatricula` int NOT NULL AUTO_INCREMENT,
  `Fecha` datetime NULL,
  `idAlumno` int NULL,
  `idCurso` int NULL,
  `idFacturaMatricula` int NULL,
  `ImporteMatriculaEspecial` double NULL,
  `PrecioCursoEspecial` double NULL,
  `FechaBaja` datetime NULL,
  `idCausaBaja` int NULL,
  `idConvocatoriaTrinity` int NULL,
  `ReferenciaTrinity` longtext NULL,
  `PrecioTrinity` double NULL,
  `idNivelTrinity` int NULL,
  `RealizaExamenOral` tinyint(1) NOT NULL,
  `RealizaExamenEscrito` tinyint(1) NOT NULL,
  `idCentroEstudios` int NULL,
  `CursoEscolar` longtext NULL,
  `LetraCursoEscolar` longtext NULL,
  `idNotaListeningAndSpeaking` int NULL,
  `idNotaWritingAndReading` int NULL,
  `Observaciones` longtext NULL,
  `idFacturaTasasTrinity` int NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  `idNotaListening` int NULL,
  `idNotaSpeaking` int NULL,
  `idNotaWriting` int NULL,
  `idNotaReading` int NULL,
  `idLibroEscolar` int NULL,
  `ImporteReciboDomiciliado` double NULL,
  `CalificacionColegioTrimestre1` double NULL,
  `CalificacionColegioTrimestre2` double NULL,
  `CalificacionColegioTrimestre3` double NULL,
  `ProfesionPadre` longtext NULL,
  `ProfesionMadre` longtext NULL,
  `idLugar` int NULL,
  `RequiereTransporte` tinyint(1) NOT NULL,
  `HorarioNoDisponible` longtext NULL,
  `RequiereComedor` tinyint(1) NOT NULL,
  PRIMARY KEY (`idmatricula`)
);
CREATE TABLE `mensajes` (
  `idMensaje` int NOT NULL AUTO_INCREMENT,
  `Cuenta` longtext NULL,
  `Destinatario` longtext NULL,
  `FechaAnulacion` datetime NULL,
  `FechaAvisoError` datetime NULL,
  `FechaCreacion` datetime NULL,
  `FechaEnvio` datetime NULL,
  `FechaUltimoIntento` datetime NULL,
  `idAlumno` int NULL,
  `Mensaje` longtext NULL,
  `Remitente` longtext NULL,
  `RespuestaServicio` longtext NULL,
  `Aplicacion` longtext NULL,
  `idAplicacion` int NULL,
  `idUsuario` int NULL,
  PRIMARY KEY (`idMensaje`)
);
CREATE TABLE `mensajesagrupos` (
  `idMensaje` int NOT NULL AUTO_INCREMENT,
  `FechaCreacion` datetime NULL,
  `idGrupo` int NULL,
  `idTipo` int NULL,
  `Asunto` longtext NULL,
  `Cuerpo` longtext NULL,
  PRIMARY KEY (`idMensaje`)
);
CREATE TABLE `menus` (
  `idMenus` int NOT NULL AUTO_INCREMENT,
  `Texto` longtext NULL,
  `Ayuda` longtext NULL,
  `Accion` longtext NULL,
  `Orden` int NULL,
  `idMenuPadre` int NULL,
  `idGrupoMenu` int NULL,
  `MostrarEnPanel` tinyint(1) NULL,
  `idPermiso` int NULL,
  PRIMARY KEY (`idMenus`)
);
CREATE TABLE `monitoresgrupos_obsoleto` (
  `idMonitor` int NOT NULL AUTO_INCREMENT,
  `email` longtext NULL,
  `Nombre` longtext NULL,
  `Telefono` longtext NULL,
  `idGrupoAlumnos` int NOT NULL,
  `FechaNacimiento` datetime NULL,
  `Pasaporte` longtext NULL,
  `FechaCaducidadPasaporte` datetime NULL,
  `Sexo` longtext NULL,
  PRIMARY KEY (`idMonitor`)
);
CREATE TABLE `movimientoscaja` (
  `idMovimiento` int NOT NULL AUTO_INCREMENT,
  `idCaja` int NULL,
  `Tipo` int NULL,
  `ImporteEntrada` double NULL,
  `ImporteSalida` double NULL,
  `Fecha` datetime NULL,
  `Descripcion` longtext NULL,
  `idUsuario` int NULL,
  `idMovimientoCierre` int NULL,
  `Supervisado` tinyint(1) NOT NULL,
  `FechaSupervision` datetime NULL,
  `FechaModificacion` datetime NULL,
  `idCentroAcademico` int NULL,
  PRIMARY KEY (`idMovimiento`)
);
CREATE TABLE `movimientosproductos` (
  `idMovimiento` int NOT NULL AUTO_INCREMENT,
  `idProducto` int NULL,
  `Descripcion` longtext NULL,
  `Cantidad` double NOT NULL,
  `Fecha` datetime NULL,
  `idUsuario` int NULL,
  `idCentroAcademico` int NULL,
  `idProfesor` int NULL,
  PRIMARY KEY (`idMovimiento`)
);
CREATE TABLE `municipios` (
  `CodigoMunicipio` varchar(50) NOT NULL,
  `CodigoComarca` longtext NULL,
  `CodigoProvincia` varchar(50) NULL,
  `Nombre` longtext NULL,
  `DC` longtext NULL,
  PRIMARY KEY (`CodigoMunicipio`)
);
CREATE TABLE `nivelestrinity` (
  `idNivel` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `PrecioTrinity` double NOT NULL,
  `PrecioVenta` double NOT NULL,
  `PrecioTrinitySpeaking` double NOT NULL,
  `PrecioTrinityReading` double NOT NULL,
  `PrecioVentaSpeaking` double NOT NULL,
  `PrecioVentaReading` double NOT NULL,
  `PrecioTrinityConjunto` double NOT NULL,
  `PrecioVentaConjunto` double NOT NULL,
  PRIMARY KEY (`idNivel`)
);
CREATE TABLE `objetivosbase_obsoleto` (
  `idObjetivoBase` int NOT NULL AUTO_INCREMENT,
  `idSesionBase` int NULL,
  `Descripcion` longtext NULL,
  PRIMARY KEY (`idObjetivoBase`)
);
CREATE TABLE `objetivosclasesrefuerzo_obsoleto` (
  `idObjetivoClasesRefuerzo` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `idNota` int NULL,
  `idClaseRefuerzo` int NULL,
  PRIMARY KEY (`idObjetivoClasesRefuerzo`)
);
CREATE TABLE `objetivosdiarios` (
  `idObjetivoDiario` int NOT NULL AUTO_INCREMENT,
  `idObjetivoUnidad` int NULL,
  `Descripcion` longtext NULL,
  `idAgenda` int NOT NULL,
  `Actividades` longtext NULL,
  `Orden` int NOT NULL,
  PRIMARY KEY (`idObjetivoDiario`)
);
CREATE TABLE `objetivosporalumno_obsoleto` (
  `idObjetivoPorAlumno` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `idNota` int NULL,
  `idAlumno` int NOT NULL,
  `Observaciones` longtext NULL,
  `Fecha` datetime NOT NULL,
  `idAlumnoRefuerzo` int NOT NULL,
  `idObjetivoBase` int NULL,
  PRIMARY KEY (`idObjetivoPorAlumno`)
);
CREATE TABLE `objetivosporalumnoclaserefuerzo` (
  `idObjetivoPorAlumnoClaseRefuerzo` int NOT NULL AUTO_INCREMENT,
  `idObjetivoUnidad` int NULL,
  `Descripcion` longtext NULL,
  `idAlumnoClaseRefuerzo` int NOT NULL,
  `Fecha` datetime NULL,
  `idNota` int NULL,
  `Observaciones` longtext NULL,
  `Actividades` longtext NULL,
  PRIMARY KEY (`idObjetivoPorAlumnoClaseRefuerzo`)
);
CREATE TABLE `objetivossesiones_obsoleto` (
  `idObjetivoSesion` int NOT NULL AUTO_INCREMENT,
  `idObjetivoBase` int NULL,
  `idNota` int NULL,
  `idSesionClase` int NULL,
  PRIMARY KEY (`idObjetivoSesion`)
);
CREATE TABLE `objetivosunidades` (
  `idObjetivoUnidad` int NOT NULL AUTO_INCREMENT,
  `idUnidad` int NULL,
  `Descripcion` longtext NULL,
  `Actividades` longtext NULL,
  `Orden` double NOT NULL,
  PRIMARY KEY (`idObjetivoUnidad`)
);
CREATE TABLE `observacionesevaluacionespersonalizadas` (
  `idObservacion` int NOT NULL AUTO_INCREMENT,
  `idEvaluacion` int NULL,
  `idAlumnoClase` int NULL,
  `Observaciones` longtext NULL,
  PRIMARY KEY (`idObservacion`)
);
CREATE TABLE `parametrosplantillas` (
  `idparametro` int NOT NULL AUTO_INCREMENT,
  `idPlantilla` int NULL,
  `Codigo` longtext NULL,
  `Descripcion` longtext NULL,
  `idTipoParametro` int NULL,
  PRIMARY KEY (`idparametro`)
);
CREATE TABLE `permisos` (
  `idPermiso` int NOT NULL AUTO_INCREMENT,
  `idTipo` int NULL,
  PRIMARY KEY (`idPermiso`)
);
CREATE TABLE `plantillas` (
  `idPlantilla` int NOT NULL AUTO_INCREMENT,
  `idGrupo` int NULL,
  `idTipo` int NULL,
  `idFichero` int NULL,
  PRIMARY KEY (`idPlantilla`)
);
CREATE TABLE `precalificaciones` (
  `idPreCalificacion` int NOT NULL AUTO_INCREMENT,
  `idPreEvaluacion` int NULL,
  `Fecha` datetime NULL,
  `idAlumnosClases` int NULL,
  `PuntuacionListening` double NULL,
  `PuntuacionReading` double NULL,
  `PuntuacionSpeaking` double NULL,
  `PuntuacionWriting` double NULL,
  `PuntuacionGrammar` double NULL,
  `PuntuacionVocabulary` double NULL,
  `Total` double NULL,
  `Porcentaje` double NULL,
  `Observaciones` longtext NULL,
  `idFichero` int NULL,
  PRIMARY KEY (`idPreCalificacion`)
);
CREATE TABLE `preevaluaciones` (
  `idPreEvaluacion` int NOT NULL AUTO_INCREMENT,
  `Fecha` datetime NULL,
  `idProfesor` int NULL,
  `idClase` int NULL,
  `idTipo` int NULL,
  `Observaciones` longtext NULL,
  `idProfesorAsistente` int NULL,
  `NumeroPruebasSpeaking` int NOT NULL,
  `NumeroPruebasListening` int NOT NULL,
  `NumeroPruebasWriting` int NOT NULL,
  `NumeroPruebasReading` int NOT NULL,
  `NumeroPruebasGrammar` int NOT NULL,
  `NumeroPruebasVocabulary` int NOT NULL,
  `NumeroTotalPruebas` int NOT NULL,
  PRIMARY KEY (`idPreEvaluacion`)
);
CREATE TABLE `preparacionesexamenes` (
  `idPreparacionExamen` int NOT NULL AUTO_INCREMENT,
  `idCentroAcademico` int NULL,
  `idAula` int NULL,
  `idProfesor` int NULL,
  `Fecha` datetime NULL,
  `HoraInicio` time NULL,
  `HoraFin` time NULL,
  `TemasAReforzar` longtext NULL,
  `idCentroEstudios` int NULL,
  `CursoEscolar` longtext NULL,
  `LetraCursoEscolar` longtext NULL,
  `FechaExamen` datetime NULL,
  PRIMARY KEY (`idPreparacionExamen`)
);
CREATE TABLE `productos` (
  `idProducto` int NOT NULL AUTO_INCREMENT,
  `Codigo` longtext NULL,
  `Descripcion` longtext NULL,
  `Precio` double NULL,
  `idTipoIva` int NULL,
  `Oculto` tinyint(1) NULL,
  `idFamilia` int NOT NULL,
  `idLibro` int NULL,
  `FechaBaja` datetime NULL,
  `TotalStocks` int NOT NULL,
  PRIMARY KEY (`idProducto`)
);
CREATE TABLE `profesores` (
  `idProfesor` int NOT NULL AUTO_INCREMENT,
  `FechaAlta` datetime NULL,
  `FechaBaja` datetime NULL,
  `DocumentoIdentidad` longtext NULL,
  `Nombre` longtext NULL,
  `Apellidos` longtext NULL,
  `Sexo` longtext NULL,
  `Direccion` longtext NULL,
  `CodigoMunicipio` varchar(50) NULL,
  `CodigoPostal` longtext NULL,
  `Poblacion` longtext NULL,
  `Provincia` longtext NULL,
  `Nacion` longtext NULL,
  `Tlf1` longtext NULL,
  `Tlf2` longtext NULL,
  `email1` longtext NULL,
  `email2` longtext NULL,
  `IBAN` longtext NULL,
  `TitularCuentaBancaria` longtext NULL,
  `FechaCreacion` datetime NULL,
  `FechaModificacion` datetime NULL,
  `idCausaBaja` int NULL,
  `Observaciones` longtext NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  `idUsuario` int NULL,
  `TipoFiltro` int NULL,
  `idCuentaCorreo` int NULL,
  `PermisoConexionesRemotas` tinyint(1) NULL,
  `DireccionExtranjero` longtext NULL,
  `CodigoPostalExtranjero` longtext NULL,
  `PoblacionExtranjero` longtext NULL,
  `TlfExtranjero1` longtext NULL,
  `TlfExtranjero2` longtext NULL,
  `idFicheroFoto` int NULL,
  PRIMARY KEY (`idProfesor`)
);
CREATE TABLE `profesoresclases` (
  `idProfesorClase` int NOT NULL AUTO_INCREMENT,
  `idClase` int NOT NULL,
  `idProfesor` int NULL,
  `FechaInicio` datetime NULL,
  `FechaFin` datetime NULL,
  PRIMARY KEY (`idProfesorClase`)
);
CREATE TABLE `programacion` (
  `idProgramacion` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `Fichero` longblob NULL,
  `idClase` int NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idProgramacion`)
);
CREATE TABLE `programaciondiaria_ce` (
  `idProgramacion` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `idGrupo` int NULL,
  PRIMARY KEY (`idProgramacion`)
);
CREATE TABLE `programacionpedagogica_ce` (
  `idProgramacion` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fecha` datetime NULL,
  `Fichero` longblob NULL,
  `idGrupo` int NULL,
  `NombreFichero` longtext NULL,
  `idTipo` int NOT NULL,
  PRIMARY KEY (`idProgramacion`)
);
CREATE TABLE `provincias` (
  `CodigoProvincia` varchar(50) NOT NULL,
  `Nombre` longtext NULL,
  PRIMARY KEY (`CodigoProvincia`)
);
CREATE TABLE `recibos` (
  `idrecibo` int NOT NULL AUTO_INCREMENT,
  `idFactura` int NOT NULL,
  `FechaPago` datetime NOT NULL,
  `Importe` double NOT NULL,
  `FechaGeneracion` datetime NULL,
  `Observaciones` longtext NULL,
  `FechaDevolucion` datetime NULL,
  `idCaja` int NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  `FechaCreacion` datetime NULL,
  `FechaModificacion` datetime NULL,
  `idMovimientoCierre` int NULL,
  `idMovimientoCierreDevolucion` int NULL,
  `Supervisado` tinyint(1) NOT NULL,
  `FechaSupervision` datetime NULL,
  `DevolucionSupervisada` tinyint(1) NOT NULL,
  `FechaSupervisionDevolucion` datetime NULL,
  `idMotivoDevolucion` int NULL,
  `IBAN` longtext NULL,
  `idFicheroRemesa` int NULL,
  PRIMARY KEY (`idrecibo`)
);
CREATE TABLE `recursossesiones_obsoleto` (
  `idRecursoSesion` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `Fichero` longblob NULL,
  `idSesionClase` int NULL,
  `NombreFichero` longtext NULL,
  PRIMARY KEY (`idRecursoSesion`)
);
CREATE TABLE `seriesfacturas` (
  `idSerieFactura` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `IVA` tinyint(1) NOT NULL,
  `Contador` int NULL,
  `FechaBaja` datetime NULL,
  `Serie` longtext NULL,
  `AnnoActual` int NULL,
  PRIMARY KEY (`idSerieFactura`)
);
CREATE TABLE `sesionesbase_obsoleto` (
  `idSesionBase` int NOT NULL AUTO_INCREMENT,
  `idNivelTrinityRecomendado` int NULL,
  `Descripcion` longtext NULL,
  `DocumentoRevision` longtext NULL,
  `DocumentoContenido` longtext NULL,
  PRIMARY KEY (`idSesionBase`)
);
CREATE TABLE `sesionesbasedetemariosbase_obsoleto` (
  `idsSesionBaseDetemariosBase` int NOT NULL AUTO_INCREMENT,
  `idTemarioBase` int NULL,
  `idSesionBase` int NULL,
  `Orden` int NOT NULL,
  PRIMARY KEY (`idsSesionBaseDetemariosBase`)
);
CREATE TABLE `sesionesclases_obsoleto` (
  `idSesionClase` int NOT NULL AUTO_INCREMENT,
  `idSesionBase` int NULL,
  `idClase` int NULL,
  `FechaRealizacion` datetime NULL,
  `Observaciones` longtext NULL,
  `Orden` int NULL,
  PRIMARY KEY (`idSesionClase`)
);
CREATE TABLE `stocks` (
  `idStocks` int NOT NULL AUTO_INCREMENT,
  `idCentroAcademico` int NULL,
  `idProducto` int NULL,
  `Unidades` int NOT NULL,
  PRIMARY KEY (`idStocks`)
);
CREATE TABLE `temario_obsoleto` (
  `idTemario` int NOT NULL AUTO_INCREMENT,
  `Descripcion` longtext NULL,
  `idFicheroPlantilla` int NULL,
  `idNivel` int NULL,
  `Trimestre` int NULL,
  `Tema` int NULL,
  `Leccion` int NULL,
  `NumeroHorasEstimadas` int NULL,
  `Observaciones` longtext NULL,
  PRIMARY KEY (`idTemario`)
);
CREATE TABLE `temarioclases_obsoleto` (
  `idTemarioClases` int NOT NULL AUTO_INCREMENT,
  `Observaciones` longtext NULL,
  `FechaCreacion` datetime NULL,
  `Fichero` longblob NULL,
  `idClase` int NULL,
  `idUsuario` int NULL,
  `idTemario` int NULL,
  `FechaMaximaFinalizacion` datetime NULL,
  `FechaFinalizacion` datetime NULL,
  `FechaModificacion` longtext NULL,
  PRIMARY KEY (`idTemarioClases`)
);
CREATE TABLE `temariosbase_obsoleto` (
  `idTemarioBase` int NOT NULL AUTO_INCREMENT,
  `FechaCreacion` datetime NULL,
  `Descripcion` longtext NULL,
  `idNivelTrinityRecomendado` int NULL,
  `idLibro` int NULL,
  PRIMARY KEY (`idTemarioBase`)
);
CREATE TABLE `transportes` (
  `idTransporte` int NOT NULL AUTO_INCREMENT,
  `Hora` time NOT NULL,
  `Lunes` tinyint(1) NOT NULL,
  `Martes` tinyint(1) NOT NULL,
  `Miercoles` tinyint(1) NOT NULL,
  `Jueves` tinyint(1) NOT NULL,
  `Viernes` tinyint(1) NOT NULL,
  `FechaBaja` datetime NULL,
  `idTipo` int NOT NULL,
  `idGrupoTransporte` int NULL,
  `FechaInicio` datetime NULL,
  `FechaFin` datetime NULL,
  `idLugar` int NULL,
  PRIMARY KEY (`idTransporte`)
);
CREATE TABLE `unidades` (
  `idUnidad` int NOT NULL AUTO_INCREMENT,
  `idLibro` int NULL,
  `Descripcion` longtext NULL,
  `Orden` int NOT NULL,
  `idNivelTrinity` int NULL,
  PRIMARY KEY (`idUnidad`)
);
CREATE TABLE `usuarios` (
  `idUsuario` int NOT NULL AUTO_INCREMENT,
  `Usuario` longtext NULL,
  `Nombre` longtext NULL,
  `SHA1Passwd` longtext NULL,
  `idGrupobd` int NULL,
  `idGrupo` int NULL,
  `TipoFiltro` int NULL,
  `idCajaPredeterminada` int NULL,
  `idCuentaCorreo` int NULL,
  `PermisoConexionesRemotas` tinyint(1) NULL,
  PRIMARY KEY (`idUsuario`)
);
CREATE TABLE `v_alumnosclasecursoanterior` (
  `idAlumno` int NOT NULL,
  `idclase` int NOT NULL,
  `idNivelTrinityAnterior` int NULL,
  `ClaseAnterior` longtext NULL,
  PRIMARY KEY (`idAlumno`, `idclase`)
);
CREATE TABLE `v_claseanterior` (
  `idAlumno` int NOT NULL,
  `idclase` int NOT NULL,
  `idNivelTrinityAnterior` int NULL,
  `ClaseAnterior` longtext NULL,
  `DescripcionNivelTrinityAnterior` longtext NULL,
  PRIMARY KEY (`idAlumno`, `idclase`)
);
CREATE TABLE `v_clasesextendidas` (
  `DescripcionClase` longtext NULL,
  `NumeroAlumnos` bigint NOT NULL,
  `idClase` int NOT NULL,
  `DescripcionNivelTrinity` longtext NULL,
  `NombreProfesor` longtext NULL,
  `idprofesor` int NULL,
  `TituloLibroTexto` longtext NULL,
  `AnnosConMismoLibro` int NOT NULL,
  `aula` longtext NULL,
  PRIMARY KEY (`NumeroAlumnos`, `idClase`, `AnnosConMismoLibro`)
);
CREATE TABLE `v_faltasasistenciapormatricula` (
  `idMatricula` int NOT NULL,
  `Faltas` bigint NOT NULL,
  PRIMARY KEY (`idMatricula`, `Faltas`)
);
CREATE TABLE `v_faltasasistenciarefuerzoporalumno` (
  `idalumno` int NOT NULL AUTO_INCREMENT,
  `Faltas` decimal(18,2) NULL,
  `NumeroClasesOfrecidas` decimal(18,2) NULL,
  `NumeroClasesOfrecidasPendientes` decimal(18,2) NULL,
  PRIMARY KEY (`idalumno`)
);
CREATE TABLE `v_matriculascursos` (
  `idmatricula` int NOT NULL,
  `Fecha` datetime NULL,
  `idAlumno` int NULL,
  `idCurso` int NULL,
  `idFacturaMatricula` int NULL,
  `ImporteMatriculaEspecial` double NULL,
  `PrecioCursoEspecial` double NULL,
  `FechaBaja` datetime NULL,
  `idCausaBaja` int NULL,
  `idConvocatoriaTrinity` int NULL,
  `ReferenciaTrinity` longtext NULL,
  `PrecioTrinity` double NULL,
  `idNivelTrinity` int NULL,
  `RealizaExamenOral` tinyint(1) NOT NULL,
  `RealizaExamenEscrito` tinyint(1) NOT NULL,
  `idCentroEstudios` int NULL,
  `CursoEscolar` longtext NULL,
  `LetraCursoEscolar` longtext NULL,
  `idNotaListeningAndSpeaking` int NULL,
  `idNotaWritingAndReading` int NULL,
  `Observaciones` longtext NULL,
  `idFacturaTasasTrinity` int NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  `idNotaListening` int NULL,
  `idNotaSpeaking` int NULL,
  `idNotaWriting` int NULL,
  `idNotaReading` int NULL,
  `idLibroEscolar` int NULL,
  `ImporteReciboDomiciliado` double NULL,
  `CalificacionColegioTrimestre1` double NULL,
  `CalificacionColegioTrimestre2` double NULL,
  `CalificacionColegioTrimestre3` double NULL,
  `ProfesionPadre` longtext NULL,
  `ProfesionMadre` longtext NULL,
  `RequiereTransporte` tinyint(1) NOT NULL,
  `RequiereComedor` tinyint(1) NOT NULL,
  `HorarioNoDisponible` longtext NULL,
  `idmatcur` bigint NULL,
  PRIMARY KEY (`idmatricula`, `RealizaExamenOral`, `RealizaExamenEscrito`, `RequiereTransporte`, `RequiereComedor`)
);
CREATE TABLE `v_ultimamatricula` (
  `idmatricula` int NOT NULL,
  `Fecha` datetime NULL,
  `idAlumno` int NULL,
  `idCurso` int NULL,
  `idFacturaMatricula` int NULL,
  `ImporteMatriculaEspecial` double NULL,
  `PrecioCursoEspecial` double NULL,
  `FechaBaja` datetime NULL,
  `idCausaBaja` int NULL,
  `idConvocatoriaTrinity` int NULL,
  `ReferenciaTrinity` longtext NULL,
  `PrecioTrinity` double NULL,
  `idNivelTrinity` int NULL,
  `RealizaExamenOral` tinyint(1) NOT NULL,
  `RealizaExamenEscrito` tinyint(1) NOT NULL,
  `idCentroEstudios` int NULL,
  `CursoEscolar` longtext NULL,
  `LetraCursoEscolar` longtext NULL,
  `idNotaListeningAndSpeaking` int NULL,
  `idNotaWritingAndReading` int NULL,
  `Observaciones` longtext NULL,
  `idFacturaTasasTrinity` int NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  `idNotaListening` int NULL,
  `idNotaSpeaking` int NULL,
  `idNotaWriting` int NULL,
  `idNotaReading` int NULL,
  `idLibroEscolar` int NULL,
  `ImporteReciboDomiciliado` double NULL,
  `CalificacionColegioTrimestre1` double NULL,
  `CalificacionColegioTrimestre2` double NULL,
  `CalificacionColegioTrimestre3` double NULL,
  `ProfesionPadre` longtext NULL,
  `ProfesionMadre` longtext NULL,
  `RequiereTransporte` tinyint(1) NOT NULL,
  `RequiereComedor` tinyint(1) NOT NULL,
  `HorarioNoDisponible` longtext NULL,
  `idmatcur` bigint NULL,
  PRIMARY KEY (`idmatricula`, `RealizaExamenOral`, `RealizaExamenEscrito`, `RequiereTransporte`, `RequiereComedor`)
);
CREATE TABLE `vf_alumnosextendidos` (
  `idAlumno` int NOT NULL,
  `FechaAlta` datetime NULL,
  `FechaBaja` datetime NULL,
  `FechaNacimiento` datetime NULL,
  `ObservacionesBaja` longtext NULL,
  `DocumentoIdentidad` longtext NULL,
  `Apellidos` longtext NULL,
  `Nombre` longtext NULL,
  `Sexo` longtext NULL,
  `Direccion` longtext NULL,
  `CodigoMunicipio` longtext NULL,
  `CodigoPostal` longtext NULL,
  `Tlf1` longtext NULL,
  `Tlf2` longtext NULL,
  `Tlf3` longtext NULL,
  `email1` longtext NULL,
  `email2` longtext NULL,
  `EmailAlumno` longtext NULL,
  `IBAN` longtext NULL,
  `TitularCuentaBancaria` longtext NULL,
  `FechaCreacion` datetime NULL,
  `FechaModificacion` datetime NULL,
  `idCausaBaja` int NULL,
  `NombrePadre` longtext NULL,
  `NombreMadre` longtext NULL,
  `idCentroAcademico` int NULL,
  `idUsuarioCreador` int NULL,
  `idUsuarioModificador` int NULL,
  `DocumentoIdentidadFacturacion` longtext NULL,
  `RazonSocialFacturacion` longtext NULL,
  `DireccionFacturacion` longtext NULL,
  `CodigoMunicipioFacturacion` longtext NULL,
  `CodigoPostalFacturacion` longtext NULL,
  `idCentroEstudiosActual` int NULL,
  `CursoActual` longtext NULL,
  `LetraCursoActual` longtext NULL,
  `idFormaPago` int NULL,
  `idTipoIRPF` int NULL,
  `FechaMandato` datetime NULL,
  `idFicheroFoto` int NULL,
  `idSerieFacturaEspecifica` int NULL,
  `idNivelTrinityAnt` int NULL,
  `Codigo` longtext NULL,
  `Pasaporte` longtext NULL,
  `FechaCaducidadPasaporte` datetime NULL,
  `FechaPrimeraMatricula` datetime NULL,
  `OmitirMensajesMoviles` tinyint(1) NOT NULL,
  `ObservacionesMedicas` longtext NULL,
  `Codigo2` longtext NULL,
  `NombreCompleto` longtext NULL,
  `CentroEscolar` longtext NULL,
  `idMatricula` int NULL,
  `FechaMatricula` datetime NULL,
  `FechaBajaMatricula` datetime NULL,
  `CursoEscolar` longtext NULL,
  `LetraCursoEscolar` longtext NULL,
  `ProfesionPadre` longtext NULL,
  `ProfesionMadre` longtext NULL,
  `CalificacionColegioTrimestre1` double NULL,
  `CalificacionColegioTrimestre2` double NULL,
  `CalificacionColegioTrimestre3` double NULL,
  `RequiereTransporte` tinyint(1) NULL,
  `RequiereComedor` tinyint(1) NULL,
  `HorarioNoDisponible` longtext NULL,
  `NumeroAlumnosClaseActual` bigint NULL,
  `DescripcionNivelTrinity` longtext NULL,
  `idClaseActual` int NULL,
  `NombreProfesor` longtext NULL,
  `idProfesor` int NULL,
  `DescripcionClase` longtext NULL,
  `TituloLibroTexto` longtext NULL,
  `AnnosConMismoLibro` int NULL,
  `CursoAcademia` longtext NULL,
  `Aula` longtext NULL,
  `Faltas` bigint NULL,
  `FaltasRefuerzo` decimal(18,2) NULL,
  `NumeroClasesOfrecidas` decimal(18,2) NULL,
  `NumeroClasesOfrecidasPendientes` decimal(18,2) NULL,
  `idCurso` int NULL,
  `FechaInicioCurso` datetime NULL,
  `FechaFinCurso` datetime NULL,
  `CursoAcademico` longtext NULL,
  `LibroEscolar` longtext NULL,
  `CentroAcademico` longtext NULL,
  `idClaseAnterior` int NULL,
  `ClaseAnterior` longtext NULL,
  `DescripcionNivelTrinityAnterior` longtext NULL,
  `idAlumnoClase` int NULL,
  PRIMARY KEY (`idAlumno`, `OmitirMensajesMoviles`)
);

ALTER TABLE `alumnoslistaespera` ADD CONSTRAINT `alumnoslistaespera_causabaja` FOREIGN KEY (`idCausaBaja`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `alumnoslistaespera` ADD CONSTRAINT `alumnoslistaespera_centroacademico` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `alumnoslistaespera` ADD CONSTRAINT `alumnoslistaespera_centrosescolares` FOREIGN KEY (`idCentroEscolar`) REFERENCES `centrosescolares` (`idCentrosEscolar`);
ALTER TABLE `alumnoslistaespera` ADD CONSTRAINT `alumnoslistaespera_municipios` FOREIGN KEY (`CodigoMunicipio`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `alumnoslistaespera` ADD CONSTRAINT `alumnoslistaespera_nivelestrinity` FOREIGN KEY (`idNivelTrinity`) REFERENCES `nivelestrinity` (`idNivel`);
ALTER TABLE `alumnoslistaespera` ADD CONSTRAINT `alumnoslistaespera_usuarioscreadores` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `alumnoslistaespera` ADD CONSTRAINT `alumnoslistaespera_usuariosmodificadores` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `documentoslistaespera` ADD CONSTRAINT `documentoslistaespera_alumnoslistaespera` FOREIGN KEY (`idAlumnoListaEspera`) REFERENCES `alumnoslistaespera` (`idAlumnoListaEspera`);
ALTER TABLE `asistenciassinmatricula` ADD CONSTRAINT `asistenciasinmatricula_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `agendagruposalumnos` ADD CONSTRAINT `agendagruposalumnos_gruposalumnos` FOREIGN KEY (`idGrupoAlumno`) REFERENCES `gruposalumnos` (`idGrupo`);
ALTER TABLE `alumnosdegrupos` ADD CONSTRAINT `alumnosdegrupos_gruposalumnos` FOREIGN KEY (`idGrupo`) REFERENCES `gruposalumnos` (`idGrupo`);
ALTER TABLE `documentacioninternaviajes` ADD CONSTRAINT `documentacioninternaviajes_gruposalumnos` FOREIGN KEY (`idGrupo`) REFERENCES `gruposalumnos` (`idGrupo`);
ALTER TABLE `documentosgruposalumnos` ADD CONSTRAINT `documentosgruposalumnos_gruposalumnos` FOREIGN KEY (`idGrupo`) REFERENCES `gruposalumnos` (`idGrupo`);
ALTER TABLE `documentosporalumno` ADD CONSTRAINT `documentosporalumno_gruposalumnos` FOREIGN KEY (`idGrupo`) REFERENCES `gruposalumnos` (`idGrupo`);
ALTER TABLE `informaciongeneralviajes` ADD CONSTRAINT `informaciongeneralviajes_gruposalumnos` FOREIGN KEY (`idGrupo`) REFERENCES `gruposalumnos` (`idGrupo`);
ALTER TABLE `lugaresdeinteresgrupos` ADD CONSTRAINT `lugaresdeinteres_gruposalumnos` FOREIGN KEY (`idGrupoAlumnos`) REFERENCES `gruposalumnos` (`idGrupo`);
ALTER TABLE `mensajesagrupos` ADD CONSTRAINT `mensajesagrupos_gruposalumnos` FOREIGN KEY (`idGrupo`) REFERENCES `gruposalumnos` (`idGrupo`);
ALTER TABLE `programaciondiaria_ce` ADD CONSTRAINT `programaciondiaria_ce_gruposalumnos` FOREIGN KEY (`idGrupo`) REFERENCES `gruposalumnos` (`idGrupo`);
ALTER TABLE `programacionpedagogica_ce` ADD CONSTRAINT `programacionpedagogica_ce_gruposalumnos` FOREIGN KEY (`idGrupo`) REFERENCES `gruposalumnos` (`idGrupo`);
ALTER TABLE `enumeraciones` ADD CONSTRAINT `enumeraciones_gruposenumerciones` FOREIGN KEY (`idGrupoEnumeracion`) REFERENCES `gruposenumeraciones` (`idGrupoEnumeracion`);
ALTER TABLE `movimientoscaja` ADD CONSTRAINT `fk_movimientoscaja_cajas` FOREIGN KEY (`idCaja`) REFERENCES `cajas` (`idCaja`);
ALTER TABLE `movimientoscaja` ADD CONSTRAINT `fk_movimientoscaja_centrosacademicos` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `movimientoscaja` ADD CONSTRAINT `fk_movimientoscaja_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `movimientoscaja` ADD CONSTRAINT `movimientoscaja_movimientoscajacierre` FOREIGN KEY (`idMovimientoCierre`) REFERENCES `movimientoscaja` (`idMovimiento`);
ALTER TABLE `recibos` ADD CONSTRAINT `recibos_movimientoscaja` FOREIGN KEY (`idMovimientoCierre`) REFERENCES `movimientoscaja` (`idMovimiento`);
ALTER TABLE `recibos` ADD CONSTRAINT `recibos_movimientoscajadevlucion` FOREIGN KEY (`idMovimientoCierreDevolucion`) REFERENCES `movimientoscaja` (`idMovimiento`);
ALTER TABLE `alumnosdegrupos` ADD CONSTRAINT `alumnosdegrupos_nivelestrinity` FOREIGN KEY (`idNivelTrinity`) REFERENCES `nivelestrinity` (`idNivel`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_niveltrinity` FOREIGN KEY (`idNivelTrinity`) REFERENCES `nivelestrinity` (`idNivel`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_nivelestrinity` FOREIGN KEY (`idNivelTrinity`) REFERENCES `nivelestrinity` (`idNivel`);
ALTER TABLE `temario_obsoleto` ADD CONSTRAINT `programacionnivel_nivel` FOREIGN KEY (`idNivel`) REFERENCES `nivelestrinity` (`idNivel`);
ALTER TABLE `sesionesbase_obsoleto` ADD CONSTRAINT `sesionesbase_niveltrinity` FOREIGN KEY (`idNivelTrinityRecomendado`) REFERENCES `nivelestrinity` (`idNivel`);
ALTER TABLE `temariosbase_obsoleto` ADD CONSTRAINT `temariosbase_nivelestrinity` FOREIGN KEY (`idNivelTrinityRecomendado`) REFERENCES `nivelestrinity` (`idNivel`);
ALTER TABLE `unidades` ADD CONSTRAINT `unidades_nivelestrinity` FOREIGN KEY (`idNivelTrinity`) REFERENCES `nivelestrinity` (`idNivel`);
ALTER TABLE `objetivosbase_obsoleto` ADD CONSTRAINT `objetivosbase_sesionesbase` FOREIGN KEY (`idSesionBase`) REFERENCES `sesionesbase_obsoleto` (`idSesionBase`);
ALTER TABLE `objetivossesiones_obsoleto` ADD CONSTRAINT `objetivosclases_objetivosbase` FOREIGN KEY (`idObjetivoBase`) REFERENCES `objetivosbase_obsoleto` (`idObjetivoBase`);
ALTER TABLE `objetivosporalumno_obsoleto` ADD CONSTRAINT `objetivosporalumno_objetivobase` FOREIGN KEY (`idObjetivoBase`) REFERENCES `objetivosbase_obsoleto` (`idObjetivoBase`);
ALTER TABLE `objetivosclasesrefuerzo_obsoleto` ADD CONSTRAINT `objetivosclasesrefuerzo_clasesrefuerzo` FOREIGN KEY (`idClaseRefuerzo`) REFERENCES `clasesrefuerzo` (`idClaseRefuerzo`);
ALTER TABLE `objetivosclasesrefuerzo_obsoleto` ADD CONSTRAINT `objetivosclasesrefuerzo_nota` FOREIGN KEY (`idNota`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `objetivossesiones_obsoleto` ADD CONSTRAINT `objetivosclases_nota` FOREIGN KEY (`idNota`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `objetivossesiones_obsoleto` ADD CONSTRAINT `objetivosclases_sesionesclases` FOREIGN KEY (`idSesionClase`) REFERENCES `sesionesclases_obsoleto` (`idSesionClase`);
ALTER TABLE `calificacionesobjetivosporalumno` ADD CONSTRAINT `calificacionesobjetivosporalumno_objetivos` FOREIGN KEY (`idObjetivo`) REFERENCES `objetivosunidades` (`idObjetivoUnidad`);
ALTER TABLE `objetivosdiarios` ADD CONSTRAINT `objetivosdiarios_objetivosunidades` FOREIGN KEY (`idObjetivoUnidad`) REFERENCES `objetivosunidades` (`idObjetivoUnidad`);
ALTER TABLE `objetivosporalumnoclaserefuerzo` ADD CONSTRAINT `objetivosporalumnoclaserefuerzo_objetivosunidades` FOREIGN KEY (`idObjetivoUnidad`) REFERENCES `objetivosunidades` (`idObjetivoUnidad`);
ALTER TABLE `objetivosunidades` ADD CONSTRAINT `objetivosunidades_unidades` FOREIGN KEY (`idUnidad`) REFERENCES `unidades` (`idUnidad`);
ALTER TABLE `observacionesevaluacionespersonalizadas` ADD CONSTRAINT `observacionesevaluacionespersonalizadas_alumnosclases` FOREIGN KEY (`idAlumnoClase`) REFERENCES `alumnosclases` (`idalumnoclase`);
ALTER TABLE `observacionesevaluacionespersonalizadas` ADD CONSTRAINT `observaciones_evaluacionespersonalizadas` FOREIGN KEY (`idEvaluacion`) REFERENCES `evaluacionespersonalizadas` (`idEvaluacion`);
ALTER TABLE `parametrosplantillas` ADD CONSTRAINT `parametros_tipo` FOREIGN KEY (`idTipoParametro`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `parametrosplantillas` ADD CONSTRAINT `parametros_plantillas` FOREIGN KEY (`idPlantilla`) REFERENCES `plantillas` (`idPlantilla`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_tiposcursos` FOREIGN KEY (`idCurso`) REFERENCES `cursos` (`idCurso`);
ALTER TABLE `cursos` ADD CONSTRAINT `cursos_formacobro` FOREIGN KEY (`idFormaCobro`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `cursos` ADD CONSTRAINT `cursos_nivel` FOREIGN KEY (`idNivel`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_cursos` FOREIGN KEY (`idCurso`) REFERENCES `cursos` (`idCurso`);
ALTER TABLE `detallesfacturas` ADD CONSTRAINT `detallesfacturas_albaranestrabajo` FOREIGN KEY (`idAlbaranTrabajo`) REFERENCES `albaranestrabajo` (`idAlbaran`);
ALTER TABLE `detallesfacturas` ADD CONSTRAINT `detallesfacturas_facturas` FOREIGN KEY (`idFactura`) REFERENCES `facturas` (`idFactura`);
ALTER TABLE `detallesfacturas` ADD CONSTRAINT `detallesfacturas_productos` FOREIGN KEY (`idProducto`) REFERENCES `productos` (`idProducto`);
ALTER TABLE `faltasasistenciaprofesores` ADD CONSTRAINT `faltasasistenciaprofesores_00_profesor` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `faltasasistenciaprofesores` ADD CONSTRAINT `faltasasistenciaprofesores_01_profesorsustituto` FOREIGN KEY (`idProfesorSustituto`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `faltasasistencias` ADD CONSTRAINT `faltasasistencia_alumnosclases` FOREIGN KEY (`idAlumnoClase`) REFERENCES `alumnosclases` (`idalumnoclase`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_causabaja` FOREIGN KEY (`idCausaBaja`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_centroacademico` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_centrosescolares` FOREIGN KEY (`idCentroEstudiosActual`) REFERENCES `centrosescolares` (`idCentrosEscolar`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_ficheros` FOREIGN KEY (`idFicheroFoto`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_formapago` FOREIGN KEY (`idFormaPago`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_municipios` FOREIGN KEY (`CodigoMunicipio`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_municipiosfacturacion` FOREIGN KEY (`CodigoMunicipioFacturacion`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_seriesfacturas` FOREIGN KEY (`idSerieFacturaEspecifica`) REFERENCES `seriesfacturas` (`idSerieFactura`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_tipoIRPF` FOREIGN KEY (`idTipoIRPF`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_usuarioscreadores` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `alumnos` ADD CONSTRAINT `alumnos_usuariosmodificadores` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `alumnosdegrupos` ADD CONSTRAINT `alumnosdegrupos_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `alumnosgruporefuerzo` ADD CONSTRAINT `alumnosgruporefuerzo_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `alumnosrefuerzos` ADD CONSTRAINT `alumnosrefuerzos_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `alumnospreparacionesexamenes` ADD CONSTRAINT `APE_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `calificacionesobjetivosporalumno` ADD CONSTRAINT `calificacionesobjetivosporalumno_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `correos` ADD CONSTRAINT `correos_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `expedientes` ADD CONSTRAINT `expedientes_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `facturas` ADD CONSTRAINT `facturas_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `informesacademicos` ADD CONSTRAINT `informesacademicos_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `mensajes` ADD CONSTRAINT `mensajes_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `objetivosporalumno_obsoleto` ADD CONSTRAINT `objetivosporalumno_alumnos` FOREIGN KEY (`idAlumno`) REFERENCES `alumnos` (`idAlumno`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_E_jueves` FOREIGN KEY (`idTransporteEntregaJueves`) REFERENCES `transportes` (`idTransporte`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_E_lunes` FOREIGN KEY (`idTransporteEntregaLunes`) REFERENCES `transportes` (`idTransporte`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_E_martes` FOREIGN KEY (`idTransporteEntregaMartes`) REFERENCES `transportes` (`idTransporte`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_E_miercoles` FOREIGN KEY (`idTransporteEntregaMiercoles`) REFERENCES `transportes` (`idTransporte`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_E_viernes` FOREIGN KEY (`idTransporteEntregaViernes`) REFERENCES `transportes` (`idTransporte`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_matriculas` FOREIGN KEY (`idMatricula`) REFERENCES `matriculas` (`idmatricula`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_R_jueves` FOREIGN KEY (`idTransporteRecogidaJueves`) REFERENCES `transportes` (`idTransporte`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_R_lunes` FOREIGN KEY (`idTransporteRecogidaLunes`) REFERENCES `transportes` (`idTransporte`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_R_martes` FOREIGN KEY (`idTransporteRecogidaMartes`) REFERENCES `transportes` (`idTransporte`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_R_miercoles` FOREIGN KEY (`idTransporteRecogidaMiercoles`) REFERENCES `transportes` (`idTransporte`);
ALTER TABLE `alumnosclases` ADD CONSTRAINT `alumnosclases_R_viernes` FOREIGN KEY (`idTransporteRecogidaViernes`) REFERENCES `transportes` (`idTransporte`);
ALTER TABLE `calificaciones` ADD CONSTRAINT `calificaciones_alumnosclases` FOREIGN KEY (`idAlumnosClases`) REFERENCES `alumnosclases` (`idalumnoclase`);
ALTER TABLE `calificacionesporalumnoyconcepto` ADD CONSTRAINT `calificacionesporalumnoyconcepto_alumnosclases` FOREIGN KEY (`idAlumnoClase`) REFERENCES `alumnosclases` (`idalumnoclase`);
ALTER TABLE `precalificaciones` ADD CONSTRAINT `precalificaciones_alumnosclases` FOREIGN KEY (`idAlumnosClases`) REFERENCES `alumnosclases` (`idalumnoclase`);
ALTER TABLE `alumnosdegrupos` ADD CONSTRAINT `alumnosdegrupos_facturas` FOREIGN KEY (`idFactura`) REFERENCES `facturas` (`idFactura`);
ALTER TABLE `alumnosdegrupos` ADD CONSTRAINT `alumnosdegrupos_familias` FOREIGN KEY (`idFamilia`) REFERENCES `familias` (`idFamilia`);
ALTER TABLE `documentosporalumno` ADD CONSTRAINT `documentosporalumno_alumnosdegrupos` FOREIGN KEY (`idAlumnoDeGrupo`) REFERENCES `alumnosdegrupos` (`idAlumnoGrupo`);
ALTER TABLE `alumnosgruporefuerzo` ADD CONSTRAINT `alumnosgruporefuerzo_enumeraciones_01_CausaBaja` FOREIGN KEY (`idCausaBaja`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `alumnosgruporefuerzo` ADD CONSTRAINT `alumnosgruporefuerzo_gruporefuerzo` FOREIGN KEY (`idGrupo`) REFERENCES `gruporefuerzo` (`idGrupo`);
ALTER TABLE `alumnospreparacionesexamenes` ADD CONSTRAINT `APE_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `alumnospreparacionesexamenes` ADD CONSTRAINT `ape_matriculas` FOREIGN KEY (`idMatricula`) REFERENCES `matriculas` (`idmatricula`);
ALTER TABLE `alumnospreparacionesexamenes` ADD CONSTRAINT `APE_preparacionesexamenes` FOREIGN KEY (`idPreparacionExamen`) REFERENCES `preparacionesexamenes` (`idPreparacionExamen`);
ALTER TABLE `alumnosrefuerzos` ADD CONSTRAINT `alumnosrefuerzos_claserefuerzo` FOREIGN KEY (`idClaseRefuerzo`) REFERENCES `clasesrefuerzo` (`idClaseRefuerzo`);
ALTER TABLE `alumnosrefuerzos` ADD CONSTRAINT `alumnosrefuerzos_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `alumnosrefuerzos` ADD CONSTRAINT `alumnosrefuerzos_enumeraciones_01_CausaBaja` FOREIGN KEY (`idCausaBaja`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `alumnosrefuerzos` ADD CONSTRAINT `alumnosrefuerzos_matriculas` FOREIGN KEY (`idMatricula`) REFERENCES `matriculas` (`idmatricula`);
ALTER TABLE `objetivosporalumno_obsoleto` ADD CONSTRAINT `objetivosporalumno_alumnosrefuerzos` FOREIGN KEY (`idAlumnoRefuerzo`) REFERENCES `alumnosrefuerzos` (`idalumnosrefuerzos`);
ALTER TABLE `objetivosporalumnoclaserefuerzo` ADD CONSTRAINT `objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo` FOREIGN KEY (`idAlumnoClaseRefuerzo`) REFERENCES `alumnosrefuerzos` (`idalumnosrefuerzos`);
ALTER TABLE `cajas` ADD CONSTRAINT `cajas_centrosacademicos` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `cajas` ADD CONSTRAINT `cajas_permisos` FOREIGN KEY (`idPermiso`) REFERENCES `permisos` (`idPermiso`);
ALTER TABLE `cajas` ADD CONSTRAINT `cajas_seriefacturas` FOREIGN KEY (`idSerieFactura`) REFERENCES `seriesfacturas` (`idSerieFactura`);
ALTER TABLE `cajas` ADD CONSTRAINT `cajas_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `recibos` ADD CONSTRAINT `recibos_caja` FOREIGN KEY (`idCaja`) REFERENCES `cajas` (`idCaja`);
ALTER TABLE `usuarios` ADD CONSTRAINT `Usuarios_CajaPredeterminada` FOREIGN KEY (`idCajaPredeterminada`) REFERENCES `cajas` (`idCaja`);
ALTER TABLE `calificaciones` ADD CONSTRAINT `calificaciones_evaluaciones` FOREIGN KEY (`idEvaluacion`) REFERENCES `evaluaciones` (`idEvaluacion`);
ALTER TABLE `albaranestrabajo` ADD CONSTRAINT `albaranestrabajo_clientes` FOREIGN KEY (`idCliente`) REFERENCES `clientes` (`idCliente`);
ALTER TABLE `albaranestrabajo` ADD CONSTRAINT `albaranestrabajo_creador` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `albaranestrabajo` ADD CONSTRAINT `albaranestrabajo_modificador` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `albaranestrabajo` ADD CONSTRAINT `albaranestrabajo_profesores` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `actividadesclasesrefuerzo_obsoleto` ADD CONSTRAINT `actividadesclasesrefuerzo_clasesrefuerzo` FOREIGN KEY (`idClaseRefuerzo`) REFERENCES `clasesrefuerzo` (`idClaseRefuerzo`);
ALTER TABLE `actividadesclasesrefuerzo_obsoleto` ADD CONSTRAINT `actividadesclasesrefuerzo_tipoagrupamiento` FOREIGN KEY (`idTipoAgrupamiento`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `actividadessesiones_obsoleto` ADD CONSTRAINT `actividadessesiones_sesionesclases` FOREIGN KEY (`idSesionClase`) REFERENCES `sesionesclases_obsoleto` (`idSesionClase`);
ALTER TABLE `actividadessesiones_obsoleto` ADD CONSTRAINT `actividadessesiones_tipoagrupamiento` FOREIGN KEY (`idTipoAgrupamiento`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `sesionesclases_obsoleto` ADD CONSTRAINT `sesionesclases_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `recursossesiones_obsoleto` ADD CONSTRAINT `recursossesiones_sesionesclases` FOREIGN KEY (`idSesionClase`) REFERENCES `sesionesclases_obsoleto` (`idSesionClase`);
ALTER TABLE `sesionesclases_obsoleto` ADD CONSTRAINT `sesionesclases_sesionesbase` FOREIGN KEY (`idSesionBase`) REFERENCES `sesionesbase_obsoleto` (`idSesionBase`);
ALTER TABLE `stocks` ADD CONSTRAINT `stocks_centrosacademicos` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `stocks` ADD CONSTRAINT `stocks_productos` FOREIGN KEY (`idProducto`) REFERENCES `productos` (`idProducto`);
ALTER TABLE `temario_obsoleto` ADD CONSTRAINT `programacionnivel_ficheros` FOREIGN KEY (`idFicheroPlantilla`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `temarioclases_obsoleto` ADD CONSTRAINT `temarioclases_temario` FOREIGN KEY (`idTemario`) REFERENCES `temario_obsoleto` (`idTemario`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_01_librostexto` FOREIGN KEY (`idLibroTexto`) REFERENCES `libros` (`idLibro`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_02_libroslectura1` FOREIGN KEY (`idLibroLectura1`) REFERENCES `libros` (`idLibro`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_03_libroslectura2` FOREIGN KEY (`idLibroLectura2`) REFERENCES `libros` (`idLibro`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_04_libroslectura3` FOREIGN KEY (`idLibroLectura3`) REFERENCES `libros` (`idLibro`);
ALTER TABLE `clasesrefuerzo` ADD CONSTRAINT `clasesrefuerzos_libros` FOREIGN KEY (`idLibro`) REFERENCES `libros` (`idLibro`);
ALTER TABLE `libros` ADD CONSTRAINT `libros_tipos` FOREIGN KEY (`idTipoLibro`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `lecciones_obsoleto` ADD CONSTRAINT `lecciones_libros` FOREIGN KEY (`idLibro`) REFERENCES `libros` (`idLibro`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_libros` FOREIGN KEY (`idLibroEscolar`) REFERENCES `libros` (`idLibro`);
ALTER TABLE `productos` ADD CONSTRAINT `productos_libros` FOREIGN KEY (`idLibro`) REFERENCES `libros` (`idLibro`);
ALTER TABLE `temariosbase_obsoleto` ADD CONSTRAINT `temariosbase_libros` FOREIGN KEY (`idLibro`) REFERENCES `libros` (`idLibro`);
ALTER TABLE `unidades` ADD CONSTRAINT `unidades_libros` FOREIGN KEY (`idLibro`) REFERENCES `libros` (`idLibro`);
ALTER TABLE `materialentregado` ADD CONSTRAINT `materialentregado_profesor` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `expedientesclases` ADD CONSTRAINT `expedientes_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `expedientesconvocatorias` ADD CONSTRAINT `expedientes_convocatoriastrinity` FOREIGN KEY (`idConvocatoria`) REFERENCES `convocatoriastrinity` (`idConvocatoria`);
ALTER TABLE `expedientesfamilias` ADD CONSTRAINT `expedientes_familias` FOREIGN KEY (`idFamilia`) REFERENCES `familias` (`idFamilia`);
ALTER TABLE `expedientesprofesores` ADD CONSTRAINT `expedientes_profesores` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `historialrecibos` ADD CONSTRAINT `historialrecibos_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `historialrecibos` ADD CONSTRAINT `historialrecibos_recibos` FOREIGN KEY (`idRecibo`) REFERENCES `recibos` (`idrecibo`);
ALTER TABLE `informesacademicos` ADD CONSTRAINT `informesacademicos_plantillas` FOREIGN KEY (`idPlantilla`) REFERENCES `plantillas` (`idPlantilla`);
ALTER TABLE `informesacademicos` ADD CONSTRAINT `informesacademicos_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `calificacionesobjetivosporalumno` ADD CONSTRAINT `calificacionesobjetivosporalumno_calificacionesporunidad` FOREIGN KEY (`idCalificacionPorUnidad`) REFERENCES `calificacionesporunidad` (`idCalificacion`);
ALTER TABLE `calificacionesporalumnoyconcepto` ADD CONSTRAINT `calificacionesporalumnoyconcepto_conceptosaevaluar` FOREIGN KEY (`idConceptoAEvaluar`) REFERENCES `conceptosaevaluar` (`idConceptoAEvaluar`);
ALTER TABLE `calificacionesporalumnoyconcepto` ADD CONSTRAINT `calificacionesporalumnoyconcepto_evaluacion` FOREIGN KEY (`idEvaluacion`) REFERENCES `evaluacionespersonalizadas` (`idEvaluacion`);
ALTER TABLE `calificacionesporunidad` ADD CONSTRAINT `calificacionesporunidad_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `calificacionesporunidad` ADD CONSTRAINT `calificacionesporunidad_profesor` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `calificacionesporunidad` ADD CONSTRAINT `calificacionesporunidad_unidades` FOREIGN KEY (`idUnidad`) REFERENCES `unidades` (`idUnidad`);
ALTER TABLE `aulas` ADD CONSTRAINT `aulas_centroacademico` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `centrosacademicos` ADD CONSTRAINT `centrosacademicos_centrosacademicos` FOREIGN KEY (`idCentroAcademicoCentral`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `centrosacademicosautorizados` ADD CONSTRAINT `centrosacademicosautorizados1` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_centroacademico` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `clasesrefuerzo` ADD CONSTRAINT `ClasesRefuerzos_centroacademico` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `clientes` ADD CONSTRAINT `clientes_centroacademico` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `convocatoriastrinity` ADD CONSTRAINT `convocatoriastrinity_centrosacademicos` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `facturas` ADD CONSTRAINT `facturas_centrosacademicos` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `centrosescolares` ADD CONSTRAINT `fk_centrosescolares_centrosacademico` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `movimientosproductos` ADD CONSTRAINT `movimientosproductos_centrosacademicos` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `preparacionesexamenes` ADD CONSTRAINT `PreparacionesExamenes_centroacademico` FOREIGN KEY (`idCentroAcademico`) REFERENCES `centrosacademicos` (`idCentroAcademico`);
ALTER TABLE `centrosacademicosautorizados` ADD CONSTRAINT `centrosacademicosautorizados_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_centrosestudios` FOREIGN KEY (`idCentroEstudios`) REFERENCES `centrosescolares` (`idCentrosEscolar`);
ALTER TABLE `preparacionesexamenes` ADD CONSTRAINT `PreparacionesExamenes_centrosescolares` FOREIGN KEY (`idCentroEstudios`) REFERENCES `centrosescolares` (`idCentrosEscolar`);
ALTER TABLE `agenda` ADD CONSTRAINT `agenda_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_aulas` FOREIGN KEY (`idAula`) REFERENCES `aulas` (`idAula`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_clasesanterior` FOREIGN KEY (`idClaseCursoAnterior`) REFERENCES `clases` (`idClase`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_clasesinicial` FOREIGN KEY (`idClaseInicialCopiada`) REFERENCES `clases` (`idClase`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_profesores` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_seriesfacturas` FOREIGN KEY (`idSerieFactura`) REFERENCES `seriesfacturas` (`idSerieFactura`);
ALTER TABLE `clases` ADD CONSTRAINT `clases_temariosbase` FOREIGN KEY (`idTemarioBase`) REFERENCES `temariosbase_obsoleto` (`idTemarioBase`);
ALTER TABLE `evaluaciones` ADD CONSTRAINT `evaluaciones_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `evaluacionespersonalizadas` ADD CONSTRAINT `evaluacionespersonalizadas_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `preevaluaciones` ADD CONSTRAINT `preevaluaciones_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `profesoresclases` ADD CONSTRAINT `profesoresclases_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `programacion` ADD CONSTRAINT `programacion_clase` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `temarioclases_obsoleto` ADD CONSTRAINT `temarioclases_clases` FOREIGN KEY (`idClase`) REFERENCES `clases` (`idClase`);
ALTER TABLE `clasesrefuerzo` ADD CONSTRAINT `ClasesRefuerzos_tipo` FOREIGN KEY (`idTipoRefuerzo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `clientes` ADD CONSTRAINT `clientes_municipios` FOREIGN KEY (`CodigoMunicipio`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `clientes` ADD CONSTRAINT `clientes_seriesfactura` FOREIGN KEY (`idSerieFactura`) REFERENCES `seriesfacturas` (`idSerieFactura`);
ALTER TABLE `clientes` ADD CONSTRAINT `clientes_usuarioscreadores` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `clientes` ADD CONSTRAINT `clientes_usuariosmodificadores` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `facturas` ADD CONSTRAINT `facturas_clientes` FOREIGN KEY (`idCliente`) REFERENCES `clientes` (`idCliente`);
ALTER TABLE `codigospostales` ADD CONSTRAINT `CodigoMunicipio` FOREIGN KEY (`CodigoMunicipio`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `comarcas` ADD CONSTRAINT `comarca_provincia` FOREIGN KEY (`CodigoProvincia`) REFERENCES `provincias` (`CodigoProvincia`);
ALTER TABLE `conceptosaevaluar` ADD CONSTRAINT `conceptosaevaluar_evaluacionespersonalizadas` FOREIGN KEY (`idEvaluacion`) REFERENCES `evaluacionespersonalizadas` (`idEvaluacion`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_convocatoriastrinity` FOREIGN KEY (`idConvocatoriaTrinity`) REFERENCES `convocatoriastrinity` (`idConvocatoria`);
ALTER TABLE `correos` ADD CONSTRAINT `correos_cuentas` FOREIGN KEY (`idcuenta`) REFERENCES `cuentascorreo` (`idCuenta`);
ALTER TABLE `correos` ADD CONSTRAINT `correos_ficheros` FOREIGN KEY (`idFicheroAdjunto`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `avisos` ADD CONSTRAINT `avisos_cuentas` FOREIGN KEY (`idCuenta`) REFERENCES `cuentascorreo` (`idCuenta`);
ALTER TABLE `profesores` ADD CONSTRAINT `profesores_cuentascorreo` FOREIGN KEY (`idCuentaCorreo`) REFERENCES `cuentascorreo` (`idCuenta`);
ALTER TABLE `usuarios` ADD CONSTRAINT `usuarios_cuentascorreo` FOREIGN KEY (`idCuentaCorreo`) REFERENCES `cuentascorreo` (`idCuenta`);
ALTER TABLE `documentospreparacionesexamenes` ADD CONSTRAINT `DPE_preparacionesexamenes` FOREIGN KEY (`idPreparacionExamen`) REFERENCES `preparacionesexamenes` (`idPreparacionExamen`);
ALTER TABLE `documentosrefuerzo_obsoleto` ADD CONSTRAINT `documentosrefuerzo_clasesrefuerzo` FOREIGN KEY (`idClaseRefuerzo`) REFERENCES `clasesrefuerzo` (`idClaseRefuerzo`);
ALTER TABLE `evaluaciones` ADD CONSTRAINT `evaluaciones_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `ficheros` ADD CONSTRAINT `ficheros_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `gruporefuerzo` ADD CONSTRAINT `gruporefuerzo_enumeraciones_01_Tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `grupostransportes` ADD CONSTRAINT `grupostransportes_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_01_resultadolistening` FOREIGN KEY (`idNotaListening`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_02_resultadooral` FOREIGN KEY (`idNotaListeningAndSpeaking`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_03_resultadopeaking` FOREIGN KEY (`idNotaSpeaking`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_04_resultadoreading` FOREIGN KEY (`idNotaReading`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_05_resultadowriting` FOREIGN KEY (`idNotaWriting`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_06_parada` FOREIGN KEY (`idLugar`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_resultadoescrito` FOREIGN KEY (`idNotaWritingAndReading`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `mensajesagrupos` ADD CONSTRAINT `mensajesagrupos_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `objetivosporalumno_obsoleto` ADD CONSTRAINT `objetivosporalumno_nota` FOREIGN KEY (`idNota`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `objetivosporalumnoclaserefuerzo` ADD CONSTRAINT `objetivosporalumnoclaserefuerzo_notas` FOREIGN KEY (`idNota`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `permisos` ADD CONSTRAINT `permisos_tipos` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `plantillas` ADD CONSTRAINT `plantillas_grupo` FOREIGN KEY (`idGrupo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `plantillas` ADD CONSTRAINT `plantillas_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `preevaluaciones` ADD CONSTRAINT `preevaluaciones_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `productos` ADD CONSTRAINT `productos_familia` FOREIGN KEY (`idFamilia`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `productos` ADD CONSTRAINT `productos_tipoiva` FOREIGN KEY (`idTipoIva`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `profesores` ADD CONSTRAINT `profesores_causasbaja` FOREIGN KEY (`idCausaBaja`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `programacionpedagogica_ce` ADD CONSTRAINT `programacionpedagogica_ce_enumeraciones` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `recibos` ADD CONSTRAINT `recibos_motivodevolucion` FOREIGN KEY (`idMotivoDevolucion`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `transportes` ADD CONSTRAINT `transportes_01_tipo` FOREIGN KEY (`idTipo`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `transportes` ADD CONSTRAINT `transportes_02_Lugar` FOREIGN KEY (`idLugar`) REFERENCES `enumeraciones` (`idEnumeracion`);
ALTER TABLE `evaluaciones` ADD CONSTRAINT `evaluaciones_profesor` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `evaluaciones` ADD CONSTRAINT `evaluaciones_profesorasistente` FOREIGN KEY (`idProfesorAsistente`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `evaluacionespersonalizadas` ADD CONSTRAINT `evaluacionespersonalizadas_profesor` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `facturas` ADD CONSTRAINT `facturas_creadores` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `facturas` ADD CONSTRAINT `facturas_matriculas` FOREIGN KEY (`idMatricula`) REFERENCES `matriculas` (`idmatricula`);
ALTER TABLE `facturas` ADD CONSTRAINT `facturas_modificadores` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `facturas` ADD CONSTRAINT `facturas_seriesfacturas` FOREIGN KEY (`idSerieFactura`) REFERENCES `seriesfacturas` (`idSerieFactura`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_facturas` FOREIGN KEY (`idFacturaMatricula`) REFERENCES `facturas` (`idFactura`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_facturastasas` FOREIGN KEY (`idFacturaTasasTrinity`) REFERENCES `facturas` (`idFactura`);
ALTER TABLE `recibos` ADD CONSTRAINT `recibos_facturas` FOREIGN KEY (`idFactura`) REFERENCES `facturas` (`idFactura`);
ALTER TABLE `familias` ADD CONSTRAINT `familias_usuarioscreadores` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `familias` ADD CONSTRAINT `familias_usuariosmodificadores` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `clasesrefuerzo` ADD CONSTRAINT `clasesrefuerzos_anotaciones` FOREIGN KEY (`idFicheroAnotaciones`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `plantillas` ADD CONSTRAINT `plantillas_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `precalificaciones` ADD CONSTRAINT `precalificaciones_ficheros` FOREIGN KEY (`idFichero`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `profesores` ADD CONSTRAINT `profesores_ficheros` FOREIGN KEY (`idFicheroFoto`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `recibos` ADD CONSTRAINT `recibos_ficheros` FOREIGN KEY (`idFicheroRemesa`) REFERENCES `ficheros` (`idFichero`);
ALTER TABLE `conexionesbd` ADD CONSTRAINT `Conexionesbd_Grupobd` FOREIGN KEY (`idGrupoBD`) REFERENCES `grupobd` (`idGrupoBD`);
ALTER TABLE `usuarios` ADD CONSTRAINT `Usuarios_Grupobd` FOREIGN KEY (`idGrupobd`) REFERENCES `grupobd` (`idGrupoBD`);
ALTER TABLE `clasesrefuerzo` ADD CONSTRAINT `clasesrefuerzos_gruporefuerzo` FOREIGN KEY (`idGrupo`) REFERENCES `gruporefuerzo` (`idGrupo`);
ALTER TABLE `gruposusuarios` ADD CONSTRAINT `GrupoUsuarios_GrupoMenus` FOREIGN KEY (`idGrupoMenu`) REFERENCES `gruposmenus` (`idGruposMenus`);
ALTER TABLE `menus` ADD CONSTRAINT `Menus_GruposMenus` FOREIGN KEY (`idGrupoMenu`) REFERENCES `gruposmenus` (`idGruposMenus`);
ALTER TABLE `transportes` ADD CONSTRAINT `transportes_grupostransportes` FOREIGN KEY (`idGrupoTransporte`) REFERENCES `grupostransportes` (`idGrupo`);
ALTER TABLE `autorizacionesgrupos` ADD CONSTRAINT `autorizacionesgrupos_gruposusuarios` FOREIGN KEY (`idGrupo`) REFERENCES `gruposusuarios` (`idGrupo`);
ALTER TABLE `usuarios` ADD CONSTRAINT `Usuarios_GruposUsuarios` FOREIGN KEY (`idGrupo`) REFERENCES `gruposusuarios` (`idGrupo`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_creador` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `matriculas` ADD CONSTRAINT `matriculas_modificador` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `mensajes` ADD CONSTRAINT `mensajes_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `menus` ADD CONSTRAINT `menus_permisos` FOREIGN KEY (`idPermiso`) REFERENCES `permisos` (`idPermiso`);
ALTER TABLE `movimientosproductos` ADD CONSTRAINT `movimientosproductos_productos` FOREIGN KEY (`idProducto`) REFERENCES `productos` (`idProducto`);
ALTER TABLE `movimientosproductos` ADD CONSTRAINT `movimientosproductos_profesores` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `movimientosproductos` ADD CONSTRAINT `movimientosproductos_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `municipios` ADD CONSTRAINT `municipios_provincias` FOREIGN KEY (`CodigoProvincia`) REFERENCES `provincias` (`CodigoProvincia`);
ALTER TABLE `profesores` ADD CONSTRAINT `profesores_municipios` FOREIGN KEY (`CodigoMunicipio`) REFERENCES `municipios` (`CodigoMunicipio`);
ALTER TABLE `objetivosdiarios` ADD CONSTRAINT `objetivosdiarios_agenda` FOREIGN KEY (`idAgenda`) REFERENCES `agenda` (`idAgenda`);
ALTER TABLE `preparacionesexamenes` ADD CONSTRAINT `PreparacionesExamenes_aulas` FOREIGN KEY (`idAula`) REFERENCES `aulas` (`idAula`);
ALTER TABLE `preparacionesexamenes` ADD CONSTRAINT `PreparacionesExamenes_profesores` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `clasesrefuerzo` ADD CONSTRAINT `ClasesRefuerzos_profesores` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `preevaluaciones` ADD CONSTRAINT `preevaluaciones_profesor` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `preevaluaciones` ADD CONSTRAINT `preevaluaciones_profesorasistente` FOREIGN KEY (`idProfesorAsistente`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `profesores` ADD CONSTRAINT `profesores_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `profesores` ADD CONSTRAINT `profesores_usuarioscreadores` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `profesores` ADD CONSTRAINT `profesores_usuariosmodificadores` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `profesoresclases` ADD CONSTRAINT `profesoresclases_profesores` FOREIGN KEY (`idProfesor`) REFERENCES `profesores` (`idProfesor`);
ALTER TABLE `recibos` ADD CONSTRAINT `recibos_usuariocreador` FOREIGN KEY (`idUsuarioCreador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `recibos` ADD CONSTRAINT `recibos_usuariomodificador` FOREIGN KEY (`idUsuarioModificador`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `sesionesbasedetemariosbase_obsoleto` ADD CONSTRAINT `sesionesbasedetemariosbase_sesionesbase` FOREIGN KEY (`idSesionBase`) REFERENCES `sesionesbase_obsoleto` (`idSesionBase`);
ALTER TABLE `sesionesbasedetemariosbase_obsoleto` ADD CONSTRAINT `sesionesbasedetemariosbase_temariosbase` FOREIGN KEY (`idTemarioBase`) REFERENCES `temariosbase_obsoleto` (`idTemarioBase`);
ALTER TABLE `precalificaciones` ADD CONSTRAINT `precalificaciones_preevaluaciones` FOREIGN KEY (`idPreEvaluacion`) REFERENCES `preevaluaciones` (`idPreEvaluacion`);
ALTER TABLE `temarioclases_obsoleto` ADD CONSTRAINT `temarioclases_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `autorizacionesusuarios` ADD CONSTRAINT `autorizacionesusuarios_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);
ALTER TABLE `avisos` ADD CONSTRAINT `avisos_usuarios` FOREIGN KEY (`idUsuario`) REFERENCES `usuarios` (`idUsuario`);

DELIMITER //
-- A purchase (compra) of Cantidad units of product idPr, Factor times: the stock grows.
CREATE PROCEDURE ActualizaProductosC(IN idPr INT, IN Cantidad DOUBLE, IN Factor INT)
BEGIN
  UPDATE productos SET TotalStocks = TotalStocks + Cantidad * Factor WHERE idProducto = idPr;
END //
-- A sale (Venta true) takes Cantidad units, Factor times, out of the stock; otherwise they go back in.
CREATE PROCEDURE ActualizaProductosV(IN idPr INT, IN Cantidad DOUBLE, IN Venta BOOL, IN Factor INT)
BEGIN
  UPDATE productos SET TotalStocks = TotalStocks + IF(Venta, -1, 1) * Cantidad * Factor WHERE idProducto = idPr;
END //
DELIMITER ;
