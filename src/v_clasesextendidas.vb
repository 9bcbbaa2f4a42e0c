' Maps the v_clasesextendidas entity of calnoriaModel to a change-tracked Entity Framework object.
' Its key combines three parts: NumeroAlumnos, idClase and AnnosConMismoLibro. The shared factory
' sets just those three, and the descriptive strings, aula and the nullable idprofesor stay
' Nothing until filled. Identity comes from all three key values together, so two rows with the
' same idClase but a different NumeroAlumnos or AnnosConMismoLibro are distinct entities. Key
' setters compare before reporting, while the other setters always report.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="v_clasesextendidas"),  _
 [Serializable]()>  _
Public Class v_clasesextendidas
    Inherits EntityObject
    
    ''' <summary>
    ''' Arguments map by position to the three key properties. For example,
    ''' Createv_clasesextendidas(20, 3, 2) gives NumeroAlumnos 20, idClase 3 and AnnosConMismoLibro
    ''' 2.
    ''' </summary>
    Public Shared Function Createv_clasesextendidas(numeroAlumnos As Long, idClase As Integer, annosConMismoLibro As Integer) As v_clasesextendidas
        Dim v_clasesextendidas As v_clasesextendidas = New v_clasesextendidas
        v_clasesextendidas.NumeroAlumnos = numeroAlumnos
        v_clasesextendidas.idClase = idClase
        v_clasesextendidas.AnnosConMismoLibro = annosConMismoLibro
        Return v_clasesextendidas
    End Function
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescripcionClase() As String
        Get
            Return Me._DescripcionClase
        End Get
        Set
            Me.ReportPropertyChanging("DescripcionClase")
            ' Passing true lets DescripcionClase hold Nothing. With no equality guard, assigning
            ' the same text again still raises both notifications.
            Me._DescripcionClase = StructuralObject.SetValidValue(value, true, "DescripcionClase")
            Me.ReportPropertyChanged("DescripcionClase")
        End Set
    End Property
    Private _DescripcionClase As String
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroAlumnos() As Long
        Get
            Return Me._NumeroAlumnos
        End Get
        Set
            ' NumeroAlumnos is a Long and part of the key. The comparison keeps a same-value
            ' assignment from producing change notifications on a key member.
            If (Me._NumeroAlumnos <> value) Then
                Me.ReportPropertyChanging("NumeroAlumnos")
                Me._NumeroAlumnos = StructuralObject.SetValidValue(value, "NumeroAlumnos")
                Me.ReportPropertyChanged("NumeroAlumnos")
            End If
        End Set
    End Property
    Private _NumeroAlumnos As Long
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idClase() As Integer
        Get
            Return Me._idClase
        End Get
        Set
            ' Same guard as NumeroAlumnos: changing idClase from 3 to 4 reports Changing, stores
            ' 4, then reports Changed.
            If (Me._idClase <> value) Then
                Me.ReportPropertyChanging("idClase")
                Me._idClase = StructuralObject.SetValidValue(value, "idClase")
                Me.ReportPropertyChanged("idClase")
            End If
        End Set
    End Property
    Private _idClase As Integer
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DescripcionNivelTrinity() As String
        Get
            Return Me._DescripcionNivelTrinity
        End Get
        Set
            Me.ReportPropertyChanging("DescripcionNivelTrinity")
            Me._DescripcionNivelTrinity = StructuralObject.SetValidValue(value, true, "DescripcionNivelTrinity")
            Me.ReportPropertyChanged("DescripcionNivelTrinity")
        End Set
    End Property
    Private _DescripcionNivelTrinity As String
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreProfesor() As String
        Get
            Return Me._NombreProfesor
        End Get
        Set
            ' NombreProfesor sits beside idprofesor, but no code ties them together. Each is set
            ' and reported on its own.
            Me.ReportPropertyChanging("NombreProfesor")
            Me._NombreProfesor = StructuralObject.SetValidValue(value, true, "NombreProfesor")
            Me.ReportPropertyChanged("NombreProfesor")
        End Set
    End Property
    Private _NombreProfesor As String
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idprofesor() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idprofesor
        End Get
        Set
            ' idprofesor is Nullable(Of Integer), so the SetValidValue overload without a nullable
            ' flag is used and Nothing is stored as an empty value.
            Me.ReportPropertyChanging("idprofesor")
            Me._idprofesor = StructuralObject.SetValidValue(value, "idprofesor")
            Me.ReportPropertyChanged("idprofesor")
        End Set
    End Property
    Private _idprofesor As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TituloLibroTexto() As String
        Get
            Return Me._TituloLibroTexto
        End Get
        Set
            Me.ReportPropertyChanging("TituloLibroTexto")
            Me._TituloLibroTexto = StructuralObject.SetValidValue(value, true, "TituloLibroTexto")
            Me.ReportPropertyChanged("TituloLibroTexto")
        End Set
    End Property
    Private _TituloLibroTexto As String
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AnnosConMismoLibro() As Integer
        Get
            Return Me._AnnosConMismoLibro
        End Get
        Set
            ' AnnosConMismoLibro is the third key part and is not nullable. On an object built
            ' with New instead of the factory, it stays at 0.
            If (Me._AnnosConMismoLibro <> value) Then
                Me.ReportPropertyChanging("AnnosConMismoLibro")
                Me._AnnosConMismoLibro = StructuralObject.SetValidValue(value, "AnnosConMismoLibro")
                Me.ReportPropertyChanged("AnnosConMismoLibro")
            End If
        End Set
    End Property
    Private _AnnosConMismoLibro As Integer
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property aula() As String
        Get
            Return Me._aula
        End Get
        Set
            Me.ReportPropertyChanging("aula")
            ' aula accepts Nothing through the true flag, like the other optional strings in this
            ' class.
            Me._aula = StructuralObject.SetValidValue(value, true, "aula")
            Me.ReportPropertyChanged("aula")
        End Set
    End Property
    Private _aula As String
    
End Class
