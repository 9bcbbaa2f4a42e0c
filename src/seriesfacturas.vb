' Maps the calnoriaModel entity seriesfacturas onto an Entity Framework EntityObject, so an
' ObjectContext can track, load and save it. Each scalar property keeps its value in a private
' field. Every write to that field sits between ReportPropertyChanging and ReportPropertyChanged,
' which is how the change tracker learns what to send to the database. The five navigation
' properties hold no state of their own. Each one asks the entity's RelationshipManager for the
' collection tied to a named association, so the alumnos, cajas, clases, clientes and facturas
' linked to this series are reached through the same tracked graph. Createseriesfacturas builds an
' instance with its two non-nullable scalars filled.
Option Strict On
Option Explicit On


Imports System

''' <summary>
''' The EdmEntityType attribute binds this class by name to the seriesfacturas type in
''' calnoriaModel, so renaming either the class or that string breaks the mapping. IsReference:=True
''' lets the data-contract serializer emit each entity once and point back to it from the related
''' collections.
''' </summary>
<Global.System.Serializable()> _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="seriesfacturas")> _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class seriesfacturas
    Inherits global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    #Region "Constructores"
    ''' <summary>
    ''' Crear un nuevo objeto seriesfacturas.
    ''' </summary>
    Public Shared Function Createseriesfacturas(idSerieFactura As Integer, iVA As Boolean) As seriesfacturas
        ' The factory goes through the public setters rather than the fields, so each assignment
        ' raises the same notifications as any later edit. No context is attached to the new
        ' object yet, so nothing tracks these first values.
        Dim seriesfacturas As New seriesfacturas()
        ' Example: Createseriesfacturas(0, False) never calls ReportPropertyChanging for the key,
        ' because 0 already equals the field's default and the key setter skips unchanged values.
        seriesfacturas.idSerieFactura = idSerieFactura
        seriesfacturas.IVA = iVA
        ' The returned object belongs to no context, and it is saved only after being added to
        ' one.
        Return seriesfacturas
    End Function
    #End Region

    #Region "Propiedades principales"
    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property idSerieFactura() As Integer
        Get
            Return Me._idSerieFactura
        End Get
        Set(ByVal value As Integer)
            ' Only a differing value reaches ReportPropertyChanging, so re-assigning the current
            ' key leaves the entity's tracked state untouched.
            If (Me._idSerieFactura <> value) Then
                ' The order matters: the tracker captures the old value on the Changing call and
                ' marks the property modified on the Changed call. Dropping or swapping either
                ' call leaves the stored original or current value wrong.
                Me.ReportPropertyChanging("idSerieFactura")
                ' A non-nullable Integer has nothing to reject, so SetValidValue hands back the
                ' value as passed.
                Me._idSerieFactura = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSerieFactura")
                Me.ReportPropertyChanged("idSerieFactura")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key, which is 0 on a new object until the factory or a load
    ''' sets it.
    ''' </summary>
    Private _idSerieFactura As Integer

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            ' Unlike the key setter, there is no equality check here, so writing the same text
            ' again still raises both notifications.
            Me.ReportPropertyChanging("Descripcion")
            ' The True argument allows Nothing, in line with IsNullable:=True. With False,
            ' SetValidValue would throw a ConstraintException for Nothing.
            Me._Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property IVA() As Boolean
        Get
            Return Me._IVA
        End Get
        Set(ByVal value As Boolean)
            ' This setter has no equality check either, so assigning the current Boolean still
            ' reports a change.
            Me.ReportPropertyChanging("IVA")
            ' IVA is a non-nullable Boolean, so it is always True or False, and it reads False
            ' until the factory or a load sets it.
            Me._IVA = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "IVA")
            Me.ReportPropertyChanged("IVA")
        End Set
    End Property
    Private _IVA As Boolean

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Contador() As Nullable(Of Integer)
        Get
            ' Nothing is a valid value here. Reading Contador.Value while HasValue is False
            ' throws, so callers must test HasValue first.
            Return Me._Contador
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Contador")
            ' The Nullable(Of Integer) overload accepts Nothing as well as any Integer, and it
            ' returns the value unchanged.
            Me._Contador = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Contador")
            Me.ReportPropertyChanged("Contador")
        End Set
    End Property
    Private _Contador As Nullable(Of Integer)

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' FechaBaja is stored exactly as given, Nothing included; no date range is checked in
            ' this class.
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Serie() As String
        Get
            Return Me._Serie
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Serie")
            ' Serie gets the same nullable-string handling as Descripcion: the True flag lets
            ' Nothing through without an exception.
            Me._Serie = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Serie")
            Me.ReportPropertyChanged("Serie")
        End Set
    End Property
    Private _Serie As String

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad definida por el usuario.
    ''' </summary>
    <global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AnnoActual() As Nullable(Of Integer)
        Get
            Return Me._AnnoActual
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("AnnoActual")
            ' Any Integer or Nothing is accepted. This class enforces no link between AnnoActual,
            ' Contador and FechaBaja.
            Me._AnnoActual = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "AnnoActual")
            Me.ReportPropertyChanged("AnnoActual")
        End Set
    End Property
    Private _AnnoActual As Nullable(Of Integer)

    #End Region


    #Region "Propiedades de Navegación"

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_seriesfacturas", "alumnos")> _
    Public Property alumnos() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of alumnos)
        Get
            ' Returns the RelationshipManager's collection for the alumnos end of
            ' alumnos_seriesfacturas. It holds only the rows loaded into or attached to the
            ' context, so call Load on it to fetch the rest.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnos)("calnoriaModel.alumnos_seriesfacturas", "alumnos")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of alumnos))
            ' A null value is ignored rather than clearing the relationship, and the existing
            ' collection stays in place.
            If (Not value Is Nothing) Then
                ' InitializeRelatedCollection hands a whole collection to the RelationshipManager,
                ' as a serializer does when it rebuilds the graph. To link single rows, call Add
                ' on the collection the getter returns.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnos)("calnoriaModel.alumnos_seriesfacturas", "alumnos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "cajas_seriefacturas", "cajas")> _
    Public Property cajas() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of cajas)
        Get
            ' The association is spelled cajas_seriefacturas here, and that string must match the
            ' model exactly in both getter and setter, or the lookup fails at run time.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of cajas)("calnoriaModel.cajas_seriefacturas", "cajas")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of cajas))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of cajas)("calnoriaModel.cajas_seriefacturas", "cajas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clases_seriesfacturas", "clases")> _
    Public Property clases() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clases)
        Get
            ' The collection comes from clases_seriesfacturas, with the same loading rule as
            ' alumnos: only rows already in the context appear.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_seriesfacturas", "clases")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clases))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_seriesfacturas", "clases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clientes_seriesfactura", "clientes")> _
    Public Property clientes() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clientes)
        Get
            ' The association name clientes_seriesfactura must likewise match the model as
            ' written. Both accessors repeat the string, so any change has to be made in both
            ' places.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clientes)("calnoriaModel.clientes_seriesfactura", "clientes")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of clientes))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clientes)("calnoriaModel.clientes_seriesfactura", "clientes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación XML disponible para esta propiedad de navegación definida por el usuario.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_seriesfacturas", "facturas")> _
    Public Property facturas() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of facturas)
        Get
            ' The facturas collection is resolved through facturas_seriesfacturas. An empty result
            ' can simply mean nothing has been loaded yet.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturas)("calnoriaModel.facturas_seriesfacturas", "facturas")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of facturas))
            If (Not value Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturas)("calnoriaModel.facturas_seriesfacturas", "facturas", value)
            End If
        End Set
    End Property

    #End Region

End Class
