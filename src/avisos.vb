Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for a notice to a user from a mail account, keyed by idAviso.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="avisos")>
<DataContractAttribute(IsReference:=True)>
Public Class avisos
    Inherits EntityObject

    ''' <summary>
    ''' Key field, mapped with EntityKeyProperty:=True. It holds 0 until it is assigned.
    ''' </summary>
    Private _idAviso As Integer
    ''' <summary>
    ''' Both foreign-key fields are nullable, so an instance can exist with neither id set.
    ''' </summary>
    Private _idCuenta As Nullable(Of Integer)
    Private _idUsuario As Nullable(Of Integer)

    ''' <summary>
    ''' Only the key is assigned, so idCuenta and idUsuario come back as Nothing. Example:
    ''' Createavisos(5) gives idAviso 5 with both ids empty.
    ''' </summary>
    Public Shared Function Createavisos(ByVal idAviso As Integer) As avisos
        Dim nuevo As avisos = New avisos
        nuevo.idAviso = idAviso
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAviso() As Integer
        Get
            Return _idAviso
        End Get
        Set(ByVal value As Integer)
            ' A write of the same key value is skipped entirely. Changing the key after the entity
            ' is tracked makes Entity Framework throw.
            If (_idAviso <> value) Then
                ReportPropertyChanging("idAviso")
                _idAviso = StructuralObject.SetValidValue(value, "idAviso")
                ReportPropertyChanged("idAviso")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCuenta() As Nullable(Of Integer)
        Get
            Return _idCuenta
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Unlike the key, this setter has no equality check, so assigning the same idCuenta
            ' again still raises both events.
            ReportPropertyChanging("idCuenta")
            _idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
            ReportPropertyChanged("idCuenta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Changing is raised before the write so the tracker keeps the previous value, and
            ' Changed is raised after it so the tracker reads the new one.
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property
End Class
