' Maps one row of the calnoriaModel enumeraciones entity set onto an Entity Framework
' EntityObject. The row holds a code, a description, five free-text slots, two optional numbers,
' an optional order, a Boolean flag and a group id. Each scalar setter wraps its field write in
' ReportPropertyChanging and ReportPropertyChanged, so the object context's change tracker and any
' PropertyChanging or PropertyChanged listeners see the edit, and it validates the value through
' StructuralObject.SetValidValue. Every navigation property reaches related rows through this
' entity's RelationshipManager, using an association name and a target role: a collection for each
' dependent set, and one reference to the owning gruposenumeraciones. ObtieneResultadosTrinity
' queries the rows of one group on its first call and keeps them in a Shared field for every later
' call.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.Data.Entity.Infrastructure

''' <summary>
''' Serializable together with DataContract(IsReference:=True) lets the entity pass through binary
''' and data-contract serialization. IsReference keeps object identity, so a graph in which this
''' value and its related rows point back at each other is written once per object instead of
''' recursing. EdmEntityTypeAttribute binds the class to the enumeraciones type of the calnoriaModel
''' conceptual model, and Entity Framework uses that binding to materialize query results into
''' instances of this class.
''' </summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="enumeraciones")> _
<DataContract(IsReference:=True)> _
Public Class enumeraciones
    Inherits EntityObject
#Region "Constructor de objetos"
    ''' <summary>
    ''' Cree un nuevo objeto enumeraciones.
    ''' </summary>
    ''' <param name="idEnumeracion">Valor inicial de la propiedad idEnumeracion.</param>
    ''' <param name="idGrupoEnumeracion">Valor inicial de la propiedad idGrupoEnumeracion.</param>
    ''' <param name="codigo">Valor inicial de la propiedad Codigo.</param>
    ''' <param name="descripcion">Valor inicial de la propiedad Descripcion.</param>
    ''' <param name="oculto">Valor inicial de la propiedad Oculto.</param>
    Public Shared Function Createenumeraciones(idEnumeracion As Integer, idGrupoEnumeracion As Integer, codigo As String, descripcion As String, oculto As Boolean) As enumeraciones
        ' Builds a detached instance with only the members the model marks as non-nullable set;
        ' the five free-text slots, both numbers and Orden stay Nothing. Each assignment goes
        ' through the public setter rather than the backing field, so validation and change
        ' notifications run exactly as they do for later edits.
        Dim en = New enumeraciones()
        en.idEnumeracion = idEnumeracion
        en.idGrupoEnumeracion = idGrupoEnumeracion
        ' Codigo and Descripcion are non-nullable. Passing Nothing for either makes SetValidValue
        ' throw a ConstraintException from inside the setter, and the factory then returns no
        ' object at all.
        en.Codigo = codigo
        en.Descripcion = descripcion
        en.Oculto = oculto
        ' The new object is not attached to any context; a caller must add it to the enumeraciones
        ' set before a save can insert it.
        Return en
    End Function

