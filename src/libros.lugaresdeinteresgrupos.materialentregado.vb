Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' Defines three Entity Framework entity classes, libros, lugaresdeinteresgrupos and
''' materialentregado, each deriving from EntityObject and mapped by attribute to an entity type of
''' the calnoriaModel conceptual model. Scalar values live in private backing fields. Every scalar
''' setter wraps the write in ReportPropertyChanging and ReportPropertyChanged so the change tracker
''' sees the old and the new value, and key setters also skip both calls when the value is
''' unchanged. Navigation properties hold no state of their own: they ask the entity's
''' RelationshipManager for the collection or reference named by a relationship and a target role,
''' so those strings must match the model exactly. Each shared Create function builds a detached
''' instance with only the non-nullable scalars set.
''' </summary>
<Serializable()>  _
<System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="libros")>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class libros
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    ''' <summary>
    ''' Backing field for the entity key; it starts at 0 on a new instance, which matters for the
    ''' equality guard in the idLibro setter.
    ''' </summary>
    Private _idLibro As Integer
    
    Private _Titulo As String
    
    Private _Editorial As String
    
    ''' <summary>
    ''' Nullable(Of Date) so the column can hold no value; Nothing here means no FechaBaja is
    ''' recorded, not a default date.
    ''' </summary>
    Private _FechaBaja As Nullable(Of Date)
    
    ''' <summary>
    ''' Starts as False on a new instance; Createlibros always overwrites it through the property
    ''' setter.
    ''' </summary>
    Private _EsLibroEscolar As Boolean
    
    ''' <summary>
    ''' Plain Integer backing field; a new instance holds 0 until Createlibros or a caller sets it.
    ''' </summary>
    Private _idTipoLibro As Integer
    
    '''<summary>
    '''Crear un nuevo objeto libros.
    '''</summary>
    '''<param name="idLibro">Propiedad idLibro inicial del objeto libros.</param>
    '''<param name="esLibroEscolar">Propiedad esLibroEscolar inicial del objeto libros.</param>
    '''<param name="idTipoLibro">Propiedad idTipoLibro inicial del objeto libros.</param>
    Public Shared Function Createlibros(idLibro As Integer, esLibroEscolar As Boolean, idTipoLibro As Integer) As libros
        ' Creates a detached libros with only the three non-nullable scalars set. For example,
        ' Createlibros(5, True, 2) yields idLibro 5, EsLibroEscolar True and idTipoLibro 2, with
        ' Titulo, Editorial and FechaBaja Nothing and no related entities. The result is not added
        ' to any context, so the caller must add or attach it before SaveChanges can persist it.
        Dim libros As libros = New libros()
        ' Goes through the property setter rather than the field, so change reporting runs.
        ' Because the field starts at 0, passing idLibro 0 fails the setter's inequality test and
        ' reports nothing at all.
        libros.idLibro = idLibro
        ' Unlike idLibro, this setter has no equality guard, so assigning False to the default
        ' False still raises both change notifications.
        libros.EsLibroEscolar = esLibroEscolar
        libros.idTipoLibro = idTipoLibro
        Return libros
    End Function
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada idLibro.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idLibro() As Integer
        Get
            Return Me._idLibro
        End Get
        Set
            ' Skips the whole update when the key is unchanged. Re-assigning the same key value
            ' then sends nothing to the change tracker, which would otherwise see the key of a
            ' tracked entity being modified.
            If (Me._idLibro <> value) Then
                ' Must come before the field write so the tracker can capture the original value;
                ' ReportPropertyChanged after the write records the new one. Reversing the order
                ' would make the tracker see the new value as the old one.
                Me.ReportPropertyChanging("idLibro")
                ' For a non-nullable Integer, SetValidValue returns the value as given; the
                ' property name is passed for error reporting.
                Me._idLibro = StructuralObject.SetValidValue(value, "idLibro")
                Me.ReportPropertyChanged("idLibro")
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada Titulo.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Titulo() As String
        Get
            Return Me._Titulo
        End Get
        Set
            ' There is no equality check here, so assigning the same Titulo again still reports a
            ' change to the tracker.
            Me.ReportPropertyChanging("Titulo")
            ' The True argument tells SetValidValue that Nothing is allowed, matching
            ' IsNullable:=true in the attribute above. With False it would raise a constraint
            ' error on Nothing.
            Me._Titulo = StructuralObject.SetValidValue(value, true, "Titulo")
            Me.ReportPropertyChanged("Titulo")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada Editorial.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Editorial() As String
        Get
            Return Me._Editorial
        End Get
        Set
            Me.ReportPropertyChanging("Editorial")
            ' Same nullable-string rule as Titulo: Nothing is stored as given and an empty string
            ' stays an empty string.
            Me._Editorial = StructuralObject.SetValidValue(value, true, "Editorial")
            Me.ReportPropertyChanged("Editorial")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada FechaBaja.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            ' The Nullable(Of Date) overload passes both a date and Nothing through unchanged.
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada EsLibroEscolar.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EsLibroEscolar() As Boolean
        Get
            Return Me._EsLibroEscolar
        End Get
        Set
            Me.ReportPropertyChanging("EsLibroEscolar")
            ' A Boolean cannot be Nothing, so the value always passes validation; only the change
            ' notifications surround the write.
            Me._EsLibroEscolar = StructuralObject.SetValidValue(value, "EsLibroEscolar")
            Me.ReportPropertyChanged("EsLibroEscolar")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada idTipoLibro.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idTipoLibro() As Integer
        Get
            Return Me._idTipoLibro
        End Get
        Set
            Me.ReportPropertyChanging("idTipoLibro")
            ' idTipoLibro is not a key, so there is no inequality guard and every assignment
            ' reports a change, even an identical one.
            Me._idTipoLibro = StructuralObject.SetValidValue(value, "idTipoLibro")
            Me.ReportPropertyChanged("idTipoLibro")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada clases
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clases_01_librostexto", "clases")>  _
    Public Property clases() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clases)
        Get
            ' Returns the collection the RelationshipManager keeps for the clases_01_librostexto
            ' relationship, target role clases. The same collection object serves repeated reads
            ' on one entity, so adding to or removing from it changes the relationship tracked for
            ' this entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_01_librostexto", "clases")
        End Get
        Set
            ' A Nothing value is ignored, so deserializing or assigning no collection leaves the
            ' existing one in place. A non-null collection is handed to
            ' InitializeRelatedCollection to become this entity's end of the relationship.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_01_librostexto", "clases", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada clases1
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clases_02_libroslectura1", "clases")>  _
    Public Property clases1() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clases)
        Get
            ' Same target type as clases but a different relationship, clases_02_libroslectura1. A
            ' clases entity linked to this libros through both relationships appears in both
            ' collections, independently.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_02_libroslectura1", "clases")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_02_libroslectura1", "clases", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada clases2
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clases_03_libroslectura2", "clases")>  _
    Public Property clases2() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clases)
        Get
            ' Third distinct relationship to clases, clases_03_libroslectura2; its membership is
            ' tracked separately from clases, clases1 and clases3.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_03_libroslectura2", "clases")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_03_libroslectura2", "clases", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada clases3
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clases_04_libroslectura3", "clases")>  _
    Public Property clases3() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clases)
        Get
            ' Fourth relationship to clases, clases_04_libroslectura3. The relationship name, not
            ' the property name, decides which association this collection represents.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_04_libroslectura3", "clases")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_04_libroslectura3", "clases", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada clasesrefuerzo
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clasesrefuerzos_libros", "clasesrefuerzo")>  _
    Public Property clasesrefuerzo() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clasesrefuerzo)
        Get
            ' The relationship name clasesrefuerzos_libros differs from the role name
            ' clasesrefuerzo; both strings are needed to find this end in the model.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clasesrefuerzo)("calnoriaModel.clasesrefuerzos_libros", "clasesrefuerzo")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clasesrefuerzo)("calnoriaModel.clasesrefuerzos_libros", "clasesrefuerzo", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada enumeraciones
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "libros_tipos", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Reads Value from the single-valued reference for libros_tipos. It returns Nothing
            ' when no enumeraciones entity is attached or loaded for this end, so callers must
            ' handle Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.libros_tipos", "enumeraciones").Value
        End Get
        Set
            ' Assigning Value replaces the related enumeraciones entity, and assigning Nothing
            ' clears the relationship. The reference object itself is kept.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.libros_tipos", "enumeraciones").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada enumeracionesReference
    '''</summary>
    <Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' Exposes the EntityReference behind enumeraciones, for the same relationship and
            ' role, so callers can use its Load and IsLoaded members. Browsable(false) hides it
            ' from property grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.libros_tipos", "enumeraciones")
        End Get
        Set
            ' Nothing is ignored; a non-null reference is installed through
            ' InitializeRelatedReference in place of the one the manager holds.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.libros_tipos", "enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada lecciones_obsoleto
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "lecciones_libros", "lecciones_obsoleto")>  _
    Public Property lecciones_obsoleto() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of lecciones_obsoleto)
        Get
            ' Collection for lecciones_libros, role lecciones_obsoleto; it works like the other
            ' collection properties, and XmlIgnore and SoapIgnore keep it out of XML and SOAP
            ' output while DataMember keeps it in data-contract serialization.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of lecciones_obsoleto)("calnoriaModel.lecciones_libros", "lecciones_obsoleto")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of lecciones_obsoleto)("calnoriaModel.lecciones_libros", "lecciones_obsoleto", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada matriculas
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_libros", "matriculas")>  _
    Public Property matriculas() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of matriculas)
        Get
            ' Collection of matriculas entities related through matriculas_libros; it is read and
            ' written through the RelationshipManager like the others.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_libros", "matriculas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_libros", "matriculas", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada productos
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "productos_libros", "productos")>  _
    Public Property productos() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of productos)
        Get
            ' Collection of productos related through productos_libros; mutating the returned
            ' collection changes this entity's tracked relationships.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of productos)("calnoriaModel.productos_libros", "productos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of productos)("calnoriaModel.productos_libros", "productos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada temariosbase_obsoleto
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "temariosbase_libros", "temariosbase_obsoleto")>  _
    Public Property temariosbase_obsoleto() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of temariosbase_obsoleto)
        Get
            ' Collection for temariosbase_libros, role temariosbase_obsoleto; it is handled like
            ' every other collection end in this class.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of temariosbase_obsoleto)("calnoriaModel.temariosbase_libros", "temariosbase_obsoleto")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of temariosbase_obsoleto)("calnoriaModel.temariosbase_libros", "temariosbase_obsoleto", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada unidades
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "unidades_libros", "unidades")>  _
    Public Property unidades() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of unidades)
        Get
            ' Collection of unidades related through unidades_libros; NumeroUnidades below reads
            ' its count.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of unidades)("calnoriaModel.unidades_libros", "unidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of unidades)("calnoriaModel.unidades_libros", "unidades", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Computed from the unidades collection and not mapped, since it carries no EdmScalarProperty
    ''' attribute, so it never becomes a column.
    ''' </summary>
    Public ReadOnly Property NumeroUnidades As Integer 
        Get
            ' Count covers only the entities currently in the related collection, as loaded or
            ' added. On a new or detached entity whose unidades were never filled it returns 0,
            ' whatever the database holds.
            Return unidades.Count 
        End Get
    End Property
End Class

''' <summary>
''' Entity for the lugaresdeinteresgrupos type: key idLugar, four nullable strings, the non-nullable
''' idGrupoAlumnos, and a single reference to gruposalumnos.
''' </summary>
<Serializable()>  _
<System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="lugaresdeinteresgrupos")>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class lugaresdeinteresgrupos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    ''' <summary>
    ''' Key backing field; it starts at 0, so setting idLugar to 0 on a new instance reports no
    ''' change.
    ''' </summary>
    Private _idLugar As Integer
    
    Private _email As String
    
    Private _Descripcion As String
    
    Private _Direccion As String
    
    Private _Telefono As String
    
    ''' <summary>
    ''' Non-nullable Integer; it starts at 0 until Createlugaresdeinteresgrupos or a caller sets it.
    ''' </summary>
    Private _idGrupoAlumnos As Integer
    
    '''<summary>
    '''Crear un nuevo objeto lugaresdeinteresgrupos.
    '''</summary>
    '''<param name="idLugar">Propiedad idLugar inicial del objeto lugaresdeinteresgrupos.</param>
    '''<param name="idGrupoAlumnos">Propiedad idGrupoAlumnos inicial del objeto lugaresdeinteresgrupos.</param>
    Public Shared Function Createlugaresdeinteresgrupos(idLugar As Integer, idGrupoAlumnos As Integer) As lugaresdeinteresgrupos
        ' Builds a detached instance; for example, Createlugaresdeinteresgrupos(7, 3) gives
        ' idLugar 7 and idGrupoAlumnos 3, with email, Descripcion, Direccion and Telefono left as
        ' Nothing.
        Dim lugaresdeinteresgrupos As lugaresdeinteresgrupos = New lugaresdeinteresgrupos()
        ' Assigned through the property so the key guard and change reporting apply.
        lugaresdeinteresgrupos.idLugar = idLugar
        lugaresdeinteresgrupos.idGrupoAlumnos = idGrupoAlumnos
        Return lugaresdeinteresgrupos
    End Function
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada idLugar.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idLugar() As Integer
        Get
            Return Me._idLugar
        End Get
        Set
            ' Same guard as the libros key: an unchanged key reaches neither the change
            ' notifications nor the field write.
            If (Me._idLugar <> value) Then
                Me.ReportPropertyChanging("idLugar")
                Me._idLugar = StructuralObject.SetValidValue(value, "idLugar")
                Me.ReportPropertyChanged("idLugar")
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada email.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property email() As String
        Get
            Return Me._email
        End Get
        Set
            Me.ReportPropertyChanging("email")
            ' True marks email as nullable, so Nothing is stored; the value is otherwise passed
            ' through without format checks.
            Me._email = StructuralObject.SetValidValue(value, true, "email")
            Me.ReportPropertyChanged("email")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada Descripcion.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' Nullable string, stored as given; there is no equality guard, so identical values
            ' still report a change.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada Direccion.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Direccion() As String
        Get
            Return Me._Direccion
        End Get
        Set
            Me.ReportPropertyChanging("Direccion")
            ' Same nullable-string handling as email and Descripcion.
            Me._Direccion = StructuralObject.SetValidValue(value, true, "Direccion")
            Me.ReportPropertyChanged("Direccion")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada Telefono.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Telefono() As String
        Get
            Return Me._Telefono
        End Get
        Set
            Me.ReportPropertyChanging("Telefono")
            ' Stored as a string with no format check; Nothing is allowed.
            Me._Telefono = StructuralObject.SetValidValue(value, true, "Telefono")
            Me.ReportPropertyChanged("Telefono")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada idGrupoAlumnos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idGrupoAlumnos() As Integer
        Get
            Return Me._idGrupoAlumnos
        End Get
        Set
            Me.ReportPropertyChanging("idGrupoAlumnos")
            ' This setter always reports a change, even when the value is the same.
            Me._idGrupoAlumnos = StructuralObject.SetValidValue(value, "idGrupoAlumnos")
            Me.ReportPropertyChanged("idGrupoAlumnos")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada gruposalumnos
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "lugaresdeinteres_gruposalumnos", "gruposalumnos")>  _
    Public Property gruposalumnos() As gruposalumnos
        Get
            ' Returns the related gruposalumnos through lugaresdeinteres_gruposalumnos, or Nothing
            ' when none is attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.lugaresdeinteres_gruposalumnos", "gruposalumnos").Value
        End Get
        Set
            ' Setting Nothing clears the relationship; setting an entity links this
            ' lugaresdeinteresgrupos to it in the RelationshipManager.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.lugaresdeinteres_gruposalumnos", "gruposalumnos").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada gruposalumnosReference
    '''</summary>
    <Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property gruposalumnosReference() As EntityReference(Of gruposalumnos)
        Get
            ' Gives the EntityReference for the same relationship as gruposalumnos, so both
            ' properties see one shared reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.lugaresdeinteres_gruposalumnos", "gruposalumnos")
        End Get
        Set
            ' A Nothing value is ignored so the existing reference survives; otherwise the given
            ' reference is installed for this end.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposalumnos)("calnoriaModel.lugaresdeinteres_gruposalumnos", "gruposalumnos", value)
            End If
        End Set
    End Property
    
