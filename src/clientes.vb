' Maps the calnoriaModel entity clientes onto an Entity Framework EntityObject, so an
' ObjectContext can materialize, track and save its rows. Each scalar property keeps its value in
' a private field. Every assignment is wrapped between ReportPropertyChanging and
' ReportPropertyChanged, which is how the change tracker learns which columns to write. Navigation
' properties hold no field of their own. They ask the entity's RelationshipManager for one end of
' a named association, so related albaranestrabajo, facturas, centrosacademicos, municipios,
' seriesfacturas and usuarios objects live in the context's relationship graph rather than in this
' object.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

''' <summary>
''' IsReference:=true makes the data contract serializer write each instance once and refer back to
''' it afterwards, so the cycles formed by two-way navigation properties serialize without endless
''' recursion. EdmEntityTypeAttribute binds the class to the conceptual type clientes in
''' calnoriaModel.
''' </summary>
<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="clientes")>  _
Public Class clientes
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new clientes object.
    '''</summary>
    '''<param name="idCliente">Initial value of the idCliente property.</param>
    Public Shared Function Createclientes(idCliente As Integer) As clientes
        ' Only the key is set here, and the new object is not attached to any context. Every other
        ' scalar stays Nothing and every navigation stays empty until assigned; for example,
        ' Createclientes(7) yields idCliente = 7 with CIF, RazonSocial and both dates unset.
        Dim clientes As New clientes()
        clientes.idCliente = idCliente
        Return clientes
    End Function

    #End Region
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' Entity key and not nullable, so it is a plain Integer that reads 0 until assigned.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idCliente As Integer
        Get
            Return Me._idCliente
        End Get
        Set
            ' Unlike the non-key setters, this one compares first, so assigning the value it
            ' already holds raises no change notifications and leaves the entity's tracked state
            ' untouched.
            If (Me._idCliente <> Value) Then
                ' Changing must run before the field is overwritten so the change tracker and
                ' PropertyChanging listeners still see the old value; Changed afterwards publishes
                ' the new one.
                Me.ReportPropertyChanging("idCliente")
                Me._idCliente = StructuralObject.SetValidValue(value, "idCliente")
                Me.ReportPropertyChanged("idCliente")
            End If
        End Set
    End Property
    Private _idCliente As Integer
    
    ''' <summary>
    ''' IsNullable:=true here matches the true passed to SetValidValue, so Nothing is accepted
    ''' instead of raising a ConstraintException.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CIF As String
        Get
            Return Me._CIF
        End Get
        Set
            ' There is no equality check, so even reassigning the current CIF is reported as a
            ' change and, on a tracked entity, marks the property modified for the next save.
            Me.ReportPropertyChanging("CIF")
            Me._CIF = StructuralObject.SetValidValue(value, true, "CIF")
            Me.ReportPropertyChanged("CIF")
        End Set
    End Property
    Private _CIF As String
    
    ''' <summary>
    ''' Dates are held as Nullable(Of Date), so Nothing means the column has no value, which is
    ''' distinct from Date.MinValue.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAlta As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaAlta
        End Get
        Set
            Me.ReportPropertyChanging("FechaAlta")
            ' The value-type overload of SetValidValue takes no nullability flag; nullability is
            ' carried by the Nullable(Of Date) type itself.
            Me._FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            Me.ReportPropertyChanged("FechaAlta")
        End Set
    End Property
    Private _FechaAlta As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaBaja As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            ' Nothing here relates this date to FechaAlta, since each date is checked only against
            ' its own type, so any pair of values is stored as given.
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property RazonSocial As String
        Get
            Return Me._RazonSocial
        End Get
        Set
            Me.ReportPropertyChanging("RazonSocial")
            ' Like the other optional text properties, no length or format is checked on
            ' assignment; the only rule SetValidValue applies to strings is the null rule, which
            ' true switches off.
            Me._RazonSocial = StructuralObject.SetValidValue(value, true, "RazonSocial")
            Me.ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Direccion As String
        Get
            Return Me._Direccion
        End Get
        Set
            Me.ReportPropertyChanging("Direccion")
            Me._Direccion = StructuralObject.SetValidValue(value, true, "Direccion")
            Me.ReportPropertyChanged("Direccion")
        End Set
    End Property
    Private _Direccion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoMunicipio As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            ' Setting this string leaves the municipios navigation further down untouched; the two
            ' are not synchronized by this class.
            Me.ReportPropertyChanging("CodigoMunicipio")
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, true, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoPostal As String
        Get
            Return Me._CodigoPostal
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal")
            Me._CodigoPostal = StructuralObject.SetValidValue(value, true, "CodigoPostal")
            Me.ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tlf1 As String
        Get
            Return Me._Tlf1
        End Get
        Set
            Me.ReportPropertyChanging("Tlf1")
            Me._Tlf1 = StructuralObject.SetValidValue(value, true, "Tlf1")
            Me.ReportPropertyChanged("Tlf1")
        End Set
    End Property
    Private _Tlf1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tlf2 As String
        Get
            Return Me._Tlf2
        End Get
        Set
            ' Second phone slot, independent of Tlf1; either or both may be Nothing.
            Me.ReportPropertyChanging("Tlf2")
            Me._Tlf2 = StructuralObject.SetValidValue(value, true, "Tlf2")
            Me.ReportPropertyChanged("Tlf2")
        End Set
    End Property
    Private _Tlf2 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property email1 As String
        Get
            Return Me._email1
        End Get
        Set
            Me.ReportPropertyChanging("email1")
            Me._email1 = StructuralObject.SetValidValue(value, true, "email1")
            Me.ReportPropertyChanged("email1")
        End Set
    End Property
    Private _email1 As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property email2 As String
        Get
            Return Me._email2
        End Get
        Set
            Me.ReportPropertyChanging("email2")
            ' Independent of email1; no address format is checked, only the null rule, which true
            ' disables.
            Me._email2 = StructuralObject.SetValidValue(value, true, "email2")
            Me.ReportPropertyChanged("email2")
        End Set
    End Property
    Private _email2 As String
    
    ''' <summary>
    ''' Held as a plain nullable integer; assigning it neither loads nor re-points the
    ''' centrosacademicos navigation, which is reached only through the RelationshipManager.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idCentroAcademico As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCentroAcademico
        End Get
        Set
            Me.ReportPropertyChanging("idCentroAcademico")
            Me._idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            Me.ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property
    Private _idCentroAcademico As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idCentroEscolar As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCentroEscolar
        End Get
        Set
            Me.ReportPropertyChanging("idCentroEscolar")
            Me._idCentroEscolar = StructuralObject.SetValidValue(value, "idCentroEscolar")
            Me.ReportPropertyChanged("idCentroEscolar")
        End Set
    End Property
    Private _idCentroEscolar As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Creator and modifier ids are separate nullable columns. The navigations usuarios and
    ''' usuarios1 below use two different associations to the same usuarios type.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuarioCreador As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioCreador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioCreador")
            Me._idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            Me.ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property
    Private _idUsuarioCreador As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuarioModificador As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioModificador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioModificador")
            Me._idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            Me.ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idSerieFactura As Global.System.Nullable(Of Integer)
        Get
            Return Me._idSerieFactura
        End Get
        Set
            Me.ReportPropertyChanging("idSerieFactura")
            Me._idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
            Me.ReportPropertyChanged("idSerieFactura")
        End Set
    End Property
    Private _idSerieFactura As Global.System.Nullable(Of Integer)

    #End Region
    #Region "Navigation Properties"
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep related entities out of XML and SOAP serialization, while
    ''' DataMember still includes them in data contract serialization, where IsReference on the
    ''' class prevents endless loops.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "albaranestrabajo_clientes", "albaranestrabajo")>  _
    Public Property albaranestrabajo As EntityCollection(Of albaranestrabajo)
        Get
            ' Returns the collection the RelationshipManager keeps for this relationship and role
            ' pair. The strings must agree with the EdmRelationshipNavigationPropertyAttribute
            ' above, or the lookup cannot find the association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of albaranestrabajo)("calnoriaModel.albaranestrabajo_clientes", "albaranestrabajo")
        End Get
        Set
            ' A Nothing assignment is ignored rather than clearing the collection. A non-null
            ' collection, such as one rebuilt by a data contract deserializer, is bound to this
            ' entity through InitializeRelatedCollection.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of albaranestrabajo)("calnoriaModel.albaranestrabajo_clientes", "albaranestrabajo", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clientes_centroacademico", "centrosacademicos")>  _
    Public Property centrosacademicos As centrosacademicos
        Get
            ' Returns the Value of the same EntityReference that centrosacademicosReference
            ' exposes, so Nothing means no related centrosacademicos is currently known to this
            ' object.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.clientes_centroacademico", "centrosacademicos").Value
        End Get
        Set
            ' Assigning Value re-points the clientes_centroacademico association. A Nothing
            ' assignment is passed through and removes the relationship, instead of being ignored
            ' as in the Reference setters.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.clientes_centroacademico", "centrosacademicos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable(false) hides the raw EntityReference from designers and property grids; code uses
    ''' it to reach the related entity's EntityKey or to load the related row explicitly.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property centrosacademicosReference As EntityReference(Of centrosacademicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.clientes_centroacademico", "centrosacademicos")
        End Get
        Set
            ' Same rule as the collection setters: Nothing is ignored, and a non-null
            ' EntityReference is bound to this entity through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.clientes_centroacademico", "centrosacademicos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clientes_municipios", "municipios")>  _
    Public Property municipios As municipios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.clientes_municipios", "municipios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.clientes_municipios", "municipios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property municipiosReference As EntityReference(Of municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.clientes_municipios", "municipios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of municipios)("calnoriaModel.clientes_municipios", "municipios", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clientes_seriesfactura", "seriesfacturas")>  _
    Public Property seriesfacturas As seriesfacturas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.clientes_seriesfactura", "seriesfacturas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.clientes_seriesfactura", "seriesfacturas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property seriesfacturasReference As EntityReference(Of seriesfacturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.clientes_seriesfactura", "seriesfacturas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of seriesfacturas)("calnoriaModel.clientes_seriesfactura", "seriesfacturas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clientes_usuarioscreadores", "usuarios")>  _
    Public Property usuarios As usuarios
        Get
            ' Paired with usuarios1 below. Both return a usuarios, and only the relationship name,
            ' here clientes_usuarioscreadores, tells the creator end from the modifier end.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.clientes_usuarioscreadores", "usuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.clientes_usuarioscreadores", "usuarios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.clientes_usuarioscreadores", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.clientes_usuarioscreadores", "usuarios", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clientes_usuariosmodificadores", "usuarios")>  _
    Public Property usuarios1 As usuarios
        Get
            ' Uses clientes_usuariosmodificadores. Because the role name usuarios is identical in
            ' both pairs, swapping the relationship strings between usuarios and usuarios1 would
            ' exchange creator and modifier without any error.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.clientes_usuariosmodificadores", "usuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.clientes_usuariosmodificadores", "usuarios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuarios1Reference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.clientes_usuariosmodificadores", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.clientes_usuariosmodificadores", "usuarios", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_clientes", "facturas")>  _
    Public Property facturas As EntityCollection(Of facturas)
        Get
            ' Many-side collection over facturas_clientes, built like albaranestrabajo: the getter
            ' hands back the managed collection, and the setter ignores Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturas)("calnoriaModel.facturas_clientes", "facturas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturas)("calnoriaModel.facturas_clientes", "facturas", value)
            End If
        End Set
    End Property

    #End Region

End Class