#End Region
#Region "Propiedades primitivas"

    ''' <summary>
    ''' Variables miembro para los valores de propiedad
    ''' </summary>
    Dim _idEnumeracion As Integer
    ''' <summary>
    ''' The key and the group id default to 0 on an instance created with New. A caller that skips
    ''' Createenumeraciones must assign both itself.
    ''' </summary>
    Dim _idGrupoEnumeracion As Integer
    ''' <summary>
    ''' Codigo and Descripcion are Nothing only until their first assignment, because their setters
    ''' reject Nothing.
    ''' </summary>
    Dim _Codigo As String
    Dim _Descripcion As String
    ''' <summary>
    ''' The four short text slots and the long one are all nullable, and nothing in this class
    ''' interprets their contents; the getters and setters only store and return them.
    ''' </summary>
    Dim _ValorAlfabetico1 As String
    Dim _ValorAlfabetico2 As String
    Dim _ValorAlfabetico3 As String
    Dim _ValorAlfabetico4 As String
    Dim _ValorAlfabeticoLargo As String
    ''' <summary>
    ''' Nullable(Of Double), so HasValue distinguishes a missing number from an explicit 0.
    ''' </summary>
    Dim _ValorNumerico1 As Nullable(Of Double)
    Dim _ValorNumerico2 As Nullable(Of Double)
    ''' <summary>
    ''' Optional position; Nothing means no order was given, which is not the same as 0.
    ''' </summary>
    Dim _Orden As Nullable(Of Integer)
    ''' <summary>
    ''' Non-nullable and False on a new instance until a value is assigned.
    ''' </summary>
    Dim _Oculto As Boolean

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad idEnumeracion.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=True), _
     DataMemberAttribute()> _
    Public Property idEnumeracion() As Integer
        Get
            Return Me._idEnumeracion
        End Get
        Set(value As Integer)
            ' Unlike every other setter here, this one reports a change only when the value
            ' differs. Reassigning the current key therefore raises no notifications and leaves
            ' the change tracker untouched. idEnumeracion is the entity key
            ' (EntityKeyProperty:=True), which the context uses to identify the row.
            If Not (Me._idEnumeracion = value) Then
                ' Changing is reported before the field is written, so the tracker can still read
                ' the old value. Writing first would leave only the new value to be seen as the
                ' original.
                Me.ReportPropertyChanging("idEnumeracion")
                ' For a non-nullable Integer, SetValidValue returns the value as given; the call
                ' keeps this setter in step with the others.
                Me._idEnumeracion = StructuralObject.SetValidValue(value, "idEnumeracion")
                Me.ReportPropertyChanged("idEnumeracion")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad idGrupoEnumeracion.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False, EntityKeyProperty:=False), _
     DataMemberAttribute()> _
    Public Property idGrupoEnumeracion() As Integer
        Get
            Return Me._idGrupoEnumeracion
        End Get
        Set(value As Integer)
            ' There is no equality check here. Every assignment, even of the current value, raises
            ' PropertyChanging and PropertyChanged and is reported to the tracker.
            Me.ReportPropertyChanging("idGrupoEnumeracion")
            ' Nothing in this setter touches the gruposenumeraciones navigation or
            ' gruposenumeracionesReference. The caller must keep the scalar id and the reference
            ' consistent.
            Me._idGrupoEnumeracion = StructuralObject.SetValidValue(value, "idGrupoEnumeracion")
            Me.ReportPropertyChanged("idGrupoEnumeracion")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad Codigo.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Codigo")
            ' The False argument marks Codigo as non-nullable. Assigning Nothing throws a
            ' ConstraintException after PropertyChanging has already been raised, so
            ' PropertyChanged never follows and the field keeps its old value.
            Me._Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad Descripcion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            ' Returns Nothing only when the object came from New and Descripcion was never
            ' assigned. After any successful set it holds a non-null string, because the setter
            ' rejects Nothing.
            Return Me._Descripcion
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Descripcion")
            ' Same rule as Codigo: Nothing is rejected with a ConstraintException before the field
            ' changes.
            Me._Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad ValorAlfabetico1.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ValorAlfabetico1() As String
        Get
            Return Me._ValorAlfabetico1
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValorAlfabetico1")
            ' The True argument allows Nothing, so clearing the slot is a valid assignment, and it
            ' still fires both notifications.
            Me._ValorAlfabetico1 = StructuralObject.SetValidValue(value, True, "ValorAlfabetico1")
            Me.ReportPropertyChanged("ValorAlfabetico1")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad ValorAlfabetico2.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ValorAlfabetico2() As String
        Get
            Return Me._ValorAlfabetico2
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValorAlfabetico2")
            ' ReportPropertyChanging and ReportPropertyChanged locate the model member by the
            ' string passed in. The name must match the property exactly, or the tracker cannot
            ' associate the change with it.
            Me._ValorAlfabetico2 = StructuralObject.SetValidValue(value, True, "ValorAlfabetico2")
            Me.ReportPropertyChanged("ValorAlfabetico2")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad ValorAlfabetico3.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ValorAlfabetico3() As String
        Get
            Return Me._ValorAlfabetico3
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValorAlfabetico3")
            ' Keep the three property-name strings in each setter identical. A setter that reports
            ' one name but writes another field would tell the tracker that the wrong property
            ' changed.
            Me._ValorAlfabetico3 = StructuralObject.SetValidValue(value, True, "ValorAlfabetico3")
            Me.ReportPropertyChanged("ValorAlfabetico3")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad ValorAlfabetico4.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ValorAlfabetico4() As String
        Get
            Return Me._ValorAlfabetico4
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValorAlfabetico4")
            ' Same nullable pattern as the other short text slots; there is no length or format
            ' check.
            Me._ValorAlfabetico4 = StructuralObject.SetValidValue(value, True, "ValorAlfabetico4")
            Me.ReportPropertyChanged("ValorAlfabetico4")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad ValorAlfabeticoLargo.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ValorAlfabeticoLargo() As String
        Get
            Return Me._ValorAlfabeticoLargo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ValorAlfabeticoLargo")
            ' The long text slot follows the same nullable rule. Its length is not checked here,
            ' so any limit is applied only by the store when the change is saved.
            Me._ValorAlfabeticoLargo = StructuralObject.SetValidValue(value, True, "ValorAlfabeticoLargo")
            Me.ReportPropertyChanged("ValorAlfabeticoLargo")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad ValorNumerico1.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ValorNumerico1() As Nullable(Of Double)
        Get
            ' Read the result with HasValue or GetValueOrDefault; an unset value comes back as
            ' Nothing, not 0.
            Return Me._ValorNumerico1
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("ValorNumerico1")
            ' For Nullable(Of Double), SetValidValue returns the value unchanged, so Nothing and
            ' any Double are stored as given and no range check is applied.
            Me._ValorNumerico1 = StructuralObject.SetValidValue(value, "ValorNumerico1")
            Me.ReportPropertyChanged("ValorNumerico1")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad ValorNumerico2.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ValorNumerico2() As Nullable(Of Double)
        Get
            Return Me._ValorNumerico2
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("ValorNumerico2")
            ' Same behaviour as ValorNumerico1: stored as given, with both notifications on every
            ' assignment.
            Me._ValorNumerico2 = StructuralObject.SetValidValue(value, "ValorNumerico2")
            Me.ReportPropertyChanged("ValorNumerico2")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad Orden.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Orden() As Nullable(Of Integer)
        Get
            Return Me._Orden
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Orden")
            ' Orden is stored as given. Nothing in this class sorts by it or checks for repeats,
            ' so two values can carry the same Orden.
            Me._Orden = StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
        End Set
    End Property

    ''' <summary>
    ''' Obtiene o establece el valor de la propiedad Oculto.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Oculto() As Boolean
        Get
            Return Me._Oculto
        End Get
        Set(value As Boolean)
            Me.ReportPropertyChanging("Oculto")
            ' Oculto is a non-nullable Boolean, so it cannot be cleared. The setter still raises
            ' both notifications even when the value is unchanged.
            Me._Oculto = StructuralObject.SetValidValue(value, "Oculto")
            Me.ReportPropertyChanged("Oculto")
        End Set
    End Property

