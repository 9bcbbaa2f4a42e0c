' Maps the asistenciassinmatricula entity of the calnoriaModel conceptual model onto an
' ObjectContext-tracked class, following the same pattern as alumnoslistaespera. Private fields
' hold the column values. Each setter reports changing and changed around
' StructuralObject.SetValidValue, so the base EntityObject's tracker records the original value
' before the write. The related clases record is read through the RelationshipManager by
' association name, with clasesReference exposing the same reference for loading and for
' deserialization.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="asistenciassinmatricula")>
<DataContractAttribute(IsReference:=True)>
Public Class asistenciassinmatricula
    Inherits EntityObject

    ''' <summary>
    ''' Entity key field. It is 0 until set through the factory, the materializer or the property.
    ''' </summary>
    Private _idAsistenciaSinMatricula As Integer
    Private _idClase As Nullable(Of Integer)
    ''' <summary>
    ''' Fecha, FechaAviso and FechaAnulacionAviso are independent nullable dates. The class neither
    ''' orders them nor requires one before another.
    ''' </summary>
    Private _Fecha As Nullable(Of Date)
    Private _FechaAviso As Nullable(Of Date)
    Private _NombreAlumno As String
    ''' <summary>
    ''' Free text stored as given. Nothing is allowed, and no length check happens here.
    ''' </summary>
    Private _ErrorEnEnvioAviso As String
    Private _FechaAnulacionAviso As Nullable(Of Date)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Example: Createasistenciassinmatricula(9) returns a detached instance with key 9 and every
    ''' other property Nothing, including idClase and the clases navigation.
    ''' </summary>
    Public Shared Function Createasistenciassinmatricula(idAsistenciaSinMatricula As Integer) As asistenciassinmatricula
        Dim entidad As asistenciassinmatricula = New asistenciassinmatricula()
        entidad.idAsistenciaSinMatricula = idAsistenciaSinMatricula
        Return entidad
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAsistenciaSinMatricula As Integer
        Get
            Return _idAsistenciaSinMatricula
        End Get
        Set(value As Integer)
            ' The equality guard means reassigning the current key raises no notifications, so
            ' copying values onto a tracked instance does not attempt a key change.
            If Not (_idAsistenciaSinMatricula = value) Then
                ReportPropertyChanging("idAsistenciaSinMatricula")
                _idAsistenciaSinMatricula = StructuralObject.SetValidValue(value, "idAsistenciaSinMatricula")
                ReportPropertyChanged("idAsistenciaSinMatricula")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idClase As Nullable(Of Integer)
        Get
            Return _idClase
        End Get
        Set(value As Nullable(Of Integer))
            ' No equality guard: every assignment, even of the same value, raises both
            ' notifications. idClase is not copied to or from the clases navigation in this class.
            ReportPropertyChanging("idClase")
            _idClase = StructuralObject.SetValidValue(value, "idClase")
            ReportPropertyChanged("idClase")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha As Nullable(Of Date)
        Get
            Return _Fecha
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAviso As Nullable(Of Date)
        Get
            Return _FechaAviso
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAviso")
            _FechaAviso = StructuralObject.SetValidValue(value, "FechaAviso")
            ReportPropertyChanged("FechaAviso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreAlumno As String
        Get
            Return _NombreAlumno
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreAlumno")
            ' True is the isNullable argument, so Nothing is stored without a ConstraintException.
            _NombreAlumno = StructuralObject.SetValidValue(value, True, "NombreAlumno")
            ReportPropertyChanged("NombreAlumno")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ErrorEnEnvioAviso As String
        Get
            Return _ErrorEnEnvioAviso
        End Get
        Set(value As String)
            ReportPropertyChanging("ErrorEnEnvioAviso")
            _ErrorEnEnvioAviso = StructuralObject.SetValidValue(value, True, "ErrorEnEnvioAviso")
            ReportPropertyChanged("ErrorEnEnvioAviso")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAnulacionAviso As Nullable(Of Date)
        Get
            Return _FechaAnulacionAviso
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAnulacionAviso")
            _FechaAnulacionAviso = StructuralObject.SetValidValue(value, "FechaAnulacionAviso")
            ReportPropertyChanged("FechaAnulacionAviso")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the XML and SOAP serializers off the related class, while
    ''' DataMember keeps it in data contract output.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "asistenciasinmatricula_clases", "clases")>
    Public Property clases As clases
        Get
            ' Value is Nothing until the related clases record is loaded, included or attached,
            ' even when idClase holds a value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.asistenciasinmatricula_clases", "clases").Value
        End Get
        Set(value As clases)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.asistenciasinmatricula_clases", "clases").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property clasesReference As EntityReference(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.asistenciasinmatricula_clases", "clases")
        End Get
        Set(value As EntityReference(Of clases))
            ' Nothing leaves the current reference untouched. A non-null reference is connected
            ' through InitializeRelatedReference, as when restoring a deserialized entity.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.asistenciasinmatricula_clases", "clases", value)
            End If
        End Set
    End Property

End Class
