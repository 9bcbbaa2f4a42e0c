' Represents, as an Entity Framework ObjectContext entity, one alumnosrefuerzos row that ties an
' alumnos entity to a clasesrefuerzo entity, with attendance, time-range and withdrawal columns.
' Each mapped scalar setter calls ReportPropertyChanging before storing the value and
' ReportPropertyChanged after it, which is how the owning context's change tracker learns which
' columns to write on save. The navigation properties keep no fields of their own; each asks the
' entity's RelationshipManager for the reference or collection named by an association and role in
' calnoriaModel, so related objects live in the context's graph. The last three members are not
' mapped: two derive flags from the related student's correos and mensajes, and AEliminar is a
' plain in-memory Boolean.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=True makes the DataContractSerializer write object references instead of nested
''' copies, which is needed because the related alumnos, clases and other entities can point back at
''' this object and would otherwise form a cycle.
''' </summary>
<Serializable()> _
<DataContract(IsReference:=True)> _
<EdmEntityType(NamespaceName:="calnoriaModel", Name:="alumnosrefuerzos")> _
Public Class alumnosrefuerzos
    Inherits EntityObject

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new alumnosrefuerzos object.
    ''' </summary>
    ''' <param name="idalumnosrefuerzos">Initial value of the idalumnosrefuerzos property.</param>
    ''' <param name="idAlumno">Initial value of the idAlumno property.</param>
    ''' <param name="idClaseRefuerzo">Initial value of the idClaseRefuerzo property.</param>
    ''' <param name="haFaltado">Initial value of the HaFaltado property.</param>
    ''' <param name="fueraDeHorario">Initial value of the FueraDeHorario property.</param>
    Public Shared Function Createalumnosrefuerzos(idalumnosrefuerzos As Integer, idAlumno As Integer, idClaseRefuerzo As Integer, haFaltado As Boolean, fueraDeHorario As Boolean) As alumnosrefuerzos
        ' Only the five non-nullable columns are taken as arguments; idClase, idMatricula,
        ' HoraInicio, HoraFin, FechaBaja and idCausaBaja stay Nothing until set separately, and no
        ' navigation property is filled.
        Dim alumnosrefuerzos As New alumnosrefuerzos()
        ' A new object starts with key 0, so calling Createalumnosrefuerzos(0, 12, 5, False,
        ' False) leaves the key unchanged without any change notification, while the other four
        ' assignments each still report a change.
        alumnosrefuerzos.idalumnosrefuerzos = idalumnosrefuerzos
        alumnosrefuerzos.idAlumno = idAlumno
        alumnosrefuerzos.idClaseRefuerzo = idClaseRefuerzo
        alumnosrefuerzos.HaFaltado = haFaltado
        alumnosrefuerzos.FueraDeHorario = fueraDeHorario
        Return alumnosrefuerzos
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property idalumnosrefuerzos() As Integer
        Get
            Return _idalumnosrefuerzos
        End Get
        Set
            ' Only the key setter compares before reporting, so assigning the same key again
            ' raises no change events; the other setters report on every assignment, even when the
            ' value is equal.
            If _idalumnosrefuerzos <> value Then
                ReportPropertyChanging("idalumnosrefuerzos")
                _idalumnosrefuerzos = StructuralObject.SetValidValue(value, "idalumnosrefuerzos")
                ReportPropertyChanged("idalumnosrefuerzos")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key; EntityKeyProperty:=True means the context identifies the
    ''' tracked object by this value.
    ''' </summary>
    Private _idalumnosrefuerzos As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property idAlumno() As Integer
        Get
            Return _idAlumno
        End Get
        Set
            ' No equality check here, so writing the current value still reports the property as
            ' changed.
            ReportPropertyChanging("idAlumno")
            _idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
        End Set
    End Property
    Private _idAlumno As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property idClaseRefuerzo() As Integer
        Get
            Return _idClaseRefuerzo
        End Get
        Set
            ReportPropertyChanging("idClaseRefuerzo")
            _idClaseRefuerzo = StructuralObject.SetValidValue(value, "idClaseRefuerzo")
            ReportPropertyChanged("idClaseRefuerzo")
        End Set
    End Property
    Private _idClaseRefuerzo As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property HaFaltado() As Boolean
        Get
            Return _HaFaltado
        End Get
        Set
            ReportPropertyChanging("HaFaltado")
            _HaFaltado = StructuralObject.SetValidValue(value, "HaFaltado")
            ReportPropertyChanged("HaFaltado")
        End Set
    End Property
    Private _HaFaltado As Boolean

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idClase() As Nullable(Of Integer)
        Get
            ' Nothing means the row has no idClase value; callers reading it must check HasValue
            ' before using .Value.
            Return _idClase
        End Get
        Set
            ReportPropertyChanging("idClase")
            ' Setting this scalar does not by itself load or replace the clases navigation
            ' property below; the shown code keeps the two apart.
            _idClase = StructuralObject.SetValidValue(value, "idClase")
            ReportPropertyChanged("idClase")
        End Set
    End Property
    Private _idClase As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idMatricula() As Nullable(Of Integer)
        Get
            Return _idMatricula
        End Get
        Set
            ReportPropertyChanging("idMatricula")
            _idMatricula = StructuralObject.SetValidValue(value, "idMatricula")
            ReportPropertyChanged("idMatricula")
        End Set
    End Property
    Private _idMatricula As Nullable(Of Integer)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property HoraInicio() As Nullable(Of Global.System.TimeSpan)
        Get
            Return _HoraInicio
        End Get
        Set
            ' HoraInicio and HoraFin are set independently, and nothing here checks that the end
            ' time comes after the start time or that both are present together.
            ReportPropertyChanging("HoraInicio")
            _HoraInicio = StructuralObject.SetValidValue(value, "HoraInicio")
            ReportPropertyChanged("HoraInicio")
        End Set
    End Property
    Private _HoraInicio As Nullable(Of Global.System.TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property HoraFin() As Nullable(Of Global.System.TimeSpan)
        Get
            Return _HoraFin
        End Get
        Set
            ReportPropertyChanging("HoraFin")
            _HoraFin = StructuralObject.SetValidValue(value, "HoraFin")
            ReportPropertyChanged("HoraFin")
        End Set
    End Property
    Private _HoraFin As Nullable(Of Global.System.TimeSpan)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property FueraDeHorario() As Boolean
        Get
            Return _FueraDeHorario
        End Get
        Set
            ' Non-nullable Boolean, so it defaults to False unless the factory or caller sets it.
            ReportPropertyChanging("FueraDeHorario")
            _FueraDeHorario = StructuralObject.SetValidValue(value, "FueraDeHorario")
            ReportPropertyChanged("FueraDeHorario")
        End Set
    End Property
    Private _FueraDeHorario As Boolean

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set
            ' FechaBaja and idCausaBaja are independent setters; filling one does not fill or
            ' clear the other.
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idCausaBaja() As Nullable(Of Integer)
        Get
            Return _idCausaBaja
        End Get
        Set
            ReportPropertyChanging("idCausaBaja")
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property
    Private _idCausaBaja As Nullable(Of Integer)

    #End Region
    #Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "alumnosrefuerzos_alumnos", "alumnos")> _
    Public Property alumnos() As alumnos
        Get
            ' Reads the related alumnos through the alumnosrefuerzos_alumnos association and its
            ' alumnos role; Value is Nothing when the reference is neither loaded nor attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosrefuerzos_alumnos", "alumnos").Value
        End Get
        Set
            ' Assigning Value goes through the EntityReference, so the relationship manager
            ' updates the association in the object graph rather than this class storing the
            ' object.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosrefuerzos_alumnos", "alumnos").Value = Value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)> _
    <DataMember()> _
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            ' Returns the EntityReference itself, which callers use to call Load or inspect
            ' IsLoaded when Value is empty; Browsable(False) keeps it out of designer property
            ' grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosrefuerzos_alumnos", "alumnos")
        End Get
        Set
            ' A Nothing assignment is ignored, so the existing reference stays in place; a
            ' non-null value is handed to InitializeRelatedReference, which serializers use to
            ' restore the relationship.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.alumnosrefuerzos_alumnos", "alumnos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "alumnosrefuerzos_claserefuerzo", "clasesrefuerzo")> _
    Public Property clasesrefuerzo() As clasesrefuerzo
        Get
            ' Same pattern as alumnos, through the alumnosrefuerzos_claserefuerzo association with
            ' role clasesrefuerzo; the association and role strings must match the model exactly
            ' or the call fails at runtime.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.alumnosrefuerzos_claserefuerzo", "clasesrefuerzo").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.alumnosrefuerzos_claserefuerzo", "clasesrefuerzo").Value = Value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)> _
    <DataMember()> _
    Public Property clasesrefuerzoReference() As EntityReference(Of clasesrefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.alumnosrefuerzos_claserefuerzo", "clasesrefuerzo")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clasesrefuerzo)("calnoriaModel.alumnosrefuerzos_claserefuerzo", "clasesrefuerzo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "alumnosrefuerzos_clases", "clases")> _
    Public Property clases() As clases
        Get
            ' Reached through the alumnosrefuerzos_clases association, separate from the
            ' clasesrefuerzo association above, so the two related class objects are tracked
            ' independently.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.alumnosrefuerzos_clases", "clases").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.alumnosrefuerzos_clases", "clases").Value = Value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)> _
    <DataMember()> _
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.alumnosrefuerzos_clases", "clases")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.alumnosrefuerzos_clases", "clases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "alumnosrefuerzos_enumeraciones_01_CausaBaja", "enumeraciones")> _
    Public Property enumeraciones() As enumeraciones
        Get
            ' The association name carries a _01_CausaBaja suffix while the role is enumeraciones;
            ' both strings must match the model, or GetRelatedReference fails at runtime.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnosrefuerzos_enumeraciones_01_CausaBaja", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnosrefuerzos_enumeraciones_01_CausaBaja", "enumeraciones").Value = Value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)> _
    <DataMember()> _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnosrefuerzos_enumeraciones_01_CausaBaja", "enumeraciones")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.alumnosrefuerzos_enumeraciones_01_CausaBaja", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "alumnosrefuerzos_matriculas", "matriculas")> _
    Public Property matriculas() As matriculas
        Get
            ' Follows the alumnosrefuerzos_matriculas association with role matriculas, the same
            ' pattern as the references above.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.alumnosrefuerzos_matriculas", "matriculas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.alumnosrefuerzos_matriculas", "matriculas").Value = Value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Browsable(False)> _
    <DataMember()> _
    Public Property matriculasReference() As EntityReference(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.alumnosrefuerzos_matriculas", "matriculas")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of matriculas)("calnoriaModel.alumnosrefuerzos_matriculas", "matriculas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "objetivosporalumno_alumnosrefuerzos", "objetivosporalumno_obsoleto")> _
    Public Property objetivosporalumno_obsoleto() As EntityCollection(Of objetivosporalumno_obsoleto)
        Get
            ' Returns a live EntityCollection owned by the relationship manager; adding or
            ' removing items on it changes the relationship rather than a local list.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosporalumno_obsoleto)("calnoriaModel.objetivosporalumno_alumnosrefuerzos", "objetivosporalumno_obsoleto")
        End Get
        Set
            ' As with the references, Nothing is ignored and the current collection is kept; only
            ' a non-null collection is passed to InitializeRelatedCollection.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosporalumno_obsoleto)("calnoriaModel.objetivosporalumno_alumnosrefuerzos", "objetivosporalumno_obsoleto", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo", "objetivosporalumnoclaserefuerzo")> _
    Public Property objetivosporalumnoclaserefuerzo() As EntityCollection(Of objetivosporalumnoclaserefuerzo)
        Get
            ' Same collection pattern, through an association whose name refers to
            ' alumnosclasesrefuerzo while the role is objetivosporalumnoclaserefuerzo.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosporalumnoclaserefuerzo)("calnoriaModel.objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo", "objetivosporalumnoclaserefuerzo")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosporalumnoclaserefuerzo)("calnoriaModel.objetivosporalumnoclaserefuerzo_alumnosclasesrefuerzo", "objetivosporalumnoclaserefuerzo", value)
            End If
        End Set
    End Property

    #End Region
    ''' <summary>
    ''' Not mapped and not a DataMember, so it is computed on each read and never saved or
    ''' serialized by the DataContractSerializer; it needs Me.alumnos set or loaded, or it throws
    ''' NullReferenceException.
    ''' </summary>
    ReadOnly Property CorreoEnviado() As Boolean
        Get
            ' True when any correo of the related student matches both conditions. Example: with
            ' idClaseRefuerzo = 7, a correo with idAplicacion 7 and Aplicacion "CLASE_REFUERZO"
            ' gives True, while one with idAplicacion 7 and another Aplicacion gives False. And
            ' evaluates both comparisons for each item, and the result reflects only what the
            ' correos collection holds when read.
            Return Me.alumnos.correos.Any(Function(x) x.idAplicacion = Me.idClaseRefuerzo _
            And x.Aplicacion = "CLASE_REFUERZO")
        End Get
    End Property
    ''' <summary>
    ''' Computed on each read like CorreoEnviado, carries no mapping or DataMember attribute, and is
    ''' therefore never persisted or written by the DataContractSerializer.
    ''' </summary>
    ReadOnly Property MensajeEnviado() As Boolean
        Get
            ' Needs Me.alumnos set or loaded, or it throws NullReferenceException. Like
            ' CorreoEnviado it matches on the student and idClaseRefuerzo, but it looks at
            ' mensajes rather than correos, so the two flags can differ for the same class.
            Return Me.alumnos.mensajes.Any(Function(x) x.idAplicacion = Me.idClaseRefuerzo _
                And x.Aplicacion = "CLASE_REFUERZO")
        End Get
    End Property

    ''' <summary>
    ''' Auto-property with no EdmScalarProperty or DataMember attribute, so the context never tracks
    ''' or saves it and the DataContractSerializer skips it; it holds its value only on this
    ''' in-memory object.
    ''' </summary>
    Public Property AEliminar As Boolean
End Class
