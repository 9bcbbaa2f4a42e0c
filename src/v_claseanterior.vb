' Maps the v_claseanterior entity of calnoriaModel to a change-tracked Entity Framework object.
' Its key pair, idAlumno plus idclase, matches v_alumnosclasecursoanterior, and it adds an
' optional DescripcionNivelTrinityAnterior string. The shared factory sets only the two keys, and
' the three other properties stay Nothing until assigned. Each setter reports before and after
' writing its backing field, so the EntityObject base sees both the old and the new value.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' IsReference:=true makes the data contract serializer write a shared instance once and refer to
''' it afterwards. A graph that holds this entity more than once therefore keeps a single copy.
''' </summary>
<DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="v_claseanterior"),  _
 [Serializable]()>  _
Public Class v_claseanterior
    Inherits EntityObject
    
    ''' <summary>
    ''' New alone leaves both keys at 0. This factory assigns them through the setters, so any
    ''' non-zero value raises the change notifications.
    ''' </summary>
    Public Shared Function Createv_claseanterior(idAlumno As Integer, idclase As Integer) As v_claseanterior
        Dim v_claseanterior As v_claseanterior = New v_claseanterior
        v_claseanterior.idAlumno = idAlumno
        v_claseanterior.idclase = idclase
        Return v_claseanterior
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
            ' Only key setters skip unchanged values, so reassigning idAlumno from 8 to 8 is
            ' silent.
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
            Me._ClaseAnterior = StructuralObject.SetValidValue(value, true, "ClaseAnterior")
            Me.ReportPropertyChanged("ClaseAnterior")
        End Set
    End Property
    Private _ClaseAnterior As String
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescripcionNivelTrinityAnterior() As String
        Get
            Return Me._DescripcionNivelTrinityAnterior
        End Get
        Set
            Me.ReportPropertyChanging("DescripcionNivelTrinityAnterior")
            ' Nothing is accepted because the second argument marks the string as nullable,
            ' matching IsNullable:=true on the attribute.
            Me._DescripcionNivelTrinityAnterior = StructuralObject.SetValidValue(value, true, "DescripcionNivelTrinityAnterior")
            Me.ReportPropertyChanged("DescripcionNivelTrinityAnterior")
        End Set
    End Property
    Private _DescripcionNivelTrinityAnterior As String
    
End Class
