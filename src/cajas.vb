' Maps one row of the calnoriaModel cajas entity set onto an Entity Framework object, so an
' ObjectContext can track it, save it and serialize it. Scalar properties wrap private backing
' fields and report each assignment to the change tracker, calling ReportPropertyChanging before
' the write and ReportPropertyChanged after it. Navigation properties keep no state of their own.
' Each one asks the RelationshipManager inherited from EntityObject for the reference or
' collection named by an association string and a role string, so those strings must match the
' model exactly. Createcajas builds a new, detached instance with only its key set.
Imports System
Imports System.ComponentModel
Imports DevExpress.Xpf.Grid
Imports System.Data.Entity
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.SqlClient
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports ventanas

''' <summary>
''' Entity type "cajas" in the calnoriaModel conceptual model. The NamespaceName and Name must match
''' the model exactly, or the object context cannot map this class. IsReference:=True keeps object
''' identity during DataContract serialization, because a box and its movements, receipts and users
''' point back at each other.
''' </summary>
<EdmEntityType(NamespaceName:="calnoriaModel", Name:="cajas"), DataContract(IsReference:=True), Serializable()>
Public Class cajas
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key. It is not Nullable because the key is declared
    ''' IsNullable:=False, so a new instance holds 0 until a key is assigned.
    ''' </summary>
    Private _idCaja As Integer
    Private _Descripcion As String
    ''' <summary>
    ''' The Nullable(Of ...) fields mirror the columns marked IsNullable:=True, and Nothing in any
    ''' of them stands for a database NULL.
    ''' </summary>
    Private _idTipo As Nullable(Of Integer)
    Private _idPermiso As Nullable(Of Integer)
    Private _IBAN As String
    Private _FechaBaja As Nullable(Of DateTime)
    Private _idCentroAcademico As Nullable(Of Integer)
    Private _idSerieFactura As Nullable(Of Integer)
    ''' <summary>
    ''' The balance is a Double, so it is binary floating point: 0.1 + 0.2 gives
    ''' 0.30000000000000004, which matters when balances are compared for equality.
    ''' </summary>
    Private _SaldoAlCierre As Nullable(Of Double)
    ''' <summary>
    ''' This date is kept as text, unlike FechaBaja, so nothing here parses it or checks its range;
    ''' whatever string is assigned is stored as given.
    ''' </summary>
    Private _FechaCierre As String
    Private _SufijoBancario As String

    ''' <summary>
    ''' Entity Framework materializes query results through this parameterless constructor. It
    ''' leaves idCaja at 0 and every other field at Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The factory sets only the key, the one scalar declared non-nullable, so every other column
    ''' starts as NULL. For example, Createcajas(5) returns a detached object whose idCaja is 5 and
    ''' whose Descripcion is Nothing.
    ''' </summary>
    Public Shared Function Createcajas(ByVal idCaja As Integer) As cajas
        Dim caja As New cajas()
        ' Assigning through the property rather than the field still runs the change
        ' notifications, which need no context on a detached object.
        caja.idCaja = idCaja
        Return caja
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()>
    Public Property idCaja() As Integer
        Get
            Return _idCaja
        End Get
        Set(ByVal value As Integer)
            ' The equality guard matters for the key. The change tracker rejects a change to the
            ' key of an entity it already tracks, so assigning the same value again, for example
            ' during data binding, must not reach ReportPropertyChanging. The other setters have
            ' no guard and report every assignment, even one that leaves the value unchanged.
            If Not (_idCaja = value) Then
                ReportPropertyChanging("idCaja")
                _idCaja = StructuralObject.SetValidValue(value, "idCaja")
                ReportPropertyChanged("idCaja")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ' Changing is reported before the field is written and Changed after it. This lets the
            ' tracker record the original value before it is overwritten; reversing the order
            ' would lose that value.
            ReportPropertyChanging("Descripcion")
            ' The True argument tells SetValidValue that the column accepts null, so Nothing is
            ' stored as is. With False, assigning Nothing would throw a ConstraintException.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipo")
            ' The Nullable(Of Integer) overload of SetValidValue performs no null check, so
            ' Nothing is stored directly.
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idPermiso() As Nullable(Of Integer)
        Get
            Return _idPermiso
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idPermiso")
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBAN")
            ' The IBAN goes through only the nullable check. No length, format or checksum
            ' validation happens here.
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            ' Nothing is accepted and stored as a NULL date. A non-null value is stored as given,
            ' with no range check in this setter.
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idCentroAcademico() As Nullable(Of Integer)
        Get
            Return _idCentroAcademico
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCentroAcademico")
            _idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idSerieFactura() As Nullable(Of Integer)
        Get
            Return _idSerieFactura
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idSerieFactura")
            _idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
            ReportPropertyChanged("idSerieFactura")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property SaldoAlCierre() As Nullable(Of Double)
        Get
            Return _SaldoAlCierre
        End Get
        Set(ByVal value As Nullable(Of Double))
            ReportPropertyChanging("SaldoAlCierre")
            ' Nothing is stored as NULL, which differs from a balance of 0.0.
            _SaldoAlCierre = StructuralObject.SetValidValue(value, "SaldoAlCierre")
            ReportPropertyChanged("SaldoAlCierre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property FechaCierre() As String
        Get
            Return _FechaCierre
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("FechaCierre")
            _FechaCierre = StructuralObject.SetValidValue(value, True, "FechaCierre")
            ReportPropertyChanged("FechaCierre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property SufijoBancario() As String
        Get
            Return _SufijoBancario
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("SufijoBancario")
            ' Stored with the same nullable-string handling as Descripcion.
            _SufijoBancario = StructuralObject.SetValidValue(value, True, "SufijoBancario")
            ReportPropertyChanged("SufijoBancario")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep navigation properties out of XML and SOAP serialization,
    ''' because XmlSerializer keeps no object identity and would fail on the cycles between related
    ''' entities. DataMember keeps them in DataContract output, where IsReference handles those
    ''' cycles.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("calnoriaModel", "cajas_centrosacademicos", "centrosacademicos")>
    Public Property centrosacademicos() As centrosacademicos
        Get
            ' Reads the single related entity through the association
            ' "calnoriaModel.cajas_centrosacademicos" and the role "centrosacademicos". Value is
            ' Nothing when no related entity is present, so callers must check it before
            ' dereferencing.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.cajas_centrosacademicos", "centrosacademicos").Value
        End Get
        Set(ByVal value As centrosacademicos)
            ' Assigning Value sets or replaces the relationship in the tracker, and assigning
            ' Nothing removes it.
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.cajas_centrosacademicos", "centrosacademicos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can call Load on it or read its EntityKey
    ''' without fetching the related entity. Browsable(False) hides it from property grids and
    ''' designers that honour that attribute.
    ''' </summary>
    <Browsable(False), DataMember()>
    Public Property centrosacademicosReference() As EntityReference(Of centrosacademicos)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.cajas_centrosacademicos", "centrosacademicos")
        End Get
        Set(ByVal value As EntityReference(Of centrosacademicos))
            ' A Nothing value is ignored and the existing reference is kept. Otherwise
            ' InitializeRelatedReference adopts the given reference object, which is the path
            ' serializers use when rebuilding the entity.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.cajas_centrosacademicos", "centrosacademicos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("calnoriaModel", "cajas_permisos", "permisos")>
    Public Property permisos() As permisos
        Get
            ' Follows the same pattern as centrosacademicos, over the association
            ' "calnoriaModel.cajas_permisos".
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("calnoriaModel.cajas_permisos", "permisos").Value
        End Get
        Set(ByVal value As permisos)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("calnoriaModel.cajas_permisos", "permisos").Value = value
        End Set
    End Property

    <Browsable(False), DataMember()>
    Public Property permisosReference() As EntityReference(Of permisos)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("calnoriaModel.cajas_permisos", "permisos")
        End Get
        Set(ByVal value As EntityReference(Of permisos))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("calnoriaModel.cajas_permisos", "permisos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("calnoriaModel", "cajas_seriefacturas", "seriesfacturas")>
    Public Property seriesfacturas() As seriesfacturas
        Get
            ' The association name "cajas_seriefacturas" is spelled differently from the role
            ' "seriesfacturas". Both strings must stay exactly as they are in the model.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.cajas_seriefacturas", "seriesfacturas").Value
        End Get
        Set(ByVal value As seriesfacturas)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.cajas_seriefacturas", "seriesfacturas").Value = value
        End Set
    End Property

    <Browsable(False), DataMember()>
    Public Property seriesfacturasReference() As EntityReference(Of seriesfacturas)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.cajas_seriefacturas", "seriesfacturas")
        End Get
        Set(ByVal value As EntityReference(Of seriesfacturas))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of seriesfacturas)("calnoriaModel.cajas_seriefacturas", "seriesfacturas", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("calnoriaModel", "cajas_tipo", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' The association here is "cajas_tipo", while the property and role are named
            ' enumeraciones. The lookup uses only the strings, never the property name.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.cajas_tipo", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.cajas_tipo", "enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False), DataMember()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.cajas_tipo", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.cajas_tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection navigation. The RelationshipManager hands back its tracked EntityCollection, so
    ''' items added to or removed from it are what SaveChanges acts on. Its contents reflect only
    ''' what has been loaded or attached.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("calnoriaModel", "fk_movimientoscaja_cajas", "movimientoscaja")>
    Public Property movimientoscaja() As EntityCollection(Of movimientoscaja)
        Get
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientoscaja)("calnoriaModel.fk_movimientoscaja_cajas", "movimientoscaja")
        End Get
        Set(ByVal value As EntityCollection(Of movimientoscaja))
            ' Like the reference setters, this setter ignores Nothing and otherwise passes the
            ' collection to InitializeRelatedCollection, which serializers use to attach a
            ' deserialized collection.
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientoscaja)("calnoriaModel.fk_movimientoscaja_cajas", "movimientoscaja", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("calnoriaModel", "recibos_caja", "recibos")>
    Public Property recibos() As EntityCollection(Of recibos)
        Get
            ' The association string "recibos_caja" puts the related type first, unlike most of
            ' the others, so copy it exactly when editing.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("calnoriaModel.recibos_caja", "recibos")
        End Get
        Set(ByVal value As EntityCollection(Of recibos))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("calnoriaModel.recibos_caja", "recibos", value)
            End If
        End Set
    End Property

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("calnoriaModel", "Usuarios_CajaPredeterminada", "usuarios")>
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            ' The association string "Usuarios_CajaPredeterminada" uses capital letters unlike its
            ' neighbours. Model names are matched case-sensitively, so the casing must be kept.
            Return DirectCast(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("calnoriaModel.Usuarios_CajaPredeterminada", "usuarios")
        End Get
        Set(ByVal value As EntityCollection(Of usuarios))
            If value IsNot Nothing Then
                DirectCast(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("calnoriaModel.Usuarios_CajaPredeterminada", "usuarios", value)
            End If
        End Set
    End Property

End Class
