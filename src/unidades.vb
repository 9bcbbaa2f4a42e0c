' Defines an Entity Framework entity for the "unidades" type of calnoriaModel: a unit keyed by
' idUnidad, with a required order number, an optional description, and optional foreign keys to a
' book or a Trinity level. Each scalar setter brackets its write with change-reporting calls so
' the owning context can track edits. Navigation properties reach related rows through the
' RelationshipManager by association name. The read-only label properties at the end pick between
' the book and the level by whether idLibro has a value, and then read that navigation property
' directly. The matching related entity therefore has to be attached or loaded before any label is
' read.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' IsReference:=true makes the data contract serializer keep object identity, so a graph in which a
''' unit and its related collections point back at each other serializes without endless recursion.
''' </summary>
<System.Serializable(),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="unidades")>  _
Public Class unidades
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new unidades object.
    '''</summary>
    '''<param name="idUnidad">Initial value of the idUnidad property.</param>
    '''<param name="orden">Initial value of the Orden property.</param>
    Public Shared Function Createunidades(ByVal idUnidad As Integer, ByVal orden As Integer) As unidades
        ' Only the two non-nullable scalars are set here; idLibro, idNivelTrinity and Descripcion
        ' stay Nothing until they are assigned.
        Dim unidades As unidades = New unidades()
        unidades.idUnidad = idUnidad
        unidades.Orden = orden
        Return unidades
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idUnidad() As Integer
        Get
            Return Me._idUnidad
        End Get
        Set
            ' Only this key setter skips notification when the value is unchanged; the other
            ' setters report changes even when the same value is assigned again.
            If (Me._idUnidad <> value) Then
                ' Reporting before and after the write lets the state manager capture the original
                ' value and mark the property modified.
                Me.ReportPropertyChanging("idUnidad")
                Me._idUnidad = StructuralObject.SetValidValue(value, "idUnidad")
                Me.ReportPropertyChanged("idUnidad")
            End If
        End Set
    End Property
    Private _idUnidad As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idLibro() As System.Nullable(Of Integer)
        Get
            Return Me._idLibro
        End Get
        Set
            Me.ReportPropertyChanging("idLibro")
            Me._idLibro = StructuralObject.SetValidValue(value, "idLibro")
            Me.ReportPropertyChanged("idLibro")
        End Set
    End Property
    Private _idLibro As System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' The True argument lets SetValidValue accept Nothing, matching IsNullable:=true on
            ' the attribute above.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Orden() As Integer
        Get
            Return Me._Orden
        End Get
        Set
            Me.ReportPropertyChanging("Orden")
            ' This overload takes no nullability flag, because Orden is a non-nullable Integer
            ' mapped with IsNullable:=false.
            Me._Orden = StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property
    Private _Orden As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idNivelTrinity() As System.Nullable(Of Integer)
        Get
            Return Me._idNivelTrinity
        End Get
        Set
            Me.ReportPropertyChanging("idNivelTrinity")
            Me._idNivelTrinity = StructuralObject.SetValidValue(value, "idNivelTrinity")
            Me.ReportPropertyChanged("idNivelTrinity")
        End Set
    End Property
    Private _idNivelTrinity As System.Nullable(Of Integer)
    
    #End Region
    
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesporunidad_unidades", "calificacionesporunidad")>  _
    Public Property calificacionesporunidad() As EntityCollection(Of calificacionesporunidad)
        Get
            ' The association string and role name must match the EDM relationship exactly, or the
            ' relationship manager cannot find the end.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificacionesporunidad)("calnoriaModel.calificacionesporunidad_unidades", "calificacionesporunidad")
        End Get
        Set
            ' Assigning Nothing is ignored, so the existing tracked collection stays in place; a
            ' non-null value is wired in as this end's collection.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificacionesporunidad)("calnoriaModel.calificacionesporunidad_unidades", "calificacionesporunidad", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "unidades_libros", "libros")>  _
    Public Property libros() As libros
        Get
            ' Returns Nothing when the reference is not loaded or no book is related. Assigning
            ' Value changes the relationship itself, not just a local field.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.unidades_libros", "libros").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.unidades_libros", "libros").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property librosReference() As EntityReference(Of libros)
        Get
            ' Exposes the EntityReference wrapper, giving access to loading and to the related key
            ' without fetching the book.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.unidades_libros", "libros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of libros)("calnoriaModel.unidades_libros", "libros", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "unidades_nivelestrinity", "nivelestrinity")>  _
    Public Property nivelestrinity() As nivelestrinity
        Get
            ' Behaves like libros, but for the Trinity level association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.unidades_nivelestrinity", "nivelestrinity").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.unidades_nivelestrinity", "nivelestrinity").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property nivelestrinityReference() As EntityReference(Of nivelestrinity)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.unidades_nivelestrinity", "nivelestrinity")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of nivelestrinity)("calnoriaModel.unidades_nivelestrinity", "nivelestrinity", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosunidades_unidades", "objetivosunidades")>  _
    Public Property objetivosunidades() As EntityCollection(Of objetivosunidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosunidades)("calnoriaModel.objetivosunidades_unidades", "objetivosunidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosunidades)("calnoriaModel.objetivosunidades_unidades", "objetivosunidades", value)
            End If
        End Set
    End Property
    
    #End Region
    
    Public ReadOnly Property OrdenDescripcion() As String
        Get
            ' Because + binds tighter than &, " " + Descripcion is built first; a Nothing
            ' description yields just a space. Example: Orden 3 and Descripcion "Intro" give "03
            ' Intro"; Orden 12 stays "12" because PadLeft only pads to two characters.
            Return Orden.ToString.PadLeft(2, "0"c) & " " + Descripcion
        End Get
    End Property
    
    Public ReadOnly Property LibroONivel() As String
        Get
            
            ' The branch depends only on idLibro. A unit with a book id reads the book title, and
            ' any other unit reads the level description, so that related entity must be
            ' reachable.
            If idLibro.HasValue Then
                Return libros.Titulo
                
            Else
                Return nivelestrinity.Descripcion
            End If
            
        End Get
    End Property
    
    Public ReadOnly Property Tipo() As String
        Get
            ' Uses the same idLibro test as LibroONivel, so the type word always names the source
            ' that LibroONivel reads.
            Return If(idLibro.HasValue, "Libro", "Trinity")
        End Get
    End Property
    
    Public ReadOnly Property DescripcionDetallada() As String
        Get
            ' Example: a unit with a book titled "T", Orden 5 and Descripcion "Intro" yields
            ' "Libro T.-05 Intro"; the part after ".-" matches OrdenDescripcion.
            Return Me.Tipo & " " & Me.LibroONivel & ".-" & Orden.ToString.PadLeft(2, "0"c) & " " + Descripcion
        End Get
    End Property
End Class
