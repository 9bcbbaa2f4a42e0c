Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for a class agenda entry, keyed by idAgenda.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="agenda")>
<DataContractAttribute(IsReference:=True)>
Public Class agenda
    Inherits EntityObject

    ''' <summary>
    ''' Starts at 0, so with Createagenda(0) the key setter's equality check skips both
    ''' notifications.
    ''' </summary>
    Private _idAgenda As Integer
    Private _idClase As Nullable(Of Integer)

    ''' <summary>
    ''' Only the key is assigned, so idClase starts as Nothing.
    ''' </summary>
    Public Shared Function Createagenda(ByVal idAgenda As Integer) As agenda
        Dim nuevo As agenda = New agenda
        nuevo.idAgenda = idAgenda
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAgenda() As Integer
        Get
            Return _idAgenda
        End Get
        Set(ByVal value As Integer)
            ' The guard leaves an unchanged key unreported. A reported key change is refused once
            ' the entity is tracked, so set idAgenda before attaching.
            If (_idAgenda <> value) Then
                ReportPropertyChanging("idAgenda")
                _idAgenda = StructuralObject.SetValidValue(value, "idAgenda")
                ReportPropertyChanged("idAgenda")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idClase() As Nullable(Of Integer)
        Get
            Return _idClase
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' There is no equality check here, so assigning the current idClase still raises both
            ' notifications. Nothing is accepted because the member is nullable.
            ReportPropertyChanging("idClase")
            _idClase = StructuralObject.SetValidValue(value, "idClase")
            ReportPropertyChanged("idClase")
        End Set
    End Property
End Class
