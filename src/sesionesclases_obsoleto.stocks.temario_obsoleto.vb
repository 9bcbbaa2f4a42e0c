Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization


<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="sesionesclases_obsoleto"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class sesionesclases_obsoleto
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new sesionesclases_obsoleto object.
    '''</summary>
    '''<param name="idSesionClase">Initial value of the idSesionClase property.</param>
    Public Shared Function Createsesionesclases_obsoleto(ByVal idSesionClase As global.System.Int32) As sesionesclases_obsoleto
        ' Only the key is set here; every nullable property stays Nothing and every navigation
        ' property stays empty until the caller fills it, so the new object is detached and holds
        ' only its identity.
        Dim sesionesclases_obsoleto As New sesionesclases_obsoleto()
        ' With an argument of 0 the key setter skips its whole body, because the backing field
        ' already holds 0, so no hook runs and no change is reported.
        sesionesclases_obsoleto.idSesionClase = idSesionClase
        Return sesionesclases_obsoleto
    End Function
    
    #End Region

    #Region "Primitive Properties"
    
    ''' <summary>
    ''' Marks idSesionClase as the entity key: the Entity Framework identifies the object by it
    ''' inside a context, so the value must be unique among sesionesclases_obsoleto objects and can
    ''' never be null.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idSesionClase() As Integer
        Get
            Return Me._idSesionClase
        End Get
        Set
            ' Assigning the value the key already holds returns at once, so re-setting the same
            ' number on an attached object never reaches ReportPropertyChanging, which the change
            ' tracker rejects for key properties of tracked entities.
            If (Me._idSesionClase <> value) Then
                ' The partial hook runs before anything is reported, while the old value is still
                ' in the field, so an implementation in another part of this partial class can
                ' inspect or reject the incoming value; with no implementation the call does
                ' nothing.
                Me.OnidSesionClaseChanging(value)
                ' This must come before the assignment, because the change tracker reads the
                ' current value here as the original; moving it after the store would record the
                ' new value as the original.
                Me.ReportPropertyChanging("idSesionClase")
                ' For an Integer, SetValidValue returns the value unchanged; no range check is
                ' made, so any Integer is accepted.
                Me._idSesionClase = StructuralObject.SetValidValue(value, "idSesionClase")
                ' Raised only after the store, so PropertyChanged listeners and the change tracker
                ' see the new value.
                Me.ReportPropertyChanged("idSesionClase")
                Me.OnidSesionClaseChanged
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; it starts at 0, which is why a factory call with 0 leaves the
    ''' setter silent.
    ''' </summary>
    Private _idSesionClase As Integer
    Partial Private Sub OnidSesionClaseChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidSesionClaseChanged()
    End Sub
    
    ''' <summary>
    ''' Nullable, so Nothing is a valid value and maps to a database null; this scalar is kept apart
    ''' from the sesionesbase_obsoleto navigation property below, and nothing in this class copies
    ''' values between the two.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idSesionBase() As Nullable(Of Integer)
        Get
            Return Me._idSesionBase
        End Get
        Set
            ' Unlike the key setter there is no equality check, so assigning the value already
            ' held still runs both hooks and both change reports.
            Me.OnidSesionBaseChanging(value)
            Me.ReportPropertyChanging("idSesionBase")
            ' For Nullable(Of Integer) SetValidValue accepts both Nothing and any Integer, so no
            ' value is refused here.
            Me._idSesionBase = StructuralObject.SetValidValue(value, "idSesionBase")
            ' On an attached object this report marks the property, and with it the object, as
            ' modified, so SaveChanges writes the column back.
            Me.ReportPropertyChanged("idSesionBase")
            Me.OnidSesionBaseChanged
        End Set
    End Property
    Private _idSesionBase As Nullable(Of Integer)
    Partial Private Sub OnidSesionBaseChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidSesionBaseChanged()
    End Sub
    
    ''' <summary>
    ''' Stored separately from the clases navigation property; setting one here does not set the
    ''' other in this code.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idClase() As Nullable(Of Integer)
        Get
            Return Me._idClase
        End Get
        Set
            Me.OnidClaseChanging(value)
            Me.ReportPropertyChanging("idClase")
            Me._idClase = StructuralObject.SetValidValue(value, "idClase")
            Me.ReportPropertyChanged("idClase")
            Me.OnidClaseChanged
        End Set
    End Property
    Private _idClase As Nullable(Of Integer)
    Partial Private Sub OnidClaseChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidClaseChanged()
    End Sub
    
    ''' <summary>
    ''' Holds a full Date, time of day included; nothing here truncates it to a calendar day.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaRealizacion() As Nullable(Of Date)
        Get
            Return Me._FechaRealizacion
        End Get
        Set
            Me.OnFechaRealizacionChanging(value)
            Me.ReportPropertyChanging("FechaRealizacion")
            Me._FechaRealizacion = StructuralObject.SetValidValue(value, "FechaRealizacion")
            Me.ReportPropertyChanged("FechaRealizacion")
            Me.OnFechaRealizacionChanged
        End Set
    End Property
    Private _FechaRealizacion As Nullable(Of Date)
    Partial Private Sub OnFechaRealizacionChanging(ByVal value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaRealizacionChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.OnObservacionesChanging(value)
            Me.ReportPropertyChanging("Observaciones")
            ' The True argument declares the string nullable, so SetValidValue accepts Nothing;
            ' with False it would throw a ConstraintException for Nothing. No length check is made
            ' here.
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
            Me.OnObservacionesChanged
        End Set
    End Property
    Private _Observaciones As String
    Partial Private Sub OnObservacionesChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnObservacionesChanged()
    End Sub
    
    ''' <summary>
    ''' Nothing here keeps Orden unique or consecutive among sibling rows; any Integer or Nothing is
    ''' stored as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Orden() As Nullable(Of Integer)
        Get
            Return Me._Orden
        End Get
        Set
            Me.OnOrdenChanging(value)
            Me.ReportPropertyChanging("Orden")
            Me._Orden = StructuralObject.SetValidValue(value, "Orden")
            Me.ReportPropertyChanged("Orden")
            Me.OnOrdenChanged
        End Set
    End Property
    Private _Orden As Nullable(Of Integer)
    Partial Private Sub OnOrdenChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnOrdenChanged()
    End Sub
    
    #End Region

    #Region "Navigation Properties"
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep XML and SOAP serializers from walking this collection and back
    ''' through the related objects; DataMember keeps it for the data contract serializer, where
    ''' IsReference on the class preserves shared objects and cycles.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "actividadessesiones_sesionesclases", "actividadessesiones_obsoleto")>  _
    Public Property actividadessesiones_obsoleto() As EntityCollection(Of actividadessesiones_obsoleto)
        Get
            ' The first string is the association name qualified by the model namespace and the
            ' second is the target end; both must match the model exactly or the relationship
            ' manager throws at run time. The collection holds only rows the context has loaded or
            ' the caller has added.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of actividadessesiones_obsoleto)("calnoriaModel.actividadessesiones_sesionesclases", "actividadessesiones_obsoleto")
        End Get
        Set
            ' A Nothing value is ignored instead of clearing the relationship, so a serializer
            ' that supplies no collection leaves the current one in place.
            If (Not (value) Is Nothing) Then
                ' InitializeRelatedCollection hooks a collection built elsewhere, as during
                ' deserialization, into this object's relationship manager under the same
                ' association and end names as the getter.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of actividadessesiones_obsoleto)("calnoriaModel.actividadessesiones_sesionesclases", "actividadessesiones_obsoleto", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Single-valued end of the sesionesclases_clases association, so it exposes one clases object
    ''' rather than a collection.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "sesionesclases_clases", "clases")>  _
    Public Property clases() As clases
        Get
            ' Value is the single related clases object, or Nothing when none has been set or
            ' loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.sesionesclases_clases", "clases").Value
        End Get
        Set
            ' Assigning through Value replaces the relationship and assigning Nothing removes it;
            ' on an attached object either change is tracked for SaveChanges.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.sesionesclases_clases", "clases").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable(False) hides this wrapper from property grids and designers so clases is the
    ''' visible member, while DataMember still carries the reference, including its key, when the
    ''' object is serialized.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            ' Returns the EntityReference wrapper itself, which callers use to call Load or read
            ' the EntityKey without going through Value.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.sesionesclases_clases", "clases")
        End Get
        Set
            ' Nothing is ignored here as in the collection setters, so a serializer that passes no
            ' reference keeps the existing one.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.sesionesclases_clases", "clases", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The association name objetivosclases_sesionesclases is the model's own; it must be written
    ''' exactly so in both the getter and the setter.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "objetivosclases_sesionesclases", "objetivossesiones_obsoleto")>  _
    Public Property objetivossesiones_obsoleto() As EntityCollection(Of objetivossesiones_obsoleto)
        Get
            ' Returns the related objetivossesiones_obsoleto rows as a collection; adding or
            ' removing items through it changes the relationship, and on an attached object those
            ' changes are tracked.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivossesiones_obsoleto)("calnoriaModel.objetivosclases_sesionesclases", "objetivossesiones_obsoleto")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivossesiones_obsoleto)("calnoriaModel.objetivosclases_sesionesclases", "objetivossesiones_obsoleto", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Collection end of recursossesiones_sesionesclases, serialized the same way as the other
    ''' collections of this class.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "recursossesiones_sesionesclases", "recursossesiones_obsoleto")>  _
    Public Property recursossesiones_obsoleto() As EntityCollection(Of recursossesiones_obsoleto)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recursossesiones_obsoleto)("calnoriaModel.recursossesiones_sesionesclases", "recursossesiones_obsoleto")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' Initializes the collection only when a value is given, following the same rule
                ' as the other collection setters.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recursossesiones_obsoleto)("calnoriaModel.recursossesiones_sesionesclases", "recursossesiones_obsoleto", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Single-valued end pointing at sesionesbase_obsoleto; idSesionBase above is a separate scalar
    ''' that this property neither reads nor writes.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "sesionesclases_sesionesbase", "sesionesbase_obsoleto")>  _
    Public Property sesionesbase_obsoleto() As sesionesbase_obsoleto
        Get
            ' Nothing when no related sesionesbase_obsoleto is set or loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.sesionesclases_sesionesbase", "sesionesbase_obsoleto").Value
        End Get
        Set
            ' Assigning Nothing removes the link, and assigning an object links it; idSesionBase
            ' is not touched by this setter.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.sesionesclases_sesionesbase", "sesionesbase_obsoleto").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property sesionesbase_obsoletoReference() As EntityReference(Of sesionesbase_obsoleto)
        Get
            ' Same association and end names as the navigation getter, so both reach one
            ' underlying reference.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.sesionesclases_sesionesbase", "sesionesbase_obsoleto")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of sesionesbase_obsoleto)("calnoriaModel.sesionesclases_sesionesbase", "sesionesbase_obsoleto", value)
            End If
        End Set
    End Property
    
    #End Region

