' Entity Framework entity for the ficherosconfiguracion type of calnoriaModel, holding an integer
' key, an optional user id, a code, a description and a binary configuration payload. Its setters
' follow the same order as the other entities: hook, notify, validate, notify, hook. That order
' keeps EntityObject change tracking informed, and this entity declares no navigation properties.
Option Strict Off

Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="ficherosconfiguracion")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class ficherosconfiguracion
    Inherits EntityObject
    ''' <summary>
    ''' Factory that sets only the key, leaving idUsuario, Codigo, Configuracion and Descripcion as
    ''' Nothing until assigned. Createficherosconfiguracion(0) raises no key notifications because
    ''' the field already holds 0.
    ''' </summary>
    Public Shared Function Createficherosconfiguracion(ByVal idFicheroConfiguracion As Int32) As ficherosconfiguracion
        Dim ficherosconfiguracion As New ficherosconfiguracion()
        ficherosconfiguracion.idFicheroConfiguracion = idFicheroConfiguracion
        Return ficherosconfiguracion
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFicheroConfiguracion() As Int32
        Get
            Return _idFicheroConfiguracion
        End Get
        Set(ByVal value As Int32)
            ' The equality guard makes reassigning the current key a no-op, with no hooks or
            ' notifications.
            If (_idFicheroConfiguracion <> value) Then
                OnidFicheroConfiguracionChanging(value)
                ReportPropertyChanging("idFicheroConfiguracion")
                _idFicheroConfiguracion = StructuralObject.SetValidValue(value, "idFicheroConfiguracion")
                ReportPropertyChanged("idFicheroConfiguracion")
                OnidFicheroConfiguracionChanged()
            End If
        End Set
    End Property
    Private _idFicheroConfiguracion As Int32
    Partial Private Sub OnidFicheroConfiguracionChanging(ByVal value As Int32)
    End Sub
    Partial Private Sub OnidFicheroConfiguracionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Int32)
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Nullable(Of Int32))
            OnidUsuarioChanging(value)
            ReportPropertyChanging("idUsuario")
            ' idUsuario is a plain nullable column, and no navigation property in this class
            ' resolves it to a user.
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
            OnidUsuarioChanged()
        End Set
    End Property
    Private _idUsuario As Nullable(Of Int32)
    Partial Private Sub OnidUsuarioChanging(ByVal value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidUsuarioChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            OnCodigoChanging(value)
            ReportPropertyChanging("Codigo")
            ' Optional code text, accepted as Nothing through the True nullable flag. Nothing here
            ' checks that codes are unique.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
            OnCodigoChanged()
        End Set
    End Property
    Private _Codigo As String
    Partial Private Sub OnCodigoChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodigoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Configuracion() As Byte()
        Get
            ' The getter returns through StructuralObject.GetValidValue rather than the raw field,
            ' the only getter in these entities that does so. A Nothing field comes back as
            ' Nothing.
            Return StructuralObject.GetValidValue(_Configuracion)
        End Get
        Set(ByVal value As Byte())
            OnConfiguracionChanging(value)
            ReportPropertyChanging("Configuracion")
            ' The binary column is nullable, so assigning Nothing clears the stored configuration.
            ' Assigning the same array again still raises both notifications.
            _Configuracion = StructuralObject.SetValidValue(value, True, "Configuracion")
            ReportPropertyChanged("Configuracion")
            OnConfiguracionChanged()
        End Set
    End Property
    Private _Configuracion As Byte()
    Partial Private Sub OnConfiguracionChanging(ByVal value As Byte())
    End Sub
    Partial Private Sub OnConfiguracionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            OnDescripcionChanging(value)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
            OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

End Class
