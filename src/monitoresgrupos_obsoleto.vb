' Defines an Entity Framework entity in the calnoriaModel namespace, keyed by idMonitor, that
' holds idGrupoAlumnos plus optional email, name, phone, birth date, passport, passport expiry and
' sex fields. Each property setter wraps its assignment between ReportPropertyChanging and
' ReportPropertyChanged, so the change tracking inherited from EntityObject records the edit, and
' passes the value through StructuralObject.SetValidValue. The class is also marked for binary and
' data-contract serialization, and IsReference keeps shared instances as references rather than
' duplicates.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable(),
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="monitoresgrupos_obsoleto"),
 DataContract(IsReference:=True)>
Public Class monitoresgrupos_obsoleto
    Inherits EntityObject

    ''' <summary>
    ''' This is the backing field for the entity key. It is the only field marked EntityKeyProperty
    ''' in this class.
    ''' </summary>
    Private _idMonitor As Integer
    Private _email As String
    Private _Nombre As String
    Private _Telefono As String
    Private _idGrupoAlumnos As Integer
    Private _FechaNacimiento As Nullable(Of Date)
    Private _Pasaporte As String
    Private _FechaCaducidadPasaporte As Nullable(Of Date)
    Private _Sexo As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The factory fills only the two non-nullable integer properties. All string and date fields
    ''' stay Nothing until they are set. It assigns through the property setters, so the usual
    ''' change notifications are raised.
    ''' </summary>
    Public Shared Function Createmonitoresgrupos_obsoleto(idMonitor As Integer, idGrupoAlumnos As Integer) As monitoresgrupos_obsoleto
        Dim monitorGrupo As New monitoresgrupos_obsoleto()
        monitorGrupo.idMonitor = idMonitor
        monitorGrupo.idGrupoAlumnos = idGrupoAlumnos
        Return monitorGrupo
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idMonitor() As Integer
        Get
            Return _idMonitor
        End Get
        Set
            ' Only this setter compares before assigning. Assigning the current id therefore
            ' raises no notifications, which matters because Entity Framework rejects key changes
            ' on an attached entity.
            If _idMonitor <> value Then
                ReportPropertyChanging("idMonitor")
                _idMonitor = StructuralObject.SetValidValue(value, "idMonitor")
                ReportPropertyChanged("idMonitor")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property email() As String
        Get
            Return _email
        End Get
        Set
            ReportPropertyChanging("email")
            ' The True argument lets Nothing through, matching IsNullable:=True. The same pattern
            ' applies to every string property below, and no length or format check happens here.
            _email = StructuralObject.SetValidValue(value, True, "email")
            ReportPropertyChanged("email")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Telefono() As String
        Get
            Return _Telefono
        End Get
        Set
            ReportPropertyChanging("Telefono")
            _Telefono = StructuralObject.SetValidValue(value, True, "Telefono")
            ReportPropertyChanged("Telefono")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idGrupoAlumnos() As Integer
        Get
            Return _idGrupoAlumnos
        End Get
        Set
            ' Unlike idMonitor, this setter has no equality guard. Assigning the same group id
            ' still reports a change to the tracker.
            ReportPropertyChanging("idGrupoAlumnos")
            _idGrupoAlumnos = StructuralObject.SetValidValue(value, "idGrupoAlumnos")
            ReportPropertyChanged("idGrupoAlumnos")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaNacimiento() As Nullable(Of Date)
        Get
            Return _FechaNacimiento
        End Get
        Set
            ReportPropertyChanging("FechaNacimiento")
            ' The Nullable(Of Date) overload takes no nullability flag. Nothing is stored as
            ' given, so the date may be unknown.
            _FechaNacimiento = StructuralObject.SetValidValue(value, "FechaNacimiento")
            ReportPropertyChanged("FechaNacimiento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Pasaporte() As String
        Get
            Return _Pasaporte
        End Get
        Set
            ReportPropertyChanging("Pasaporte")
            _Pasaporte = StructuralObject.SetValidValue(value, True, "Pasaporte")
            ReportPropertyChanged("Pasaporte")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCaducidadPasaporte() As Nullable(Of Date)
        Get
            Return _FechaCaducidadPasaporte
        End Get
        Set
            ReportPropertyChanging("FechaCaducidadPasaporte")
            ' Nothing in this class checks this date against FechaNacimiento or against any other
            ' value.
            _FechaCaducidadPasaporte = StructuralObject.SetValidValue(value, "FechaCaducidadPasaporte")
            ReportPropertyChanged("FechaCaducidadPasaporte")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Sexo() As String
        Get
            Return _Sexo
        End Get
        Set
            ReportPropertyChanging("Sexo")
            ' Sexo is stored as free text. Any string or Nothing is accepted because no set of
            ' allowed values is enforced in this class.
            _Sexo = StructuralObject.SetValidValue(value, True, "Sexo")
            ReportPropertyChanged("Sexo")
        End Set
    End Property

End Class
