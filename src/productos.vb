' Maps the productos table as an Entity Framework ObjectContext entity. Scalar properties raise
' change notifications so the context can track edits. Navigation properties reach invoice lines,
' stock movements, per-center stock rows, two enumeraciones lookups and a libros row through the
' relationship manager. Computed read-only properties derive unit counts from the related
' collections without writing anything. ActualizaProducto is the member that writes: it recomputes
' TotalStocks and one stocks row per academic center from the same movement and invoice-line data,
' adding rows to the supplied context and saving. The computed figures reflect only the related
' rows present when they are read, so those collections must be loaded first for correct totals.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' These attribute values must match the conceptual model, because EF uses them to map this class
''' to the productos entity type in calnoriaModel.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="productos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class productos
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the scalar properties. In this class they are written only inside the
    ''' property setters, so every change passes through the change-tracking notifications.
    ''' </summary>
    Private _idProducto As Integer
    Private _Codigo As String
    Private _Descripcion As String
    Private _Precio As Nullable(Of Double)
    Private _idTipoIva As Nullable(Of Integer)
    Private _Oculto As Nullable(Of Boolean)
    Private _idFamilia As Integer
    Private _idLibro As Nullable(Of Integer)
    Private _FechaBaja As Nullable(Of DateTime)
    ''' <summary>
    ''' Non-nullable in the model. It holds the stored whole-product stock count, which
    ''' ActualizaProducto recomputes.
    ''' </summary>
    Private _TotalStocks As Integer

    ''' <summary>
    ''' Factory that fills only the three non-nullable scalars. The other scalars stay at their
    ''' defaults and no relationships are set. The object is not attached to any context until a
    ''' caller adds it.
    ''' </summary>
    Public Shared Function Createproductos(ByVal idProducto As Integer, ByVal idFamilia As Integer, ByVal totalStocks As Integer) As productos
        Dim producto As productos = New productos
        producto.idProducto = idProducto
        producto.idFamilia = idFamilia
        producto.TotalStocks = totalStocks
        Return producto
    End Function

    ''' <summary>
    ''' Entity key. The setter compares first, so reassigning the same id raises no change events. A
    ''' different id goes through the changing/changed pair and SetValidValue.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idProducto() As Integer
        Get
            Return _idProducto
        End Get
        Set(ByVal value As Integer)
            If (_idProducto <> value) Then
                ReportPropertyChanging("idProducto")
                _idProducto = StructuralObject.SetValidValue(value, "idProducto")
                ReportPropertyChanged("idProducto")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ' Unlike the key, this setter raises notifications on every assignment, even when the
            ' value is unchanged. The True argument lets SetValidValue accept Nothing, matching
            ' IsNullable:=True.
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Precio() As Nullable(Of Double)
        Get
            Return _Precio
        End Get
        Set(ByVal value As Nullable(Of Double))
            ' For a nullable value type SetValidValue hands the value back, so assigning Nothing
            ' clears the price.
            ReportPropertyChanging("Precio")
            _Precio = StructuralObject.SetValidValue(value, "Precio")
            ReportPropertyChanged("Precio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoIva() As Nullable(Of Integer)
        Get
            Return _idTipoIva
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Holds the raw id behind the productos_tipoiva relationship exposed further down as
            ' enumeraciones1.
            ReportPropertyChanging("idTipoIva")
            _idTipoIva = StructuralObject.SetValidValue(value, "idTipoIva")
            ReportPropertyChanged("idTipoIva")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Oculto() As Nullable(Of Boolean)
        Get
            Return _Oculto
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ReportPropertyChanging("Oculto")
            _Oculto = StructuralObject.SetValidValue(value, "Oculto")
            ReportPropertyChanged("Oculto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFamilia() As Integer
        Get
            Return _idFamilia
        End Get
        Set(ByVal value As Integer)
            ' Plain Integer, so there is no Nothing state. An unassigned product reads 0 here.
            ReportPropertyChanging("idFamilia")
            _idFamilia = StructuralObject.SetValidValue(value, "idFamilia")
            ReportPropertyChanged("idFamilia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idLibro() As Nullable(Of Integer)
        Get
            Return _idLibro
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idLibro")
            _idLibro = StructuralObject.SetValidValue(value, "idLibro")
            ReportPropertyChanged("idLibro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TotalStocks() As Integer
        Get
            Return _TotalStocks
        End Get
        Set(ByVal value As Integer)
            ' This is a stored value, separate from the computed Unidades property. It changes
            ' only when assigned, for example by ActualizaProducto.
            ReportPropertyChanging("TotalStocks")
            _TotalStocks = StructuralObject.SetValidValue(value, "TotalStocks")
            ReportPropertyChanged("TotalStocks")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "detallesfacturas_productos", "detallesfacturas")>
    Public Property detallesfacturas() As EntityCollection(Of detallesfacturas)
        Get
            ' There is no backing field. The relationship manager supplies the invoice-line
            ' collection for the detallesfacturas_productos association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesfacturas)("calnoriaModel.detallesfacturas_productos", "detallesfacturas")
        End Get
        Set(ByVal value As EntityCollection(Of detallesfacturas))
            ' Assigning Nothing is ignored, so the relationship keeps its current collection. A
            ' non-null collection is passed to InitializeRelatedCollection.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesfacturas)("calnoriaModel.detallesfacturas_productos", "detallesfacturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "productos_familia", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' Reads the family lookup through the productos_familia association. It returns
            ' Nothing when the reference holds no entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.productos_familia", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Setting Value changes which lookup row is related. Unlike the Reference setter
            ' below, Nothing is passed through here and clears the relationship.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.productos_familia", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' Exposes the EntityReference itself, which allows calling Load or reading the related
            ' key without the entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.productos_familia", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.productos_familia", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "productos_tipoiva", "enumeraciones")>
    Public Property enumeraciones1() As enumeraciones
        Get
            ' Uses the same enumeraciones type as the family property, but through the
            ' productos_tipoiva association. The two lookups are therefore independent references.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.productos_tipoiva", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.productos_tipoiva", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.productos_tipoiva", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.productos_tipoiva", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "productos_libros", "libros")>
    Public Property libros() As libros
        Get
            ' Book linked through productos_libros. Reads Nothing when no book is related.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.productos_libros", "libros").Value
        End Get
        Set(ByVal value As libros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.productos_libros", "libros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property librosReference() As EntityReference(Of libros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of libros)("calnoriaModel.productos_libros", "libros")
        End Get
        Set(ByVal value As EntityReference(Of libros))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of libros)("calnoriaModel.productos_libros", "libros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "movimientosproductos_productos", "movimientosproductos")>
    Public Property movimientosproductos() As EntityCollection(Of movimientosproductos)
        Get
            ' Stock movements for this product. Unidades and ActualizaProducto add up their
            ' Cantidad.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientosproductos)("calnoriaModel.movimientosproductos_productos", "movimientosproductos")
        End Get
        Set(ByVal value As EntityCollection(Of movimientosproductos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientosproductos)("calnoriaModel.movimientosproductos_productos", "movimientosproductos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "stocks_productos", "stocks")>
    Public Property stocks() As EntityCollection(Of stocks)
        Get
            ' Per-center stock rows. The Stocks_ properties and ActualizaProducto search this
            ' collection by idCentroAcademico.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of stocks)("calnoriaModel.stocks_productos", "stocks")
        End Get
        Set(ByVal value As EntityCollection(Of stocks))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of stocks)("calnoriaModel.stocks_productos", "stocks", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Computed on each read from the collections, not taken from TotalStocks: total movement
    ''' quantity minus total invoiced quantity. For example, movements of 10 and 5 with one invoice
    ''' line of 3 give 12. Two empty collections give 0.
    ''' </summary>
    Public ReadOnly Property Unidades As Double
        Get
            Return Me.movimientosproductos.Sum(Function(X) X.Cantidad) - Me.detallesfacturas.Sum(Function(x) x.Cantidad)
        End Get
    End Property

    Public ReadOnly Property Stocks_LosPalacios As Double

        Get
            ' Returns 0 when no stock row has idCentroAcademico 1, so a missing row and a zero row
            ' read alike. Otherwise it returns the first matching row's Unidades. The properties
            ' below repeat this pattern, each with its own idCentroAcademico.
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 1)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 1).Unidades
        End Get
    End Property


    Public ReadOnly Property Stocks_LaNana As Double

        Get
            ' Same two-step lookup, keyed on idCentroAcademico 10.
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 10)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 10).Unidades
        End Get
    End Property



    Public ReadOnly Property Stocks_Ecija As Double

        Get
            ' Same lookup for idCentroAcademico 7. Any and FirstOrDefault each scan the
            ' collection, so the stocks rows are walked twice per read.
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 7)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 7).Unidades
        End Get
    End Property


    Public ReadOnly Property Stocks_Moron As Double

        Get
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 2)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 2).Unidades
        End Get
    End Property


    Public ReadOnly Property Stocks_Marchena As Double

        Get
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 4)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 4).Unidades
        End Get
    End Property


    Public ReadOnly Property Stocks_Marismillas As Double

        Get
            ' Same lookup for idCentroAcademico 9.
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 9)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 9).Unidades
        End Get
    End Property



    Public ReadOnly Property Stocks_Trobal As Double

        Get
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 5)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 5).Unidades
        End Get
    End Property


    Public ReadOnly Property Stocks_Maribañez As Double

        Get
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 6)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 6).Unidades
        End Get
    End Property


    Public ReadOnly Property Stocks_Lantejuela As Double

        Get
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 12)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 12).Unidades
        End Get
    End Property


    Public ReadOnly Property Stocks_Torrealba As Double

        Get
            ' Same lookup for idCentroAcademico 11.
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 11)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 11).Unidades
        End Get
    End Property

    Public ReadOnly Property Stocks_Campana As Double

        Get
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 3)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 3).Unidades
        End Get
    End Property


    Public ReadOnly Property Stocks_SanIsidro As Double

        Get
            ' Same lookup for idCentroAcademico 13. A row found here shows its stored Unidades,
            ' which may lag behind the movements until ActualizaProducto runs.
            If Not (Me.stocks.Any(Function(x) x.idCentroAcademico = 13)) Then : Return 0 : End If
            Return Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = 13).Unidades
        End Get
    End Property

    ''' <summary>
    ''' Recomputes stock for this product, but only when its family lookup code is one of the two
    ''' strings tested. Any other family leaves everything untouched. New stocks rows are added to
    ''' bd, and bd.SaveChanges commits them.
    ''' </summary>
    Public Sub ActualizaProducto(ByVal bd As calnoriaEntities)
        ' Or evaluates both comparisons, and both read Me.enumeraciones.Codigo directly. The
        ' family reference must therefore be set when this runs.
        If Me.enumeraciones.Codigo = "FAMPRO.LIBROS" Or Me.enumeraciones.Codigo = "FAMPRO.SOLOSTOCKS" Then
            ' Same formula as the Unidades property, stored into TotalStocks. For example,
            ' movements totaling 20 and invoice lines totaling 7 give 13.
            Me.TotalStocks = Me.movimientosproductos.Sum(Function(x) x.Cantidad) - Me.detallesfacturas.Sum(Function(x) x.Cantidad)
            ' Every center in the database is visited, not just those that already have stock
            ' rows. A center with activity but no row therefore gets one.
            Dim lCE As List(Of centrosacademicos) = bd.centrosacademicos.ToList
            For Each ca In lCE
                ' Per-center balance: movements recorded at this center minus invoice lines whose
                ' invoice belongs to this center. Each line's facturas reference is read, so it
                ' must be available. For example, movements of 8 and 2 at center 3 and one invoice
                ' line of 4 there give 6.
                Dim Pc As Double = Me.movimientosproductos.Where(Function(x) x.idCentroAcademico = ca.idCentroAcademico).Sum(Function(x) x.Cantidad) - Me.detallesfacturas.Where(Function(x) x.facturas.idCentroAcademico = ca.idCentroAcademico).Sum(Function(x) x.Cantidad)
                ' Existing row for this center, if any. If several rows match, FirstOrDefault
                ' takes the first.
                Dim Pcs = Me.stocks.FirstOrDefault(Function(x) x.idCentroAcademico = ca.idCentroAcademico)
                If Pcs Is Nothing Then
                    ' No row and a zero balance means the center is skipped, so centers without
                    ' stock never gain an empty row. An existing row is still updated, even when
                    ' its balance drops to 0.
                    If Pc = 0 Then Continue For
                    ' The new row is keyed by center and product id and registered with the
                    ' context before its units are set.
                    Pcs = New stocks
                    Pcs.idCentroAcademico = ca.idCentroAcademico
                    Pcs.idProducto = Me.idProducto
                    bd.stocks.AddObject(Pcs)
                End If
                If Not Pcs Is Nothing Then
                    With Pcs
                        ' Overwrites rather than adds to the stored units, so repeated calls on
                        ' unchanged data give the same result.
                        .Unidades = Pc
                    End With
                    ' Saves once per center that was updated or created, so earlier centers stay
                    ' committed if a later iteration fails. Other pending changes in bd, such as
                    ' TotalStocks when bd tracks this entity, are saved along with it. If every
                    ' center is skipped, SaveChanges is never called here and the new TotalStocks
                    ' waits for the caller to save.
                    bd.SaveChanges()
                End If
            Next
        End If
    End Sub

End Class
