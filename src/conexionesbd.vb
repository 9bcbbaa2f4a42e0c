Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for a database connection of a group, keyed by idConexionBD.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="conexionesbd")>
<DataContractAttribute(IsReference:=True)>
Public Class conexionesbd
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key. It is written only through idConexionBD, so change
    ''' tracking sees every update.
    ''' </summary>
    Private _idConexionBD As Integer
    Private _idGrupoBD As Nullable(Of Integer)

    ''' <summary>
    ''' Factory that sets only the key. idGrupoBD stays Nothing until it is assigned.
    ''' </summary>
    Public Shared Function Createconexionesbd(ByVal idConexionBD As Integer) As conexionesbd
        Dim nuevo As conexionesbd = New conexionesbd
        nuevo.idConexionBD = idConexionBD
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idConexionBD() As Integer
        Get
            Return _idConexionBD
        End Get
        Set(ByVal value As Integer)
            ' The notification pair is skipped when the key is unchanged, so assigning the same id
            ' again does nothing.
            If (_idConexionBD <> value) Then
                ReportPropertyChanging("idConexionBD")
                _idConexionBD = StructuralObject.SetValidValue(value, "idConexionBD")
                ReportPropertyChanged("idConexionBD")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable both in the model attribute and in the CLR type, so Nothing is accepted and stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGrupoBD() As Nullable(Of Integer)
        Get
            Return _idGrupoBD
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Unlike the key, this setter reports a change on every assignment, even of the same
            ' value, and brackets the write with the changing and changed calls.
            ReportPropertyChanging("idGrupoBD")
            _idGrupoBD = StructuralObject.SetValidValue(value, "idGrupoBD")
            ReportPropertyChanged("idGrupoBD")
        End Set
    End Property
End Class
