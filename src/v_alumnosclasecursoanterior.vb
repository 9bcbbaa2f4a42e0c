' Maps the v_alumnosclasecursoanterior entity of calnoriaModel to a change-tracked Entity
' Framework object. The entity key is the pair idAlumno and idclase, which the shared factory
' sets. idNivelTrinityAnterior and ClaseAnterior are optional and start as Nothing. Every setter
' wraps its field write in ReportPropertyChanging and ReportPropertyChanged so the EntityObject
' base sees the edit. Key setters report only when the value actually changes.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="v_alumnosclasecursoanterior"),  _
 [Serializable]()>  _
Public Class v_alumnosclasecursoanterior
    Inherits EntityObject
    
    ''' <summary>
    ''' Fills only the two non-nullable key properties, and both go through their setters. On a
    ''' fresh object a 0 argument raises no notification, because the field already holds 0.
    ''' </summary>
    Public Shared Function Createv_alumnosclasecursoanterior(idAlumno As Integer, idclase As Integer) As v_alumnosclasecursoanterior
        Dim v_alumnosclasecursoanterior As v_alumnosclasecursoanterior = New v_alumnosclasecursoanterior
        v_alumnosclasecursoanterior.idAlumno = idAlumno
        v_alumnosclasecursoanterior.idclase = idclase
        Return v_alumnosclasecursoanterior
    End Function
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAlumno() As Integer
        Get
            Return Me._idAlumno
        End Get
        Set
            ' Equal-value guard: assigning 12 when the field holds 12 stores nothing and raises no
            ' notification. Assigning 15 reports Changing, stores 15, then reports Changed.
            If (Me._idAlumno <> value) Then
                Me.ReportPropertyChanging("idAlumno")
                Me._idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
                Me.ReportPropertyChanged("idAlumno")
            End If
        End Set
    End Property
    Private _idAlumno As Integer
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idclase() As Integer
        Get
            Return Me._idclase
        End Get
        Set
            If (Me._idclase <> value) Then
                Me.ReportPropertyChanging("idclase")
                Me._idclase = StructuralObject.SetValidValue(value, "idclase")
                Me.ReportPropertyChanged("idclase")
            End If
        End Set
    End Property
    Private _idclase As Integer
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idNivelTrinityAnterior() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idNivelTrinityAnterior
        End Get
        Set
            ' Non-key setters have no equality check, so assigning the current value again still
            ' raises both notifications.
            Me.ReportPropertyChanging("idNivelTrinityAnterior")
            Me._idNivelTrinityAnterior = StructuralObject.SetValidValue(value, "idNivelTrinityAnterior")
            Me.ReportPropertyChanged("idNivelTrinityAnterior")
        End Set
    End Property
    Private _idNivelTrinityAnterior As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ClaseAnterior() As String
        Get
            Return Me._ClaseAnterior
        End Get
        Set
            Me.ReportPropertyChanging("ClaseAnterior")
            ' The true argument marks the string as nullable, so Nothing is stored instead of
            ' causing a constraint error.
            Me._ClaseAnterior = StructuralObject.SetValidValue(value, true, "ClaseAnterior")
            Me.ReportPropertyChanged("ClaseAnterior")
        End Set
    End Property
    Private _ClaseAnterior As String
    
End Class
