' Defines an Entity Framework entity, mapped to the calnoriaModel type "alumnosdegrupos", that
' links one student to one group through a stored key and scalar columns. Each scalar property
' keeps its value in a private field, and every setter wraps the write in
' ReportPropertyChanging/ReportPropertyChanged so the change tracker sees it. The navigation
' properties read and write related entities through the relationship manager under fixed
' association names: five single references and one collection. The read-only convenience
' properties at the top reach through the gruposalumnos reference into the parent's collections,
' so that reference must be loaded or set before any of them is read. Recibos is the exception and
' goes through facturas instead.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5

''' <summary>
''' IsReference:=True makes DataContract serialization preserve object identity, so the cycles
''' between this entity and its related entities serialize as references instead of recursing.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="alumnosdegrupos")>
<DataContractAttribute(IsReference:=True)>
Public Class alumnosdegrupos
    Inherits EntityObject

    ''' <summary>
    ''' Holds the entity key; it is the only setter that skips the change report when the value is
    ''' unchanged.
    ''' </summary>
    Private _idAlumnoGrupo As Integer
    Private _idAlumno As Integer
    Private _idGrupo As Integer
    ''' <summary>
    ''' Both dates are nullable and stay Nothing unless assigned, since the factory method does not
    ''' set them.
    ''' </summary>
    Private _FechaInscripcion As Nullable(Of DateTime)
    Private _FechaBaja As Nullable(Of DateTime)
    Private _Causa As String
    Private _ImporteEspecial As Nullable(Of Double)
    Private _idFactura As Nullable(Of Integer)
    Private _Observaciones As String
    Private _idFamilia As Nullable(Of Integer)
    Private _idNivelTrinity As Nullable(Of Integer)
    Private _TlfViaje As String
    Private _Grupo As String
    ''' <summary>
    ''' A Boolean that is False until set; MonitoresDeGrupos filters on it.
    ''' </summary>
    Private _EsMonitor As Boolean

    ''' <summary>
    ''' Searches the parent group's alumnosdegrupos collection in memory and throws a
    ''' NullReferenceException when gruposalumnos is Nothing.
    ''' </summary>
    Public ReadOnly Property Companneros As List(Of alumnosdegrupos)
        Get
            ' Keeps rows whose idAlumno differs from this one and whose Grupo text equals this
            ' one's. For example, with this row at idAlumno 5 and Grupo "A", a row with 7/"A" is
            ' kept, while 5/"A" (this row, or another enrolment of the same student) and 7/"B" are
            ' dropped. VB string = treats Nothing as equal to "", so rows with no Grupo match rows
            ' with an empty one.
            Dim compan = (From x In gruposalumnos.alumnosdegrupos Where x.idAlumno <> idAlumno And x.Grupo = Grupo).ToList
            Return compan
        End Get
    End Property
    ''' <summary>
    ''' Returns every row in the parent group flagged EsMonitor, including this row when it is
    ''' itself a monitor. A new list is built on each read.
    ''' </summary>
    Public ReadOnly Property MonitoresDeGrupos As List(Of alumnosdegrupos)
        Get
            Return gruposalumnos.alumnosdegrupos.Where(Function(x) x.EsMonitor).ToList
        End Get

    End Property
    ''' <summary>
    ''' Builds a new list ordered by FechaInicio ascending. OrderBy is stable, so entries with equal
    ''' dates keep their order from the collection.
    ''' </summary>
    Public ReadOnly Property AgendaGruposAlumnos As List(Of agendagruposalumnos)
        Get
            Return gruposalumnos.agendagruposalumnos.OrderBy(Function(x) x.FechaInicio).ToList

        End Get
    End Property
    ''' <summary>
    ''' Returns the parent's collection object directly, with no copy and no ordering, unlike the
    ''' List-returning properties.
    ''' </summary>
    Public ReadOnly Property InformacionGeneralViajes As EntityCollection(Of informaciongeneralviajes)
        Get
            Return gruposalumnos.informaciongeneralviajes

        End Get
    End Property
    ''' <summary>
    ''' Returns the parent's collection directly; adding or removing items goes through that
    ''' collection rather than through a copy.
    ''' </summary>
    Public ReadOnly Property LugaresDeInteresGrupos As EntityCollection(Of lugaresdeinteresgrupos)
        Get
            Return gruposalumnos.lugaresdeinteresgrupos

        End Get
    End Property
    ''' <summary>
    ''' Builds a new list sorted by Fecha, so changes to the returned list do not reach the parent's
    ''' collection.
    ''' </summary>
    Public ReadOnly Property ProgramacionPedagogicaCE As List(Of programacionpedagogica_ce)
        Get
            Return gruposalumnos.programacionpedagogica_ce.OrderBy(Function(x) x.Fecha).ToList

        End Get
    End Property
    ''' <summary>
    ''' Returns the parent's collection directly and unsorted.
    ''' </summary>
    Public ReadOnly Property ProgramacionDiariaCE As EntityCollection(Of programaciondiaria_ce)
        Get
            Return gruposalumnos.programaciondiaria_ce

        End Get
    End Property
    ''' <summary>
    ''' Returns the parent's collection directly; like the others, it fails if gruposalumnos is
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property DocumentosGruposAlumnos As EntityCollection(Of documentosgruposalumnos)
        Get
            Return gruposalumnos.documentosgruposalumnos

        End Get
    End Property
    ''' <summary>
    ''' Reads through the facturas navigation, not idFactura, so it depends on the invoice being
    ''' loaded or set.
    ''' </summary>
    Public ReadOnly Property Recibos As EntityCollection(Of recibos)
        Get
            ' Returns Nothing when no invoice is related, for example when idFactura is Nothing or
            ' the reference has not been loaded, instead of throwing.
            If facturas Is Nothing Then Return Nothing
            Return facturas.recibos

        End Get
    End Property

    ''' <summary>
    ''' Sets only the required, non-nullable columns; every nullable column and every relationship
    ''' is left empty. For example, Createalumnosdegrupos(0, 12, 3, False) gives a row for student
    ''' 12 in group 3 that is not a monitor. Values are assigned through the setters, so the usual
    ''' change notifications fire.
    ''' </summary>
    Public Shared Function Createalumnosdegrupos(idAlumnoGrupo As Integer, idAlumno As Integer, idGrupo As Integer, esMonitor As Boolean) As alumnosdegrupos
        Dim alumnosdegrupos As alumnosdegrupos = New alumnosdegrupos
        alumnosdegrupos.idAlumnoGrupo = idAlumnoGrupo
        alumnosdegrupos.idAlumno = idAlumno
        alumnosdegrupos.idGrupo = idGrupo
        alumnosdegrupos.EsMonitor = esMonitor
        Return alumnosdegrupos
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAlumnoGrupo As Integer
        Get
            Return _idAlumnoGrupo
        End Get
        Set(value As Integer)
            ' The change tracker rejects a different key on an entity it already tracks. Checking
            ' for equality first lets code assign the same key again without raising that report.
            If _idAlumnoGrupo <> value Then
                ReportPropertyChanging("idAlumnoGrupo")
                _idAlumnoGrupo = StructuralObject.SetValidValue(value, "idAlumnoGrupo")
                ReportPropertyChanged("idAlumnoGrupo")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAlumno As Integer
        Get
            Return _idAlumno
        End Get
        Set(value As Integer)
            ' Unlike the key setter, this one reports even when the value is the same.
            ' ReportPropertyChanging must run before the field is written so the original value
            ' can be captured, and ReportPropertyChanged afterwards.
            ReportPropertyChanging("idAlumno")
            _idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idGrupo As Integer
        Get
            Return _idGrupo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaInscripcion As Nullable(Of DateTime)
        Get
            Return _FechaInscripcion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaInscripcion")
            ' SetValidValue passes the nullable date through as is, so assigning Nothing clears
            ' the inscription date.
            _FechaInscripcion = StructuralObject.SetValidValue(value, "FechaInscripcion")
            ReportPropertyChanged("FechaInscripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Causa As String
        Get
            Return _Causa
        End Get
        Set(value As String)
            ReportPropertyChanging("Causa")
            ' The True argument lets SetValidValue accept Nothing, which matches IsNullable:=True
            ' on the mapping attribute; the other string columns follow the same rule.
            _Causa = StructuralObject.SetValidValue(value, True, "Causa")
            ReportPropertyChanged("Causa")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ImporteEspecial As Nullable(Of Double)
        Get
            Return _ImporteEspecial
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ImporteEspecial")
            ' A Nothing amount is stored as Nothing, not converted to zero.
            _ImporteEspecial = StructuralObject.SetValidValue(value, "ImporteEspecial")
            ReportPropertyChanged("ImporteEspecial")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFactura As Nullable(Of Integer)
        Get
            ' A plain stored value; Recibos ignores it and uses the facturas navigation instead.
            Return _idFactura
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFactura")
            _idFactura = StructuralObject.SetValidValue(value, "idFactura")
            ReportPropertyChanged("idFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFamilia As Nullable(Of Integer)
        Get
            Return _idFamilia
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFamilia")
            _idFamilia = StructuralObject.SetValidValue(value, "idFamilia")
            ReportPropertyChanged("idFamilia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNivelTrinity As Nullable(Of Integer)
        Get
            Return _idNivelTrinity
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idNivelTrinity")
            _idNivelTrinity = StructuralObject.SetValidValue(value, "idNivelTrinity")
            ReportPropertyChanged("idNivelTrinity")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TlfViaje As String
        Get
            Return _TlfViaje
        End Get
        Set(value As String)
            ReportPropertyChanging("TlfViaje")
            _TlfViaje = StructuralObject.SetValidValue(value, True, "TlfViaje")
            ReportPropertyChanged("TlfViaje")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Grupo As String
        Get
            ' This text, not idGrupo, is what Companneros compares to decide who shares the group.
            Return _Grupo
        End Get
        Set(value As String)
            ReportPropertyChanging("Grupo")
            _Grupo = StructuralObject.SetValidValue(value, True, "Grupo")
            ReportPropertyChanged("Grupo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsMonitor As Boolean
        Get
            Return _EsMonitor
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsMonitor")
            ' The flag is non-nullable and goes through the same changing/set/changed sequence as
            ' the other scalar setters.
            _EsMonitor = StructuralObject.SetValidValue(value, "EsMonitor")
            ReportPropertyChanged("EsMonitor")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related entity out of XML and SOAP serialization, while
    ''' DataMember still includes it for DataContract serialization.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosdegrupos_alumnos", "alumnos")>
    Public Property alumnos As alumnos
        Get
            ' Returns the Value of the reference, which is Nothing when the related student is not
            ' loaded or not set.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosdegrupos_alumnos", "alumnos").Value
        End Get
        Set(value As alumnos)
            ' Assigning Value relates this row to the given student; assigning Nothing removes the
            ' relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosdegrupos_alumnos", "alumnos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself so callers can check IsLoaded or call Load before reading
    ''' alumnos.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property alumnosReference As EntityReference(Of alumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosdegrupos_alumnos", "alumnos")
        End Get
        Set(value As EntityReference(Of alumnos))
            ' A Nothing value is ignored, not treated as a request to clear the relationship. Only
            ' a real reference, for example one rebuilt during deserialization, is attached
            ' through InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.alumnosdegrupos_alumnos", "alumnos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosdegrupos_facturas", "facturas")>
    Public Property facturas As facturas
        Get
            ' Recibos reads this navigation, so when it is Nothing, Recibos returns Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.alumnosdegrupos_facturas", "facturas").Value
        End Get
        Set(value As facturas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.alumnosdegrupos_facturas", "facturas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property facturasReference As EntityReference(Of facturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.alumnosdegrupos_facturas", "facturas")
        End Get
        Set(value As EntityReference(Of facturas))
            ' Like the other Reference setters, this only attaches a supplied EntityReference and
            ' never clears the relationship.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturas)("calnoriaModel.alumnosdegrupos_facturas", "facturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosdegrupos_familias", "familias")>
    Public Property familias As familias
        Get
            ' Returns Nothing until a family is loaded or set, independently of whatever idFamilia
            ' holds.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of familias)("calnoriaModel.alumnosdegrupos_familias", "familias").Value
        End Get
        Set(value As familias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of familias)("calnoriaModel.alumnosdegrupos_familias", "familias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property familiasReference As EntityReference(Of familias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of familias)("calnoriaModel.alumnosdegrupos_familias", "familias")
        End Get
        Set(value As EntityReference(Of familias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of familias)("calnoriaModel.alumnosdegrupos_familias", "familias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Every convenience property except Recibos reads through this parent group, so it must be
    ''' loaded or set before they are used.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosdegrupos_gruposalumnos", "gruposalumnos")>
    Public Property gruposalumnos As gruposalumnos
        Get
            ' Resolves through the same association name as gruposalumnosReference below, so both
            ' always refer to the same relationship end.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.alumnosdegrupos_gruposalumnos", "gruposalumnos").Value
        End Get
        Set(value As gruposalumnos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.alumnosdegrupos_gruposalumnos", "gruposalumnos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property gruposalumnosReference As EntityReference(Of gruposalumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.alumnosdegrupos_gruposalumnos", "gruposalumnos")
        End Get
        Set(value As EntityReference(Of gruposalumnos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposalumnos)("calnoriaModel.alumnosdegrupos_gruposalumnos", "gruposalumnos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosdegrupos_nivelestrinity", "nivelestrinity")>
    Public Property nivelestrinity As nivelestrinity
        Get
            ' Returns the related level entity, which is Nothing until it is loaded or set.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.alumnosdegrupos_nivelestrinity", "nivelestrinity").Value
        End Get
        Set(value As nivelestrinity)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.alumnosdegrupos_nivelestrinity", "nivelestrinity").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property nivelestrinityReference As EntityReference(Of nivelestrinity)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.alumnosdegrupos_nivelestrinity", "nivelestrinity")
        End Get
        Set(value As EntityReference(Of nivelestrinity))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of nivelestrinity)("calnoriaModel.alumnosdegrupos_nivelestrinity", "nivelestrinity", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The one to-many navigation here: the getter returns the EntityCollection held by the
    ''' relationship manager, not a single Value.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentosporalumno_alumnosdegrupos", "documentosporalumno")>
    Public Property documentosporalumno As EntityCollection(Of documentosporalumno)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentosporalumno)("calnoriaModel.documentosporalumno_alumnosdegrupos", "documentosporalumno")
        End Get
        Set(value As EntityCollection(Of documentosporalumno))
            ' Assigning Nothing is ignored; a supplied collection is attached through
            ' InitializeRelatedCollection instead of replacing the items one by one.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentosporalumno)("calnoriaModel.documentosporalumno_alumnosdegrupos", "documentosporalumno", value)
            End If
        End Set
    End Property
End Class