End Class

''' <summary>
''' Entity for the materialentregado type: key idMaterial, a nullable Descripcion, two nullable
''' dates, the non-nullable idProfesor, and a single reference to profesores.
''' </summary>
<Serializable()>  _
<System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="materialentregado")>  _
<DataContractAttribute(IsReference:=true)>  _
Public Class materialentregado
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    Private _idMaterial As Integer
    
    Private _Descripcion As String
    
    ''' <summary>
    ''' Nothing means no FechaEntrega is recorded.
    ''' </summary>
    Private _FechaEntrega As Nullable(Of Date)
    
    ''' <summary>
    ''' Independent of FechaEntrega; nothing here orders the two dates or requires one before the
    ''' other.
    ''' </summary>
    Private _FechaRecogida As Nullable(Of Date)
    
    ''' <summary>
    ''' Non-nullable Integer; it starts at 0 until set.
    ''' </summary>
    Private _idProfesor As Integer
    
    '''<summary>
    '''Crear un nuevo objeto materialentregado.
    '''</summary>
    '''<param name="idMaterial">Propiedad idMaterial inicial del objeto materialentregado.</param>
    '''<param name="idProfesor">Propiedad idProfesor inicial del objeto materialentregado.</param>
    Public Shared Function Creatematerialentregado(idMaterial As Integer, idProfesor As Integer) As materialentregado
        ' Creatematerialentregado(4, 9) yields idMaterial 4 and idProfesor 9, with Descripcion and
        ' both dates Nothing and no profesores attached; the caller must add it to a context to
        ' persist it.
        Dim materialentregado As materialentregado = New materialentregado()
        materialentregado.idMaterial = idMaterial
        materialentregado.idProfesor = idProfesor
        Return materialentregado
    End Function
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada idMaterial.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idMaterial() As Integer
        Get
            Return Me._idMaterial
        End Get
        Set
            ' The key guard skips notifications and the write when the value is unchanged, as for
            ' the other key properties.
            If (Me._idMaterial <> value) Then
                Me.ReportPropertyChanging("idMaterial")
                Me._idMaterial = StructuralObject.SetValidValue(value, "idMaterial")
                Me.ReportPropertyChanged("idMaterial")
            End If
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada Descripcion.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            ' Nullable string; Nothing passes validation because of the True argument.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada FechaEntrega.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaEntrega() As Nullable(Of Date)
        Get
            Return Me._FechaEntrega
        End Get
        Set
            Me.ReportPropertyChanging("FechaEntrega")
            ' Nothing or any date passes through unchanged; the change is reported even if the
            ' value is the same.
            Me._FechaEntrega = StructuralObject.SetValidValue(value, "FechaEntrega")
            Me.ReportPropertyChanged("FechaEntrega")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada FechaRecogida.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaRecogida() As Nullable(Of Date)
        Get
            Return Me._FechaRecogida
        End Get
        Set
            Me.ReportPropertyChanging("FechaRecogida")
            ' Same handling as FechaEntrega; no comparison between the two dates is made.
            Me._FechaRecogida = StructuralObject.SetValidValue(value, "FechaRecogida")
            Me.ReportPropertyChanged("FechaRecogida")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada idProfesor.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false), Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idProfesor() As Integer
        Get
            Return Me._idProfesor
        End Get
        Set
            Me.ReportPropertyChanging("idProfesor")
            ' No guard, so every assignment reports a change.
            Me._idProfesor = StructuralObject.SetValidValue(value, "idProfesor")
            Me.ReportPropertyChanged("idProfesor")
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada profesores
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "materialentregado_profesor", "profesores")>  _
    Public Property profesores() As profesores
        Get
            ' Returns the related profesores through materialentregado_profesor, or Nothing when
            ' none is attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.materialentregado_profesor", "profesores").Value
        End Get
        Set
            ' Replaces or clears the related profesores; the EntityReference object itself stays
            ' the same.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.materialentregado_profesor", "profesores").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No hay documentación disponible de propiedad para la propiedad desarrollada profesoresReference
    '''</summary>
    <Browsable(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            ' Exposes the underlying EntityReference for this relationship so callers can load or
            ' inspect it; it is hidden from designers by Browsable(false).
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.materialentregado_profesor", "profesores")
        End Get
        Set
            ' Nothing is ignored; a supplied reference is installed through
            ' InitializeRelatedReference in place of the current one.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.materialentregado_profesor", "profesores", value)
            End If
        End Set
    End Property
    
End Class