#End Region
#Region "Propiedades de navegación"

    ''' <summary>
    ''' Each collection property below has the same shape. The getter asks this entity's
    ''' RelationshipManager for the collection on one association and target role. The setter passes
    ''' a non-null collection to InitializeRelatedCollection, which is how a deserializer rebuilds
    ''' the relationship. XmlIgnore and SoapIgnore keep these collections out of XML and SOAP
    ''' output, while DataMember keeps them in data-contract output.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "actividadesclasesrefuerzo_tipoagrupamiento", "actividadesclasesrefuerzo_obsoleto")> _
    Public Property actividadesclasesrefuerzo_obsoleto() As EntityCollection(Of actividadesclasesrefuerzo_obsoleto)
        Get
            ' The first string is the association's full name qualified by calnoriaModel, and the
            ' second is the role at the far end. Both must match the model for the
            ' RelationshipManager to find the relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of actividadesclasesrefuerzo_obsoleto)("calnoriaModel.actividadesclasesrefuerzo_tipoagrupamiento", "actividadesclasesrefuerzo_obsoleto")
        End Get
        Set(value As EntityCollection(Of actividadesclasesrefuerzo_obsoleto))
            ' An assignment of Nothing is ignored, so setting the property to Nothing neither
            ' clears nor detaches the related rows.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of actividadesclasesrefuerzo_obsoleto)("calnoriaModel.actividadesclasesrefuerzo_tipoagrupamiento", "actividadesclasesrefuerzo_obsoleto", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "actividadessesiones_tipoagrupamiento", "actividadessesiones_obsoleto")> _
    Public Property actividadessesiones_obsoleto() As EntityCollection(Of actividadessesiones_obsoleto)
        Get
            ' The getter returns a live EntityCollection, and nothing here calls Load. Whether the
            ' collection holds rows depends on an Include in the query, the context's lazy-loading
            ' setting or an explicit Load by the caller.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of actividadessesiones_obsoleto)("calnoriaModel.actividadessesiones_tipoagrupamiento", "actividadessesiones_obsoleto")
        End Get
        Set(value As EntityCollection(Of actividadessesiones_obsoleto))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of actividadessesiones_obsoleto)("calnoriaModel.actividadessesiones_tipoagrupamiento", "actividadessesiones_obsoleto", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' alumnos, alumnos1 and alumnos2 all return alumnos rows, and the numeric suffix carries no
    ''' meaning. Only the association name in each attribute and call (alumnos_causabaja,
    ''' alumnos_formapago, alumnos_tipoIRPF) tells them apart.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_causabaja", "alumnos")> _
    Public Property alumnos() As EntityCollection(Of alumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnos)("calnoriaModel.alumnos_causabaja", "alumnos")
        End Get
        Set(value As EntityCollection(Of alumnos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnos)("calnoriaModel.alumnos_causabaja", "alumnos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The attribute, the getter and the setter must all name alumnos_formapago. If one of them
    ''' differs, the property reads one relationship while a deserializer initializes another.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_formapago", "alumnos")> _
    Public Property alumnos1() As EntityCollection(Of alumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnos)("calnoriaModel.alumnos_formapago", "alumnos")
        End Get
        Set(value As EntityCollection(Of alumnos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnos)("calnoriaModel.alumnos_formapago", "alumnos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_tipoIRPF", "alumnos")> _
    Public Property alumnos2() As EntityCollection(Of alumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnos)("calnoriaModel.alumnos_tipoIRPF", "alumnos")
        End Get
        Set(value As EntityCollection(Of alumnos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnos)("calnoriaModel.alumnos_tipoIRPF", "alumnos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Association names are matched as exact strings, including case and any numbered segment.
    ''' Renaming one in the model means updating the attribute and both calls of the property
    ''' together.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosgruporefuerzo_enumeraciones_01_CausaBaja", "alumnosgruporefuerzo")> _
    Public Property alumnosgruporefuerzo() As EntityCollection(Of alumnosgruporefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosgruporefuerzo)("calnoriaModel.alumnosgruporefuerzo_enumeraciones_01_CausaBaja", "alumnosgruporefuerzo")
        End Get
        Set(value As EntityCollection(Of alumnosgruporefuerzo))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosgruporefuerzo)("calnoriaModel.alumnosgruporefuerzo_enumeraciones_01_CausaBaja", "alumnosgruporefuerzo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' alumnoslistaespera is a different entity set from alumnos, reached through its own
    ''' association. A value referenced from both sets shows the related rows in each collection
    ''' independently.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_causabaja", "alumnoslistaespera")> _
    Public Property alumnoslistaespera() As EntityCollection(Of alumnoslistaespera)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_causabaja", "alumnoslistaespera")
        End Get
        Set(value As EntityCollection(Of alumnoslistaespera))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_causabaja", "alumnoslistaespera", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosrefuerzos_enumeraciones_01_CausaBaja", "alumnosrefuerzos")> _
    Public Property alumnosrefuerzos() As EntityCollection(Of alumnosrefuerzos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosrefuerzos)("calnoriaModel.alumnosrefuerzos_enumeraciones_01_CausaBaja", "alumnosrefuerzos")
        End Get
        Set(value As EntityCollection(Of alumnosrefuerzos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosrefuerzos)("calnoriaModel.alumnosrefuerzos_enumeraciones_01_CausaBaja", "alumnosrefuerzos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each returned EntityCollection belongs to this entity's RelationshipManager. Adding a cajas
    ''' row to it links that row to this value, and the link is written when the context saves;
    ''' removing the row unlinks it.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "cajas_tipo", "cajas")> _
    Public Property cajas() As EntityCollection(Of cajas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of cajas)("calnoriaModel.cajas_tipo", "cajas")
        End Get
        Set(value As EntityCollection(Of cajas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of cajas)("calnoriaModel.cajas_tipo", "cajas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "ClasesRefuerzos_tipo", "clasesrefuerzo")> _
    Public Property clasesrefuerzo() As EntityCollection(Of clasesrefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clasesrefuerzo)("calnoriaModel.ClasesRefuerzos_tipo", "clasesrefuerzo")
        End Get
        Set(value As EntityCollection(Of clasesrefuerzo))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clasesrefuerzo)("calnoriaModel.ClasesRefuerzos_tipo", "clasesrefuerzo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' cursos and cursos1 both reach cursos rows, through cursos_formacobro and cursos_nivel. A
    ''' single cursos row linked to this value through both associations appears in both
    ''' collections.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "cursos_formacobro", "cursos")> _
    Public Property cursos() As EntityCollection(Of cursos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of cursos)("calnoriaModel.cursos_formacobro", "cursos")
        End Get
        Set(value As EntityCollection(Of cursos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of cursos)("calnoriaModel.cursos_formacobro", "cursos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "cursos_nivel", "cursos")> _
    Public Property cursos1() As EntityCollection(Of cursos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of cursos)("calnoriaModel.cursos_nivel", "cursos")
        End Get
        Set(value As EntityCollection(Of cursos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of cursos)("calnoriaModel.cursos_nivel", "cursos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' gruposenumeraciones is the single-valued end of the enumeraciones_gruposenumerciones
    ''' association. The getter reads the EntityReference's Value, which is Nothing when the group
    ''' is not loaded or not set. The setter writes Value, which replaces the relationship; unlike
    ''' the collection setters, assigning Nothing here clears the link.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "enumeraciones_gruposenumerciones", "gruposenumeraciones")> _
    Public Property gruposenumeraciones() As gruposenumeraciones
        Get
            ' The getter, the setter and gruposenumeracionesReference all use the same association
            ' string, spelled as the model declares it, so they always reach the same reference
            ' object.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("calnoriaModel.enumeraciones_gruposenumerciones", "gruposenumeraciones").Value
        End Get
        Set(value As gruposenumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("calnoriaModel.enumeraciones_gruposenumerciones", "gruposenumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself for callers that need Load or the related EntityKey
    ''' without touching Value. Browsable(False) hides it from designers and property grids, and
    ''' DataMember lets the reference, including its key, take part in data-contract serialization.
    ''' </summary>
    <BrowsableAttribute(False),
     DataMemberAttribute()> _
    Public Property gruposenumeracionesReference() As EntityReference(Of gruposenumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposenumeraciones)("calnoriaModel.enumeraciones_gruposenumerciones", "gruposenumeraciones")
        End Get
        Set(value As EntityReference(Of gruposenumeraciones))
            ' Only a non-null reference is handed to InitializeRelatedReference, which is the path
            ' a deserializer uses to restore the link; Nothing leaves the current reference in
            ' place.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposenumeraciones)("calnoriaModel.enumeraciones_gruposenumerciones", "gruposenumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The remaining collection properties down to transportes1 repeat the same getter and setter
    ''' shape. Each differs only in its target type and its association string.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "evaluaciones_tipo", "evaluaciones")> _
    Public Property evaluaciones() As EntityCollection(Of evaluaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of evaluaciones)("calnoriaModel.evaluaciones_tipo", "evaluaciones")
        End Get
        Set(value As EntityCollection(Of evaluaciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of evaluaciones)("calnoriaModel.evaluaciones_tipo", "evaluaciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "ficheros_tipo", "ficheros")> _
    Public Property ficheros() As EntityCollection(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ficheros)("calnoriaModel.ficheros_tipo", "ficheros")
        End Get
        Set(value As EntityCollection(Of ficheros))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ficheros)("calnoriaModel.ficheros_tipo", "ficheros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "gruporefuerzo_enumeraciones_01_Tipo", "gruporefuerzo")> _
    Public Property gruporefuerzo() As EntityCollection(Of gruporefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gruporefuerzo)("calnoriaModel.gruporefuerzo_enumeraciones_01_Tipo", "gruporefuerzo")
        End Get
        Set(value As EntityCollection(Of gruporefuerzo))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gruporefuerzo)("calnoriaModel.gruporefuerzo_enumeraciones_01_Tipo", "gruporefuerzo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "grupostransportes_tipo", "grupostransportes")> _
    Public Property grupostransportes() As EntityCollection(Of grupostransportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of grupostransportes)("calnoriaModel.grupostransportes_tipo", "grupostransportes")
        End Get
        Set(value As EntityCollection(Of grupostransportes))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of grupostransportes)("calnoriaModel.grupostransportes_tipo", "grupostransportes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "historialrecibos_tipo", "historialrecibos")> _
    Public Property historialrecibos() As EntityCollection(Of historialrecibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of historialrecibos)("calnoriaModel.historialrecibos_tipo", "historialrecibos")
        End Get
        Set(value As EntityCollection(Of historialrecibos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of historialrecibos)("calnoriaModel.historialrecibos_tipo", "historialrecibos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "libros_tipos", "libros")> _
    Public Property libros() As EntityCollection(Of libros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of libros)("calnoriaModel.libros_tipos", "libros")
        End Get
        Set(value As EntityCollection(Of libros))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of libros)("calnoriaModel.libros_tipos", "libros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' matriculas through matriculas6 are seven views of the matriculas set, one per association. A
    ''' matriculas row that refers to this value through several of these links appears in each
    ''' matching collection.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_01_resultadolistening", "matriculas")> _
    Public Property matriculas() As EntityCollection(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_01_resultadolistening", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_01_resultadolistening", "matriculas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_02_resultadooral", "matriculas")> _
    Public Property matriculas1() As EntityCollection(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_02_resultadooral", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_02_resultadooral", "matriculas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_03_resultadopeaking", "matriculas")> _
    Public Property matriculas2() As EntityCollection(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_03_resultadopeaking", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_03_resultadopeaking", "matriculas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_04_resultadoreading", "matriculas")> _
    Public Property matriculas3() As EntityCollection(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_04_resultadoreading", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_04_resultadoreading", "matriculas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_05_resultadowriting", "matriculas")> _
    Public Property matriculas4() As EntityCollection(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_05_resultadowriting", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_05_resultadowriting", "matriculas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_06_parada", "matriculas")> _
    Public Property matriculas5() As EntityCollection(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_06_parada", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_06_parada", "matriculas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Property suffixes and the numbers inside association names do not line up: matriculas5 maps
    ''' to matriculas_06_parada, and matriculas6 maps to an association with no number. Look at the
    ''' association string, not the suffix.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_resultadoescrito", "matriculas")> _
    Public Property matriculas6() As EntityCollection(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_resultadoescrito", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_resultadoescrito", "matriculas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "mensajesagrupos_tipo", "mensajesagrupos")> _
    Public Property mensajesagrupos() As EntityCollection(Of mensajesagrupos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of mensajesagrupos)("calnoriaModel.mensajesagrupos_tipo", "mensajesagrupos")
        End Get
        Set(value As EntityCollection(Of mensajesagrupos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of mensajesagrupos)("calnoriaModel.mensajesagrupos_tipo", "mensajesagrupos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property takes the name of its target type, objetivossesiones_obsoleto, while its
    ''' association is objetivosclases_nota. The property name cannot be used to find the
    ''' association.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosclases_nota", "objetivossesiones_obsoleto")> _
    Public Property objetivossesiones_obsoleto() As EntityCollection(Of objetivossesiones_obsoleto)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivossesiones_obsoleto)("calnoriaModel.objetivosclases_nota", "objetivossesiones_obsoleto")
        End Get
        Set(value As EntityCollection(Of objetivossesiones_obsoleto))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivossesiones_obsoleto)("calnoriaModel.objetivosclases_nota", "objetivossesiones_obsoleto", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosclasesrefuerzo_nota", "objetivosclasesrefuerzo_obsoleto")> _
    Public Property objetivosclasesrefuerzo_obsoleto() As EntityCollection(Of objetivosclasesrefuerzo_obsoleto)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosclasesrefuerzo_obsoleto)("calnoriaModel.objetivosclasesrefuerzo_nota", "objetivosclasesrefuerzo_obsoleto")
        End Get
        Set(value As EntityCollection(Of objetivosclasesrefuerzo_obsoleto))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosclasesrefuerzo_obsoleto)("calnoriaModel.objetivosclasesrefuerzo_nota", "objetivosclasesrefuerzo_obsoleto", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumno_nota", "objetivosporalumno_obsoleto")> _
    Public Property objetivosporalumno_obsoleto() As EntityCollection(Of objetivosporalumno_obsoleto)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosporalumno_obsoleto)("calnoriaModel.objetivosporalumno_nota", "objetivosporalumno_obsoleto")
        End Get
        Set(value As EntityCollection(Of objetivosporalumno_obsoleto))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosporalumno_obsoleto)("calnoriaModel.objetivosporalumno_nota", "objetivosporalumno_obsoleto", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosporalumnoclaserefuerzo_notas", "objetivosporalumnoclaserefuerzo")> _
    Public Property objetivosporalumnoclaserefuerzo() As EntityCollection(Of objetivosporalumnoclaserefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosporalumnoclaserefuerzo)("calnoriaModel.objetivosporalumnoclaserefuerzo_notas", "objetivosporalumnoclaserefuerzo")
        End Get
        Set(value As EntityCollection(Of objetivosporalumnoclaserefuerzo))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosporalumnoclaserefuerzo)("calnoriaModel.objetivosporalumnoclaserefuerzo_notas", "objetivosporalumnoclaserefuerzo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "parametros_tipo", "parametrosplantillas")> _
    Public Property parametrosplantillas() As EntityCollection(Of parametrosplantillas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of parametrosplantillas)("calnoriaModel.parametros_tipo", "parametrosplantillas")
        End Get
        Set(value As EntityCollection(Of parametrosplantillas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of parametrosplantillas)("calnoriaModel.parametros_tipo", "parametrosplantillas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "permisos_tipos", "permisos")> _
    Public Property permisos() As EntityCollection(Of permisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of permisos)("calnoriaModel.permisos_tipos", "permisos")
        End Get
        Set(value As EntityCollection(Of permisos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of permisos)("calnoriaModel.permisos_tipos", "permisos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' plantillas and plantillas1 reach the same plantillas set, through plantillas_grupo and
    ''' plantillas_tipo.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "plantillas_grupo", "plantillas")> _
    Public Property plantillas() As EntityCollection(Of plantillas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("calnoriaModel.plantillas_grupo", "plantillas")
        End Get
        Set(value As EntityCollection(Of plantillas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("calnoriaModel.plantillas_grupo", "plantillas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "plantillas_tipo", "plantillas")> _
    Public Property plantillas1() As EntityCollection(Of plantillas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("calnoriaModel.plantillas_tipo", "plantillas")
        End Get
        Set(value As EntityCollection(Of plantillas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("calnoriaModel.plantillas_tipo", "plantillas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "preevaluaciones_tipo", "preevaluaciones")> _
    Public Property preevaluaciones() As EntityCollection(Of preevaluaciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of preevaluaciones)("calnoriaModel.preevaluaciones_tipo", "preevaluaciones")
        End Get
        Set(value As EntityCollection(Of preevaluaciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of preevaluaciones)("calnoriaModel.preevaluaciones_tipo", "preevaluaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' productos and productos1 split the productos set by association. For example, a product
    ''' linked to value A through productos_familia and to value B through productos_tipoiva appears
    ''' in A.productos and in B.productos1, and in neither A.productos1 nor B.productos.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "productos_familia", "productos")> _
    Public Property productos() As EntityCollection(Of productos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of productos)("calnoriaModel.productos_familia", "productos")
        End Get
        Set(value As EntityCollection(Of productos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of productos)("calnoriaModel.productos_familia", "productos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "productos_tipoiva", "productos")> _
    Public Property productos1() As EntityCollection(Of productos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of productos)("calnoriaModel.productos_tipoiva", "productos")
        End Get
        Set(value As EntityCollection(Of productos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of productos)("calnoriaModel.productos_tipoiva", "productos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "profesores_causasbaja", "profesores")> _
    Public Property profesores() As EntityCollection(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of profesores)("calnoriaModel.profesores_causasbaja", "profesores")
        End Get
        Set(value As EntityCollection(Of profesores))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of profesores)("calnoriaModel.profesores_causasbaja", "profesores", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "programacionpedagogica_ce_enumeraciones", "programacionpedagogica_ce")> _
    Public Property programacionpedagogica_ce() As EntityCollection(Of programacionpedagogica_ce)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of programacionpedagogica_ce)("calnoriaModel.programacionpedagogica_ce_enumeraciones", "programacionpedagogica_ce")
        End Get
        Set(value As EntityCollection(Of programacionpedagogica_ce))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of programacionpedagogica_ce)("calnoriaModel.programacionpedagogica_ce_enumeraciones", "programacionpedagogica_ce", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "recibos_motivodevolucion", "recibos")> _
    Public Property recibos() As EntityCollection(Of recibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("calnoriaModel.recibos_motivodevolucion", "recibos")
        End Get
        Set(value As EntityCollection(Of recibos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("calnoriaModel.recibos_motivodevolucion", "recibos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' transportes and transportes1 split the transportes set by transportes_01_tipo and
    ''' transportes_02_Lugar; they are the last navigation pair in the class.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "transportes_01_tipo", "transportes")> _
    Public Property transportes() As EntityCollection(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of transportes)("calnoriaModel.transportes_01_tipo", "transportes")
        End Get
        Set(value As EntityCollection(Of transportes))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of transportes)("calnoriaModel.transportes_01_tipo", "transportes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "transportes_02_Lugar", "transportes")> _
    Public Property transportes1() As EntityCollection(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of transportes)("calnoriaModel.transportes_02_Lugar", "transportes")
        End Get
        Set(value As EntityCollection(Of transportes))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of transportes)("calnoriaModel.transportes_02_Lugar", "transportes", value)
            End If
        End Set
    End Property

#End Region

#Region "Trinity"
    ''' <summary>
    ''' Shared cache holding one list for the whole AppDomain. The first call of
    ''' ObtieneResultadosTrinity fills it, and every later call returns it unchanged; Nothing means
    ''' it has not been loaded yet.
    ''' </summary>
    Private Shared _ResTri As List(Of enumeraciones)
    ''' <summary>
    ''' Returns the enumeraciones rows whose group has Grupo equal to RESTRI. The query runs only on
    ''' the first call that finds the cache empty.
    ''' </summary>
    Public Shared Function ObtieneResultadosTrinity() As List(Of enumeraciones)
        ' The check is for Nothing rather than for an empty list. A query that matches no rows
        ' still caches an empty list, so the database is asked only once even then.
        If _ResTri Is Nothing Then

            ' NuevaConexion is called with Utilidades.bbdd and two False flags. The object it
            ' returns lives only in this local and is used for this single query.
            Dim bd = Utilidades.NuevaConexion(Utilidades.bbdd, False, False)
            ' The filter navigates from each row to its gruposenumeraciones and compares Grupo, so
            ' LINQ to Entities evaluates it in the store rather than loading groups into memory.
            ' ToList runs the query at once, so the rows are materialized while bd is in scope and
            ' later calls need no query.
            _ResTri = (From en In bd.enumeraciones
                      Where en.gruposenumeraciones.Grupo = "RESTRI").ToList
        End If
        ' Every caller gets the same List instance. Adding, removing or editing items through one
        ' caller changes what all later callers receive.
        Return _ResTri
    End Function
#End Region

End Class