End Class

<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="stocks"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class stocks
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new stocks object.
    '''</summary>
    '''<param name="idStocks">Initial value of the idStocks property.</param>
    '''<param name="unidades">Initial value of the Unidades property.</param>
    Public Shared Function Createstocks(ByVal idStocks As global.System.Int32, ByVal unidades As global.System.Int32) As stocks
        ' Both non-nullable properties are set and the nullable ones stay Nothing; for example
        ' Createstocks(7, 25) gives idStocks 7 and Unidades 25, with idCentroAcademico and
        ' idProducto Nothing.
        Dim stocks As New stocks()
        stocks.idStocks = idStocks
        ' Unidades has no equality check, so even 0 runs its hooks and reports a change on the
        ' new, detached object.
        stocks.Unidades = unidades
        Return stocks
    End Function
    
    #End Region

    #Region "Primitive Properties"
    
    ''' <summary>
    ''' Entity key of stocks; unique among stocks objects and never null.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idStocks() As Integer
        Get
            Return Me._idStocks
        End Get
        Set
            ' Equal values return early, so setting the same key on an attached stocks object does
            ' not reach the change tracker.
            If (Me._idStocks <> value) Then
                Me.OnidStocksChanging(value)
                Me.ReportPropertyChanging("idStocks")
                Me._idStocks = StructuralObject.SetValidValue(value, "idStocks")
                Me.ReportPropertyChanged("idStocks")
                Me.OnidStocksChanged
            End If
        End Set
    End Property
    Private _idStocks As Integer
    Partial Private Sub OnidStocksChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidStocksChanged()
    End Sub
    
    ''' <summary>
    ''' Kept apart from the centrosacademicos navigation property; this code does not keep the two
    ''' in step.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idCentroAcademico() As Nullable(Of Integer)
        Get
            Return Me._idCentroAcademico
        End Get
        Set
            Me.OnidCentroAcademicoChanging(value)
            Me.ReportPropertyChanging("idCentroAcademico")
            Me._idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            Me.ReportPropertyChanged("idCentroAcademico")
            Me.OnidCentroAcademicoChanged
        End Set
    End Property
    Private _idCentroAcademico As Nullable(Of Integer)
    Partial Private Sub OnidCentroAcademicoChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidCentroAcademicoChanged()
    End Sub
    
    ''' <summary>
    ''' Kept apart from the productos navigation property in the same way.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idProducto() As Nullable(Of Integer)
        Get
            Return Me._idProducto
        End Get
        Set
            Me.OnidProductoChanging(value)
            Me.ReportPropertyChanging("idProducto")
            Me._idProducto = StructuralObject.SetValidValue(value, "idProducto")
            Me.ReportPropertyChanged("idProducto")
            Me.OnidProductoChanged
        End Set
    End Property
    Private _idProducto As Nullable(Of Integer)
    Partial Private Sub OnidProductoChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidProductoChanged()
    End Sub
    
    ''' <summary>
    ''' Non-nullable, so Unidades always holds a number; nothing here rejects negative counts, so a
    ''' value of -3 is stored as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Unidades() As Integer
        Get
            Return Me._Unidades
        End Get
        Set
            Me.OnUnidadesChanging(value)
            Me.ReportPropertyChanging("Unidades")
            ' SetValidValue passes the Integer through unchanged; any bounds must come from an
            ' OnUnidadesChanging implementation or from the caller.
            Me._Unidades = StructuralObject.SetValidValue(value, "Unidades")
            Me.ReportPropertyChanged("Unidades")
            Me.OnUnidadesChanged
        End Set
    End Property
    Private _Unidades As Integer
    Partial Private Sub OnUnidadesChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnUnidadesChanged()
    End Sub
    
    #End Region

    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "stocks_centrosacademicos", "centrosacademicos")>  _
    Public Property centrosacademicos() As centrosacademicos
        Get
            ' Nothing when no centrosacademicos object is set or loaded for this stock row.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.stocks_centrosacademicos", "centrosacademicos").Value
        End Get
        Set
            ' Assigning Nothing removes the link; idCentroAcademico is not updated by this setter.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.stocks_centrosacademicos", "centrosacademicos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property centrosacademicosReference() As EntityReference(Of centrosacademicos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.stocks_centrosacademicos", "centrosacademicos")
        End Get
        Set
            ' A Nothing reference is ignored, so deserialization without a value keeps the current
            ' one.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.stocks_centrosacademicos", "centrosacademicos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "stocks_productos", "productos")>  _
    Public Property productos() As productos
        Get
            ' Nothing when no productos object is set or loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("calnoriaModel.stocks_productos", "productos").Value
        End Get
        Set
            ' Replaces or, with Nothing, removes the related productos object; tracked when the
            ' object is attached.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("calnoriaModel.stocks_productos", "productos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property productosReference() As EntityReference(Of productos)
        Get
            ' Wrapper for the same reference as productos, usable for Load or for reading its
            ' EntityKey.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("calnoriaModel.stocks_productos", "productos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of productos)("calnoriaModel.stocks_productos", "productos", value)
            End If
        End Set
    End Property
    
    #End Region

End Class

<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="temario_obsoleto"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class temario_obsoleto
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new temario_obsoleto object.
    '''</summary>
    '''<param name="idTemario">Initial value of the idTemario property.</param>
    Public Shared Function Createtemario_obsoleto(ByVal idTemario As global.System.Int32) As temario_obsoleto
        ' Only the key is set; Descripcion, Observaciones and every nullable number stay Nothing.
        Dim temario_obsoleto As New temario_obsoleto()
        temario_obsoleto.idTemario = idTemario
        Return temario_obsoleto
    End Function
    
    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTemario() As Integer
        Get
            Return Me._idTemario
        End Get
        Set
            ' Re-setting the same idTemario returns early and raises nothing, which keeps attached
            ' objects out of the key-change check.
            If (Me._idTemario <> value) Then
                Me.OnidTemarioChanging(value)
                Me.ReportPropertyChanging("idTemario")
                Me._idTemario = StructuralObject.SetValidValue(value, "idTemario")
                Me.ReportPropertyChanged("idTemario")
                Me.OnidTemarioChanged
            End If
        End Set
    End Property
    Private _idTemario As Integer
    Partial Private Sub OnidTemarioChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnidTemarioChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.OnDescripcionChanging(value)
            Me.ReportPropertyChanging("Descripcion")
            ' The True argument allows Nothing for Descripcion, so an empty description is stored
            ' as a database null instead of being rejected.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
            Me.OnDescripcionChanged
        End Set
    End Property
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub
    
    ''' <summary>
    ''' Kept apart from the ficheros navigation property below; this code copies nothing between
    ''' them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFicheroPlantilla() As Nullable(Of Integer)
        Get
            Return Me._idFicheroPlantilla
        End Get
        Set
            Me.OnidFicheroPlantillaChanging(value)
            Me.ReportPropertyChanging("idFicheroPlantilla")
            Me._idFicheroPlantilla = StructuralObject.SetValidValue(value, "idFicheroPlantilla")
            Me.ReportPropertyChanged("idFicheroPlantilla")
            Me.OnidFicheroPlantillaChanged
        End Set
    End Property
    Private _idFicheroPlantilla As Nullable(Of Integer)
    Partial Private Sub OnidFicheroPlantillaChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidFicheroPlantillaChanged()
    End Sub
    
    ''' <summary>
    ''' Kept apart from the nivelestrinity navigation property; setting one does not set the other
    ''' here.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idNivel() As Nullable(Of Integer)
        Get
            Return Me._idNivel
        End Get
        Set
            Me.OnidNivelChanging(value)
            Me.ReportPropertyChanging("idNivel")
            Me._idNivel = StructuralObject.SetValidValue(value, "idNivel")
            Me.ReportPropertyChanged("idNivel")
            Me.OnidNivelChanged
        End Set
    End Property
    Private _idNivel As Nullable(Of Integer)
    Partial Private Sub OnidNivelChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidNivelChanged()
    End Sub
    
    ''' <summary>
    ''' No range is checked, so any Integer or Nothing is stored for Trimestre.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Trimestre() As Nullable(Of Integer)
        Get
            Return Me._Trimestre
        End Get
        Set
            Me.OnTrimestreChanging(value)
            Me.ReportPropertyChanging("Trimestre")
            Me._Trimestre = StructuralObject.SetValidValue(value, "Trimestre")
            Me.ReportPropertyChanged("Trimestre")
            Me.OnTrimestreChanged
        End Set
    End Property
    Private _Trimestre As Nullable(Of Integer)
    Partial Private Sub OnTrimestreChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnTrimestreChanged()
    End Sub
    
    ''' <summary>
    ''' Like Trimestre and Leccion, accepts any Integer or Nothing; no order among Tema and Leccion
    ''' is enforced here.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tema() As Nullable(Of Integer)
        Get
            Return Me._Tema
        End Get
        Set
            Me.OnTemaChanging(value)
            Me.ReportPropertyChanging("Tema")
            Me._Tema = StructuralObject.SetValidValue(value, "Tema")
            Me.ReportPropertyChanged("Tema")
            Me.OnTemaChanged
        End Set
    End Property
    Private _Tema As Nullable(Of Integer)
    Partial Private Sub OnTemaChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnTemaChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Leccion() As Nullable(Of Integer)
        Get
            Return Me._Leccion
        End Get
        Set
            Me.OnLeccionChanging(value)
            Me.ReportPropertyChanging("Leccion")
            Me._Leccion = StructuralObject.SetValidValue(value, "Leccion")
            Me.ReportPropertyChanged("Leccion")
            Me.OnLeccionChanged
        End Set
    End Property
    Private _Leccion As Nullable(Of Integer)
    Partial Private Sub OnLeccionChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnLeccionChanged()
    End Sub
    
    ''' <summary>
    ''' As an Integer it holds whole numbers only, so a value such as 1.5 hours cannot be stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroHorasEstimadas() As Nullable(Of Integer)
        Get
            Return Me._NumeroHorasEstimadas
        End Get
        Set
            Me.OnNumeroHorasEstimadasChanging(value)
            Me.ReportPropertyChanging("NumeroHorasEstimadas")
            Me._NumeroHorasEstimadas = StructuralObject.SetValidValue(value, "NumeroHorasEstimadas")
            Me.ReportPropertyChanged("NumeroHorasEstimadas")
            Me.OnNumeroHorasEstimadasChanged
        End Set
    End Property
    Private _NumeroHorasEstimadas As Nullable(Of Integer)
    Partial Private Sub OnNumeroHorasEstimadasChanging(ByVal value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnNumeroHorasEstimadasChanged()
    End Sub
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.OnObservacionesChanging(value)
            Me.ReportPropertyChanging("Observaciones")
            ' Nullable string, so Nothing is accepted; no length limit is applied here.
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
            Me.OnObservacionesChanged
        End Set
    End Property
    Private _Observaciones As String
    Partial Private Sub OnObservacionesChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnObservacionesChanged()
    End Sub
    
    #End Region

    #Region "Navigation Properties"
    
    ''' <summary>
    ''' The association name programacionnivel_ficheros is the model's own and differs from this
    ''' class name; both strings must match the model exactly.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "programacionnivel_ficheros", "ficheros")>  _
    Public Property ficheros() As ficheros
        Get
            ' Nothing when no ficheros object is set or loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.programacionnivel_ficheros", "ficheros").Value
        End Get
        Set
            ' Assigning Nothing removes the link to the file; idFicheroPlantilla is not changed by
            ' this setter.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.programacionnivel_ficheros", "ficheros").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.programacionnivel_ficheros", "ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("calnoriaModel.programacionnivel_ficheros", "ficheros", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "programacionnivel_nivel", "nivelestrinity")>  _
    Public Property nivelestrinity() As nivelestrinity
        Get
            ' Single-valued end of programacionnivel_nivel; Nothing when no nivelestrinity object
            ' is set or loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.programacionnivel_nivel", "nivelestrinity").Value
        End Get
        Set
            ' Replaces or removes the related nivelestrinity object; idNivel stays as it was.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.programacionnivel_nivel", "nivelestrinity").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property nivelestrinityReference() As EntityReference(Of nivelestrinity)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of nivelestrinity)("calnoriaModel.programacionnivel_nivel", "nivelestrinity")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of nivelestrinity)("calnoriaModel.programacionnivel_nivel", "nivelestrinity", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "temarioclases_temario", "temarioclases_obsoleto")>  _
    Public Property temarioclases_obsoleto() As EntityCollection(Of temarioclases_obsoleto)
        Get
            ' Collection end of temarioclases_temario; holds only the temarioclases_obsoleto rows
            ' loaded or added so far.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of temarioclases_obsoleto)("calnoriaModel.temarioclases_temario", "temarioclases_obsoleto")
        End Get
        Set
            ' Nothing is ignored, so only a supplied collection is hooked into the relationship
            ' manager.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of temarioclases_obsoleto)("calnoriaModel.temarioclases_temario", "temarioclases_obsoleto", value)
            End If
        End Set
    End Property
    
    #End Region

End Class
