Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Course entity. Scalar properties hold column values, navigation properties go through the
''' RelationshipManager, and the read-only properties at the end compute the student count, the
''' invoiced and pending totals and the previous academic year from that data.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="cursos"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class cursos
    Inherits EntityObject

    ''' <summary>
    ''' Factory that sets only the key and Precio, the two non-nullable scalars. Every other
    ''' property keeps its default, which is Nothing for nullables and strings.
    ''' </summary>
    Public Shared Function Createcursos(ByVal idCurso As Integer, ByVal precio As Double) As cursos
        Dim cursos As cursos = New cursos()
        cursos.idCurso = idCurso
        ' Assigned through the property rather than the field, so SetValidValue and the change
        ' notifications run here too.
        cursos.Precio = precio
        Return cursos
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idCurso() As Integer
        Get
            Return Me._idCurso
        End Get
        Set(ByVal value As Integer)
            ' The key setter reports a change only when the value differs. Assigning the current
            ' id is a no-op, which avoids a spurious key-change notification.
            If (Me._idCurso <> value) Then
                Me.ReportPropertyChanging("idCurso")
                Me._idCurso = StructuralObject.SetValidValue(value, "idCurso")
                Me.ReportPropertyChanged("idCurso")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key. It is written only through idCurso, so each write is
    ''' paired with its notifications.
    ''' </summary>
    Private _idCurso As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            ' Non-key setters report a change on every assignment, including the same value.
            ' ReportPropertyChanging runs before the field write and ReportPropertyChanged after
            ' it, and that order must be kept.
            Me.ReportPropertyChanging("Descripcion")
            ' The true argument marks the string as nullable, so Nothing is stored instead of
            ' being rejected.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFormaCobro() As Nullable(Of Integer)
        Get
            Return Me._idFormaCobro
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idFormaCobro")
            ' Nullable value types pass through SetValidValue without a nullability flag, and
            ' Nothing is kept as is.
            Me._idFormaCobro = StructuralObject.SetValidValue(value, "idFormaCobro")
            Me.ReportPropertyChanged("idFormaCobro")
        End Set
    End Property
    Private _idFormaCobro As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idNivel() As Nullable(Of Integer)
        Get
            Return Me._idNivel
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idNivel")
            Me._idNivel = StructuralObject.SetValidValue(value, "idNivel")
            Me.ReportPropertyChanged("idNivel")
        End Set
    End Property
    Private _idNivel As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Oculto() As Nullable(Of Boolean)
        Get
            Return Me._Oculto
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.ReportPropertyChanging("Oculto")
            ' A tri-state value: Nothing, True and False are each stored distinctly.
            Me._Oculto = StructuralObject.SetValidValue(value, "Oculto")
            Me.ReportPropertyChanged("Oculto")
        End Set
    End Property
    Private _Oculto As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaInicio() As Nullable(Of Date)
        Get
            Return Me._FechaInicio
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaInicio")
            ' Each date is stored on its own. Neither setter compares FechaInicio with FechaFin,
            ' and either one may be Nothing.
            Me._FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFin() As Nullable(Of Date)
        Get
            Return Me._FechaFin
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaFin")
            ' Written independently of FechaInicio, so assigning one date leaves the other
            ' untouched.
            Me._FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ImporteMatricula() As Nullable(Of Double)
        Get
            Return Me._ImporteMatricula
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("ImporteMatricula")
            ' Nullable, unlike Precio, so a course may have no enrolment amount at all rather than
            ' 0.
            Me._ImporteMatricula = StructuralObject.SetValidValue(value, "ImporteMatricula")
            Me.ReportPropertyChanged("ImporteMatricula")
        End Set
    End Property
    Private _ImporteMatricula As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Precio() As Double
        Get
            Return Me._Precio
        End Get
        Set(ByVal value As Double)
            ' Precio is declared non-nullable and is a plain Double, so it always holds a number
            ' (0 by default), unlike ImporteMatricula.
            Me.ReportPropertyChanging("Precio")
            Me._Precio = StructuralObject.SetValidValue(value, "Precio")
            Me.ReportPropertyChanged("Precio")
        End Set
    End Property
    Private _Precio As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CursoAcademico() As String
        Get
            Return Me._CursoAcademico
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CursoAcademico")
            ' Stored as free text. CursoAcademicoAnterior later parses it as either one number or
            ' two numbers joined by a hyphen.
            Me._CursoAcademico = StructuralObject.SetValidValue(value, true, "CursoAcademico")
            Me.ReportPropertyChanged("CursoAcademico")
        End Set
    End Property
    Private _CursoAcademico As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IncluyeExamenTrinity() As Nullable(Of Boolean)
        Get
            Return Me._IncluyeExamenTrinity
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.ReportPropertyChanging("IncluyeExamenTrinity")
            ' Tri-state like Oculto: Nothing is kept apart from False.
            Me._IncluyeExamenTrinity = StructuralObject.SetValidValue(value, "IncluyeExamenTrinity")
            Me.ReportPropertyChanged("IncluyeExamenTrinity")
        End Set
    End Property
    Private _IncluyeExamenTrinity As Nullable(Of Boolean)

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clases_tiposcursos", "clases")>  _
    Public Property clases() As EntityCollection(Of clases)
        Get
            ' The getter asks the RelationshipManager for the collection at role clases of
            ' relationship clases_tiposcursos. No field of this class holds it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_tiposcursos", "clases")
        End Get
        Set(ByVal value As EntityCollection(Of clases))
            ' Nothing is ignored, so assigning it leaves the current collection in place. A
            ' non-null collection is attached through InitializeRelatedCollection.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_tiposcursos", "clases", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "cursos_formacobro", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Returns the single related row at role enumeraciones of relationship
            ' cursos_formacobro, through the Value of its EntityReference. It is Nothing when the
            ' reference holds no entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.cursos_formacobro", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Assigning Value changes the link, and Nothing is passed straight to the reference.
            ' The Reference property setter, by contrast, ignores Nothing.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.cursos_formacobro", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, hidden from designers by Browsable false, for callers
    ''' that work with the link rather than with the related object.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.cursos_formacobro", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If (Not (value) Is Nothing) Then
                ' Only a non-null reference is installed through InitializeRelatedReference.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.cursos_formacobro", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "cursos_nivel", "enumeraciones")>  _
    Public Property enumeraciones1() As enumeraciones
        Get
            ' Same target type as enumeraciones but reached through relationship cursos_nivel. The
            ' two properties are separate links, and setting one leaves the other untouched.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.cursos_nivel", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.cursos_nivel", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            ' The reference object for the cursos_nivel link, the counterpart of
            ' enumeracionesReference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.cursos_nivel", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.cursos_nivel", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_cursos", "matriculas")>  _
    Public Property matriculas() As EntityCollection(Of matriculas)
        Get
            ' Related matriculas on relationship matriculas_cursos. NumeroAlumnos, Facturado and
            ' Pendiente all read this collection, so their results depend on what it holds when
            ' they run.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_cursos", "matriculas")
        End Get
        Set(ByVal value As EntityCollection(Of matriculas))
            If (Not (value) Is Nothing) Then
                ' A Nothing collection is ignored, as in the clases setter.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_cursos", "matriculas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Counts the entries currently in the matriculas collection and returns 0 when it holds none.
    ''' </summary>
    Public ReadOnly Property NumeroAlumnos() As Integer
        Get
            Return matriculas.Count
        End Get
    End Property

    ''' <summary>
    ''' Flattens the facturas of every matricula into one sequence, checks that it is not empty,
    ''' then sums Importe. An empty sequence yields 0 rather than Nothing. Example: one matricula
    ''' with invoices of 100 and 50 and another with 25 give 175.
    ''' </summary>
    Public ReadOnly Property Facturado() As Nullable(Of Double)
        Get
            ' The flattened sequence is built twice, once for Count and once for Sum, so both
            ' passes walk every matricula and its facturas.
            Return If((Me.matriculas.SelectMany(Function(x) x.facturas).Count) > 0, Me.matriculas.SelectMany(Function(x) x.facturas).Sum(Function(X) X.Importe), 0)
        End Get
    End Property

    ''' <summary>
    ''' Returns _Pendiente when it has a value. Otherwise it computes like Facturado but sums
    ''' ImportePendiente, giving 0 for a course without invoices. Example: invoices pending 30 and 0
    ''' give 30.
    ''' </summary>
    Public ReadOnly Property Pendiente() As Nullable(Of Double)
        Get
            Return If(Not _Pendiente.HasValue, If((Me.matriculas.SelectMany(Function(x) x.facturas).Count) > 0, Me.matriculas.SelectMany(Function(x) x.facturas).Sum(Function(X) X.ImportePendiente), 0), _Pendiente)
        End Get
    End Property
    ''' <summary>
    ''' When this holds a value, Pendiente returns it instead of summing the invoices. Nothing means
    ''' the total is computed.
    ''' </summary>
    Private _Pendiente As Nullable(Of Double)

    ''' <summary>
    ''' Derives the previous academic year from CursoAcademico. Nothing or an empty string gives an
    ''' empty string, a value with a hyphen shifts both numbers down by one, and any other value is
    ''' read as a single number and decreased by one.
    ''' </summary>
    Public ReadOnly Property CursoAcademicoAnterior() As String
        Get
            If CursoAcademico IsNot Nothing AndAlso CursoAcademico <> "" Then
                If CursoAcademico.Contains("-") Then
                    ' Only the first two parts of the split are used, so for 10-11-12 the third
                    ' part is dropped.
                    Dim aux = CursoAcademico.Split("-")

                    ' Each part is converted to Integer, so non-numeric text throws
                    ' InvalidCastException. Under Option Strict Off, subtracting 1.ToString
                    ' converts that string back to a number, so 10-11 yields 9-10.
                    Return (CType(aux(0), Integer) - 1.ToString) & "-" & (CType(aux(1), Integer) - 1.ToString)
                Else
                    ' Without a hyphen the whole value is converted, so 11 gives 10. A non-numeric
                    ' value throws InvalidCastException.
                    Return CType(Me.CursoAcademico, Integer) - 1.ToString
                End If
            Else
                ' Nothing and an empty string both map to an empty string, never to Nothing.
                Return ""
            End If
        End Get
    End Property

End Class

''' <summary>
''' Invoice line entity. It has the key iddetallefactura, optional links to a facturas row, a
''' productos row and an albaranestrabajo row, and the four required fields Concepto, Cantidad,
''' Precio and Importe.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="detallesfacturas"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class detallesfacturas
    Inherits EntityObject

    ''' <summary>
    ''' Factory that takes every non-nullable column: the key plus Concepto, Cantidad, Precio and
    ''' Importe. Importe is stored as given, not computed from Cantidad and Precio.
    ''' </summary>
    Public Shared Function Createdetallesfacturas(ByVal iddetallefactura As Integer, ByVal concepto As String, ByVal cantidad As Double, ByVal precio As Double, ByVal importe As Double) As detallesfacturas
        Dim detallesfacturas As detallesfacturas = New detallesfacturas()
        detallesfacturas.iddetallefactura = iddetallefactura
        detallesfacturas.Concepto = concepto
        detallesfacturas.Cantidad = cantidad
        detallesfacturas.Precio = precio
        detallesfacturas.Importe = importe
        Return detallesfacturas
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property iddetallefactura() As Integer
        Get
            Return Me._iddetallefactura
        End Get
        Set(ByVal value As Integer)
            ' As with the other keys, assigning an unchanged id raises no notifications.
            If (Me._iddetallefactura <> value) Then
                Me.ReportPropertyChanging("iddetallefactura")
                Me._iddetallefactura = StructuralObject.SetValidValue(value, "iddetallefactura")
                Me.ReportPropertyChanged("iddetallefactura")
            End If
        End Set
    End Property
    Private _iddetallefactura As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFactura() As Nullable(Of Integer)
        Get
            Return Me._idFactura
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable, so a line can exist with no invoice id.
            Me.ReportPropertyChanging("idFactura")
            Me._idFactura = StructuralObject.SetValidValue(value, "idFactura")
            Me.ReportPropertyChanged("idFactura")
        End Set
    End Property
    Private _idFactura As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idProducto() As Nullable(Of Integer)
        Get
            Return Me._idProducto
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idProducto")
            ' Nullable, so a line need not refer to a product.
            Me._idProducto = StructuralObject.SetValidValue(value, "idProducto")
            Me.ReportPropertyChanged("idProducto")
        End Set
    End Property
    Private _idProducto As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Concepto() As String
        Get
            Return Me._Concepto
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Concepto")
            ' False marks Concepto as non-nullable, so assigning Nothing makes SetValidValue
            ' throw. Createdetallesfacturas with a null concepto therefore fails as well.
            Me._Concepto = StructuralObject.SetValidValue(value, false, "Concepto")
            Me.ReportPropertyChanged("Concepto")
        End Set
    End Property
    Private _Concepto As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Cantidad() As Double
        Get
            Return Me._Cantidad
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("Cantidad")
            ' Cantidad, Precio and Importe are independent Doubles. Nothing in this class derives
            ' Importe from the other two.
            Me._Cantidad = StructuralObject.SetValidValue(value, "Cantidad")
            Me.ReportPropertyChanged("Cantidad")
        End Set
    End Property
    Private _Cantidad As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Precio() As Double
        Get
            Return Me._Precio
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("Precio")
            ' Non-nullable Double, so it defaults to 0 when not assigned.
            Me._Precio = StructuralObject.SetValidValue(value, "Precio")
            Me.ReportPropertyChanged("Precio")
        End Set
    End Property
    Private _Precio As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Importe() As Double
        Get
            Return Me._Importe
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("Importe")
            ' Stored exactly as assigned. The setter does not check it against Cantidad and
            ' Precio.
            Me._Importe = StructuralObject.SetValidValue(value, "Importe")
            Me.ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idAlbaranTrabajo() As Nullable(Of Integer)
        Get
            Return Me._idAlbaranTrabajo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idAlbaranTrabajo")
            ' Nullable, so a line need not refer to an albaranestrabajo row.
            Me._idAlbaranTrabajo = StructuralObject.SetValidValue(value, "idAlbaranTrabajo")
            Me.ReportPropertyChanged("idAlbaranTrabajo")
        End Set
    End Property
    Private _idAlbaranTrabajo As Nullable(Of Integer)

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "detallesfacturas_albaranestrabajo", "albaranestrabajo")>  _
    Public Property albaranestrabajo() As albaranestrabajo
        Get
            ' The related albaranestrabajo through relationship detallesfacturas_albaranestrabajo.
            ' It is Nothing when no entity is attached to the reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of albaranestrabajo)("calnoriaModel.detallesfacturas_albaranestrabajo", "albaranestrabajo").Value
        End Get
        Set(ByVal value As albaranestrabajo)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of albaranestrabajo)("calnoriaModel.detallesfacturas_albaranestrabajo", "albaranestrabajo").Value = value
        End Set
    End Property

    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property albaranestrabajoReference() As EntityReference(Of albaranestrabajo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of albaranestrabajo)("calnoriaModel.detallesfacturas_albaranestrabajo", "albaranestrabajo")
        End Get
        Set(ByVal value As EntityReference(Of albaranestrabajo))
            ' A Nothing reference is ignored, so the managed EntityReference is never replaced by
            ' Nothing.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of albaranestrabajo)("calnoriaModel.detallesfacturas_albaranestrabajo", "albaranestrabajo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "detallesfacturas_facturas", "facturas")>  _
    Public Property facturas() As facturas
        Get
            ' A single facturas row, not a collection despite the plural name, read through the
            ' reference of relationship detallesfacturas_facturas.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.detallesfacturas_facturas", "facturas").Value
        End Get
        Set(ByVal value As facturas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.detallesfacturas_facturas", "facturas").Value = value
        End Set
    End Property

    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property facturasReference() As EntityReference(Of facturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("calnoriaModel.detallesfacturas_facturas", "facturas")
        End Get
        Set(ByVal value As EntityReference(Of facturas))
            ' As in the other Reference setters, Nothing is ignored.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturas)("calnoriaModel.detallesfacturas_facturas", "facturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "detallesfacturas_productos", "productos")>  _
    Public Property productos() As productos
        Get
            ' A single productos row through relationship detallesfacturas_productos. It is
            ' Nothing when the reference holds no entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("calnoriaModel.detallesfacturas_productos", "productos").Value
        End Get
        Set(ByVal value As productos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("calnoriaModel.detallesfacturas_productos", "productos").Value = value
        End Set
    End Property

    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property productosReference() As EntityReference(Of productos)
        Get
            ' The reference object behind productos, used when the link itself is needed rather
            ' than the related row.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("calnoriaModel.detallesfacturas_productos", "productos")
        End Get
        Set(ByVal value As EntityReference(Of productos))
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of productos)("calnoriaModel.detallesfacturas_productos", "productos", value)
            End If
        End Set
    End Property

End Class

''' <summary>
''' Document record optionally tied to a gruposalumnos row. It holds a description, a date, a file
''' name and the file bytes in Fichero.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="documentacioninternaviajes"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class documentacioninternaviajes
    Inherits EntityObject

    ''' <summary>
    ''' Only the key is set. The file bytes and every other field start as Nothing.
    ''' </summary>
    Public Shared Function Createdocumentacioninternaviajes(ByVal idDocumentacion As Integer) As documentacioninternaviajes
        Dim documentacioninternaviajes As documentacioninternaviajes = New documentacioninternaviajes()
        documentacioninternaviajes.idDocumentacion = idDocumentacion
        Return documentacioninternaviajes
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDocumentacion() As Integer
        Get
            Return Me._idDocumentacion
        End Get
        Set(ByVal value As Integer)
            ' Same key rule as the other entities: an unchanged id raises no notifications.
            If (Me._idDocumentacion <> value) Then
                Me.ReportPropertyChanging("idDocumentacion")
                Me._idDocumentacion = StructuralObject.SetValidValue(value, "idDocumentacion")
                Me.ReportPropertyChanged("idDocumentacion")
            End If
        End Set
    End Property
    Private _idDocumentacion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Descripcion")
            ' Nullable string, so Nothing is stored as is.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("Fecha")
            ' Nullable, so a document may have no date.
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fichero() As Byte()
        Get
            ' Byte arrays are read through GetValidValue, unlike the other scalars here, which
            ' return their field directly.
            Return StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set(ByVal value As Byte())
            Me.ReportPropertyChanging("Fichero")
            ' True allows Nothing, so a record may have no file content. NombreFichero is stored
            ' separately, and nothing links the two.
            Me._Fichero = StructuralObject.SetValidValue(value, true, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Byte()

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idGrupo() As Nullable(Of Integer)
        Get
            Return Me._idGrupo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idGrupo")
            ' The nullable group id sits beside the gruposalumnos navigation property. This setter
            ' writes only this field.
            Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreFichero() As String
        Get
            Return Me._NombreFichero
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NombreFichero")
            ' Free text, not checked against the contents of Fichero.
            Me._NombreFichero = StructuralObject.SetValidValue(value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As String

    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentacioninternaviajes_gruposalumnos", "gruposalumnos")>  _
    Public Property gruposalumnos() As gruposalumnos
        Get
            ' The related gruposalumnos through relationship
            ' documentacioninternaviajes_gruposalumnos. It is Nothing when the reference holds no
            ' entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.documentacioninternaviajes_gruposalumnos", "gruposalumnos").Value
        End Get
        Set(ByVal value As gruposalumnos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.documentacioninternaviajes_gruposalumnos", "gruposalumnos").Value = value
        End Set
    End Property

    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property gruposalumnosReference() As EntityReference(Of gruposalumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.documentacioninternaviajes_gruposalumnos", "gruposalumnos")
        End Get
        Set(ByVal value As EntityReference(Of gruposalumnos))
            ' Nothing is ignored, as in the other Reference setters, so the existing reference
            ' stays installed.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposalumnos)("calnoriaModel.documentacioninternaviajes_gruposalumnos", "gruposalumnos", value)
            End If
        End Set
    End Property

End Class
