' Represents one row of the recibos entity type in calnoriaModel as an Entity Framework
' ObjectContext entity. Each row carries payment and return dates, an amount, supervision flags,
' audit columns and links to related rows. Each scalar property keeps its value in a private
' backing field and wraps every write between ReportPropertyChanging and ReportPropertyChanged, so
' the change tracker of an attached context sees the edit. Navigation properties hold no fields of
' their own; every read and write goes through the RelationshipManager, keyed by association and
' end names taken from the model. Createrecibos fills the non-nullable columns of a new, detached
' instance, and AñoMesPago derives a year-month label from FechaPago on each read.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' EdmEntityType ties the class to the model type recibos in calnoriaModel. DataContract with
''' IsReference set makes the data-contract serializer write a shared object once and refer back to
''' it afterwards, so the graph reachable through navigation properties can contain cycles without
''' endless output.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="calnoriaModel", Name:="recibos")>
<DataContract(IsReference:=True)>
Public Class recibos
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key. It starts at 0, and the idrecibo setter is the only one
    ''' that compares against its field before reporting a change.
    ''' </summary>
    Private _idrecibo As Integer
    Private _idFactura As Integer
    Private _FechaPago As Date
    Private _Importe As Double
    ''' <summary>
    ''' Nullable columns like this one start as Nothing, and Createrecibos never sets them, so they
    ''' stay Nothing until assigned.
    ''' </summary>
    Private _FechaGeneracion As Date?
    ''' <summary>
    ''' The string columns Observaciones and IBAN are nullable in the model, which is why their
    ''' setters pass True to SetValidValue.
    ''' </summary>
    Private _Observaciones As String
    Private _FechaDevolucion As Date?
    Private _idCaja As Integer?
    Private _idUsuarioCreador As Integer?
    Private _idUsuarioModificador As Integer?
    Private _FechaCreacion As Date?
    Private _FechaModificacion As Date?
    Private _idMovimientoCierre As Integer?
    Private _idMovimientoCierreDevolucion As Integer?
    ''' <summary>
    ''' Supervisado and DevolucionSupervisada are non-nullable and default to False, though
    ''' Createrecibos sets both from its arguments.
    ''' </summary>
    Private _Supervisado As Boolean
    Private _FechaSupervision As Date?
    Private _DevolucionSupervisada As Boolean
    Private _FechaSupervisionDevolucion As Date?
    Private _idMotivoDevolucion As Integer?
    Private _IBAN As String
    Private _idFicheroRemesa As Integer?

    ''' <summary>
    ''' Sets every non-nullable scalar through the public setters, so the same validation and change
    ''' reporting run as for later edits; all nullable columns and every relationship stay empty.
    ''' Because _idrecibo starts at 0, passing 0 as idrecibo makes the key setter skip its
    ''' notifications entirely. The other five setters report even when the argument equals the
    ''' field's default.
    ''' </summary>
    Public Shared Function Createrecibos(idrecibo As Integer, idFactura As Integer, fechaPago As Date, importe As Double, supervisado As Boolean, devolucionSupervisada As Boolean) As recibos
        Dim nuevoRecibo As recibos = New recibos()
        nuevoRecibo.idrecibo = idrecibo
        nuevoRecibo.idFactura = idFactura
        nuevoRecibo.FechaPago = fechaPago
        nuevoRecibo.Importe = importe
        nuevoRecibo.Supervisado = supervisado
        nuevoRecibo.DevolucionSupervisada = devolucionSupervisada
        Return nuevoRecibo
    End Function

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idrecibo As Integer
        Get
            Return _idrecibo
        End Get
        Set(value As Integer)
            ' Entity Framework rejects a change to the key of a tracked entity, so this guard
            ' keeps a reassignment of the same value from ever reaching that check. Equal values
            ' skip both notifications.
            If Not (_idrecibo = value) Then
                ReportPropertyChanging("idrecibo")
                _idrecibo = StructuralObject.SetValidValue(value, "idrecibo")
                ReportPropertyChanged("idrecibo")
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idFactura As Integer
        Get
            Return _idFactura
        End Get
        Set(value As Integer)
            ' Non-key setters report on every assignment, even of an equal value.
            ' ReportPropertyChanging must run before the field write and ReportPropertyChanged
            ' after it, because the tracker captures the original value between the two calls.
            ReportPropertyChanging("idFactura")
            _idFactura = StructuralObject.SetValidValue(value, "idFactura")
            ReportPropertyChanged("idFactura")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaPago As Date
        Get
            Return _FechaPago
        End Get
        Set(value As Date)
            ReportPropertyChanging("FechaPago")
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Importe As Double
        Get
            Return _Importe
        End Get
        Set(value As Double)
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaGeneracion As Date?
        Get
            Return _FechaGeneracion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaGeneracion")
            _FechaGeneracion = StructuralObject.SetValidValue(value, "FechaGeneracion")
            ReportPropertyChanged("FechaGeneracion")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            ' The True argument declares the column nullable, so Nothing is stored. Without it,
            ' SetValidValue would throw on Nothing.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaDevolucion As Date?
        Get
            Return _FechaDevolucion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaDevolucion")
            _FechaDevolucion = StructuralObject.SetValidValue(value, "FechaDevolucion")
            ReportPropertyChanged("FechaDevolucion")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCaja As Integer?
        Get
            Return _idCaja
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idCaja")
            _idCaja = StructuralObject.SetValidValue(value, "idCaja")
            ReportPropertyChanged("idCaja")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioCreador As Integer?
        Get
            Return _idUsuarioCreador
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idUsuarioCreador")
            _idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuarioModificador As Integer?
        Get
            Return _idUsuarioModificador
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCreacion As Date?
        Get
            Return _FechaCreacion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaModificacion As Date?
        Get
            Return _FechaModificacion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaModificacion")
            _FechaModificacion = StructuralObject.SetValidValue(value, "FechaModificacion")
            ReportPropertyChanged("FechaModificacion")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idMovimientoCierre As Integer?
        Get
            Return _idMovimientoCierre
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idMovimientoCierre")
            _idMovimientoCierre = StructuralObject.SetValidValue(value, "idMovimientoCierre")
            ReportPropertyChanged("idMovimientoCierre")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idMovimientoCierreDevolucion As Integer?
        Get
            Return _idMovimientoCierreDevolucion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idMovimientoCierreDevolucion")
            _idMovimientoCierreDevolucion = StructuralObject.SetValidValue(value, "idMovimientoCierreDevolucion")
            ReportPropertyChanged("idMovimientoCierreDevolucion")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Supervisado As Boolean
        Get
            Return _Supervisado
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Supervisado")
            ' Setting this flag does not touch FechaSupervision, and setting that date does not
            ' touch the flag; callers must keep the two consistent themselves.
            _Supervisado = StructuralObject.SetValidValue(value, "Supervisado")
            ReportPropertyChanged("Supervisado")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaSupervision As Date?
        Get
            Return _FechaSupervision
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaSupervision")
            _FechaSupervision = StructuralObject.SetValidValue(value, "FechaSupervision")
            ReportPropertyChanged("FechaSupervision")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property DevolucionSupervisada As Boolean
        Get
            Return _DevolucionSupervisada
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("DevolucionSupervisada")
            ' As with Supervisado, this flag and FechaSupervisionDevolucion are set independently;
            ' neither setter updates the other.
            _DevolucionSupervisada = StructuralObject.SetValidValue(value, "DevolucionSupervisada")
            ReportPropertyChanged("DevolucionSupervisada")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaSupervisionDevolucion As Date?
        Get
            Return _FechaSupervisionDevolucion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaSupervisionDevolucion")
            _FechaSupervisionDevolucion = StructuralObject.SetValidValue(value, "FechaSupervisionDevolucion")
            ReportPropertyChanged("FechaSupervisionDevolucion")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idMotivoDevolucion As Integer?
        Get
            Return _idMotivoDevolucion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idMotivoDevolucion")
            _idMotivoDevolucion = StructuralObject.SetValidValue(value, "idMotivoDevolucion")
            ReportPropertyChanged("idMotivoDevolucion")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property IBAN As String
        Get
            Return _IBAN
        End Get
        Set(value As String)
            ReportPropertyChanging("IBAN")
            ' Beyond allowing Nothing, the setter checks nothing about the value's format or
            ' length.
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idFicheroRemesa As Integer?
        Get
            Return _idFicheroRemesa
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idFicheroRemesa")
            _idFicheroRemesa = StructuralObject.SetValidValue(value, "idFicheroRemesa")
            ReportPropertyChanged("idFicheroRemesa")
        End Set
    End Property


    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep navigation properties out of XML and SOAP serialization, while
    ''' DataMember keeps them in data-contract output. The getter asks the RelationshipManager for
    ''' the reference on every call rather than caching it.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "recibos_caja", "cajas")>
    Public Property cajas As cajas
        Get
            ' The association name "calnoriaModel.recibos_caja" and the end name "cajas" must
            ' match the model exactly. A mismatch fails at run time, not at compile time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("calnoriaModel.recibos_caja", "cajas").Value
        End Get
        Set(value As cajas)
            ' Assigning Value replaces the related cajas at this end of the association, and
            ' assigning Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("calnoriaModel.recibos_caja", "cajas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can check IsLoaded or call Load before
    ''' reading cajas. Browsable(False) hides it from designer property grids.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property cajasReference As EntityReference(Of cajas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("calnoriaModel.recibos_caja", "cajas")
        End Get
        Set(value As EntityReference(Of cajas))
            ' A Nothing assignment is ignored here and does not clear the link; to clear it, set
            ' cajas to Nothing instead. InitializeRelatedReference adopts a reference object built
            ' elsewhere, such as one produced by a deserializer.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("calnoriaModel.recibos_caja", "cajas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as cajas, over the recibos_motivodevolucion association. Because enumeraciones
    ''' is a general type, the association name is what makes this the return-reason link.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "recibos_motivodevolucion", "enumeraciones")>
    Public Property enumeraciones As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.recibos_motivodevolucion", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.recibos_motivodevolucion", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property enumeracionesReference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.recibos_motivodevolucion", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.recibos_motivodevolucion", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The invoice link, over recibos_facturas. The idFactura scalar is a separate member that
    ''' these accessors neither read nor write.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "recibos_facturas", "facturas")>
    Public Property facturas As facturas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.recibos_facturas", "facturas").Value
        End Get
        Set(value As facturas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.recibos_facturas", "facturas").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property facturasReference As EntityReference(Of facturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.recibos_facturas", "facturas")
        End Get
        Set(value As EntityReference(Of facturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturas)("calnoriaModel.recibos_facturas", "facturas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Link to the ficheros row over recibos_ficheros; the idFicheroRemesa scalar is kept
    ''' separately from it.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "recibos_ficheros", "ficheros")>
    Public Property ficheros As ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.recibos_ficheros", "ficheros").Value
        End Get
        Set(value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.recibos_ficheros", "ficheros").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property ficherosReference As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.recibos_ficheros", "ficheros")
        End Get
        Set(value As EntityReference(Of ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("calnoriaModel.recibos_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A collection end of historialrecibos_recibos. Items are added to or removed from the
    ''' returned EntityCollection rather than by replacing the property, and the setter only adopts
    ''' a non-null collection, as the reference setters do.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "historialrecibos_recibos", "historialrecibos")>
    Public Property historialrecibos As EntityCollection(Of historialrecibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of historialrecibos)("calnoriaModel.historialrecibos_recibos", "historialrecibos")
        End Get
        Set(value As EntityCollection(Of historialrecibos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of historialrecibos)("calnoriaModel.historialrecibos_recibos", "historialrecibos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' movimientoscaja and movimientoscaja1 reach the same type through two different associations.
    ''' Only the association string tells them apart, so a copied block left unchanged would make
    ''' both properties read the same link.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "recibos_movimientoscaja", "movimientoscaja")>
    Public Property movimientoscaja As movimientoscaja
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("calnoriaModel.recibos_movimientoscaja", "movimientoscaja").Value
        End Get
        Set(value As movimientoscaja)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("calnoriaModel.recibos_movimientoscaja", "movimientoscaja").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property movimientoscajaReference As EntityReference(Of movimientoscaja)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("calnoriaModel.recibos_movimientoscaja", "movimientoscaja")
        End Get
        Set(value As EntityReference(Of movimientoscaja))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of movimientoscaja)("calnoriaModel.recibos_movimientoscaja", "movimientoscaja", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The second movimientoscaja link, over recibos_movimientoscajadevlucion. The association name
    ''' must be kept exactly as written here.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "recibos_movimientoscajadevlucion", "movimientoscaja")>
    Public Property movimientoscaja1 As movimientoscaja
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("calnoriaModel.recibos_movimientoscajadevlucion", "movimientoscaja").Value
        End Get
        Set(value As movimientoscaja)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("calnoriaModel.recibos_movimientoscajadevlucion", "movimientoscaja").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property movimientoscaja1Reference As EntityReference(Of movimientoscaja)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("calnoriaModel.recibos_movimientoscajadevlucion", "movimientoscaja")
        End Get
        Set(value As EntityReference(Of movimientoscaja))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of movimientoscaja)("calnoriaModel.recibos_movimientoscajadevlucion", "movimientoscaja", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' usuarios follows recibos_usuariocreador and usuarios1 follows recibos_usuariomodificador;
    ''' the property names alone do not show which link is which.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "recibos_usuariocreador", "usuarios")>
    Public Property usuarios As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.recibos_usuariocreador", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.recibos_usuariocreador", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.recibos_usuariocreador", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.recibos_usuariocreador", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The modifying-user link. It shares its target type and end name with usuarios, differing
    ''' only in the association string.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "recibos_usuariomodificador", "usuarios")>
    Public Property usuarios1 As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.recibos_usuariomodificador", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.recibos_usuariomodificador", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property usuarios1Reference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.recibos_usuariomodificador", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.recibos_usuariomodificador", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Carries no Edm or DataMember attribute, so it is not part of the model or the data contract;
    ''' it is computed on each read and never stored. It joins the unpadded year to the zero-padded
    ''' month with a space, a hyphen and two spaces: month 7 becomes "07" and month 12 stays "12".
    ''' </summary>
    Public ReadOnly Property AñoMesPago As String
        Get
            ' FechaPago is non-nullable, so this never meets a null. On an instance whose date was
            ' never set, FechaPago holds Date's default of year 1, month 1, which yields "1 -
            ' 01".
            Return Me.FechaPago.Year.ToString & " -  " & Me.FechaPago.Month.ToString.PadLeft(2, "0"c)
        End Get
    End Property

End Class
