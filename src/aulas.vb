Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for a classroom of an academic centre, keyed by idAula.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="aulas")>
<DataContractAttribute(IsReference:=True)>
Public Class aulas
    Inherits EntityObject

    Private _idAula As Integer
    Private _idCentroAcademico As Nullable(Of Integer)

    ''' <summary>
    ''' Sets only the key through its property setter, so idCentroAcademico stays Nothing.
    ''' Createaulas(0) raises no change events, because the setter sees 0 as equal to the field's
    ''' default of 0.
    ''' </summary>
    Public Shared Function Createaulas(ByVal idAula As Integer) As aulas
        Dim nuevo As aulas = New aulas
        nuevo.idAula = idAula
        Return nuevo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAula() As Integer
        Get
            Return _idAula
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current key again does nothing. Giving a different key to an entity
            ' already tracked by a context makes Entity Framework throw.
            If (_idAula <> value) Then
                ReportPropertyChanging("idAula")
                _idAula = StructuralObject.SetValidValue(value, "idAula")
                ReportPropertyChanged("idAula")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroAcademico() As Nullable(Of Integer)
        Get
            Return _idCentroAcademico
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' No equality check here, so every assignment raises both events even when the value
            ' is unchanged. Nothing is kept as given, which IsNullable:=True allows.
            ReportPropertyChanging("idCentroAcademico")
            _idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property
End Class
