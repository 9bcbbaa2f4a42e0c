Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for an authorisation granted to a user group, keyed by idAutorizacionGrupo.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="autorizacionesgrupos")>
<DataContractAttribute(IsReference:=True)>
Public Class autorizacionesgrupos
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the key. It holds 0 until Createautorizacionesgrupos or the setter assigns
    ''' it.
    ''' </summary>
    Private _idAutorizacionGrupo As Integer
    Private _idGrupo As Nullable(Of Integer)

    ''' <summary>
    ''' Builds an instance that is not attached to any context, with only the key set, so idGrupo
    ''' stays Nothing. Adding it to a context is left to the caller.
    ''' </summary>
    Public Shared Function Createautorizacionesgrupos(ByVal idAutorizacionGrupo As Integer) As autorizacionesgrupos
        Dim nuevo As autorizacionesgrupos = New autorizacionesgrupos
        nuevo.idAutorizacionGrupo = idAutorizacionGrupo
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAutorizacionGrupo() As Integer
        Get
            Return _idAutorizacionGrupo
        End Get
        Set(ByVal value As Integer)
            If (_idAutorizacionGrupo <> value) Then
                ' Changing is raised before the field changes so the change tracker can record the
                ' old value. Changed, raised after the write, publishes the new one.
                ReportPropertyChanging("idAutorizacionGrupo")
                _idAutorizacionGrupo = StructuralObject.SetValidValue(value, "idAutorizacionGrupo")
                ReportPropertyChanged("idAutorizacionGrupo")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGrupo() As Nullable(Of Integer)
        Get
            Return _idGrupo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' The name string must match the property name exactly, because the tracker looks the
            ' member up by it.
            ReportPropertyChanging("idGrupo")
            ' SetValidValue passes a Nullable(Of Integer) through unchanged, Nothing included.
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
        End Set
    End Property
End Class
