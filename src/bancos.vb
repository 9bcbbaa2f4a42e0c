Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for a bank, keyed by idBanco.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="bancos")>
<DataContractAttribute(IsReference:=True)>
Public Class bancos
    Inherits EntityObject

    Private _idBanco As Integer

    ''' <summary>
    ''' Sets the key, the class's only mapped scalar, and returns an instance that is not yet
    ''' attached to any context.
    ''' </summary>
    Public Shared Function Createbancos(ByVal idBanco As Integer) As bancos
        Dim nuevo As bancos = New bancos
        nuevo.idBanco = idBanco
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idBanco() As Integer
        Get
            Return _idBanco
        End Get
        Set(ByVal value As Integer)
            ' Reassigning the same id raises nothing, so Createbancos(0) leaves the default 0 in
            ' place without events. A new id on a tracked entity throws.
            If (_idBanco <> value) Then
                ReportPropertyChanging("idBanco")
                _idBanco = StructuralObject.SetValidValue(value, "idBanco")
                ' Raised after the write so that listeners read the updated key.
                ReportPropertyChanged("idBanco")
            End If
        End Set
    End Property
End Class
