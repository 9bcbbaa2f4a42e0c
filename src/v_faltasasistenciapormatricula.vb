' Maps the v_faltasasistenciapormatricula entity of calnoriaModel to a change-tracked Entity
' Framework object. It has two properties, idMatricula and Faltas, and both are non-nullable and
' part of the key. The factory sets both, and each setter reports to the EntityObject base only
' when the new value differs.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="v_faltasasistenciapormatricula"),  _
 [Serializable]()>  _
Public Class v_faltasasistenciapormatricula
    Inherits EntityObject
    
    Public Shared Function Createv_faltasasistenciapormatricula(idMatricula As Integer, faltas As Long) As v_faltasasistenciapormatricula
        Dim v_faltasasistenciapormatricula As v_faltasasistenciapormatricula = New v_faltasasistenciapormatricula
        v_faltasasistenciapormatricula.idMatricula = idMatricula
        ' Faltas is a Long, so the factory takes a Long, and an Integer count widens implicitly
        ' when passed.
        v_faltasasistenciapormatricula.Faltas = faltas
        Return v_faltasasistenciapormatricula
    End Function
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idMatricula() As Integer
        Get
            Return Me._idMatricula
        End Get
        Set
            If (Me._idMatricula <> value) Then
                Me.ReportPropertyChanging("idMatricula")
                Me._idMatricula = StructuralObject.SetValidValue(value, "idMatricula")
                Me.ReportPropertyChanged("idMatricula")
            End If
        End Set
    End Property
    Private _idMatricula As Integer
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Faltas() As Long
        Get
            Return Me._Faltas
        End Get
        Set
            ' Faltas is a key member, so assigning 4 over 4 raises nothing. Going from 4 to 5
            ' reports the change before and after the store.
            If (Me._Faltas <> value) Then
                Me.ReportPropertyChanging("Faltas")
                Me._Faltas = StructuralObject.SetValidValue(value, "Faltas")
                Me.ReportPropertyChanged("Faltas")
            End If
        End Set
    End Property
    Private _Faltas As Long
    
End Class
