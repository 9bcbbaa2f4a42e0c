<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="movimientoscaja")>
<Global.System.Serializable()>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Partial Public Class movimientoscaja
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Builds a detached entity with only the key and the one non-nullable scalar set. Every
    ''' other scalar stays Nothing until assigned, and the entity is not added to any context
    ''' here.
    ''' </summary>
    Public Shared Function Createmovimientoscaja(idMovimiento As Integer, supervisado As Boolean) As movimientoscaja
        Dim nuevoMovimiento As movimientoscaja = New movimientoscaja
        nuevoMovimiento.idMovimiento = idMovimiento
        nuevoMovimiento.Supervisado = supervisado
        Return nuevoMovimiento
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' This is the entity key. Once the entity is attached to a context, changing it makes
    ''' ReportPropertyChanging throw, so set it before attaching or through the factory.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idMovimiento As Integer
        Get
            Return _idMovimiento
        End Get
        Set(value As Integer)
            ' Only this setter compares before reporting. Assigning the current key again
            ' raises no change events and leaves change tracking untouched.
            If (_idMovimiento <> value) Then
                ReportPropertyChanging("idMovimiento")
                ' For a non-nullable Integer, SetValidValue returns the value as given.
                _idMovimiento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idMovimiento")
                ReportPropertyChanged("idMovimiento")
            End If
        End Set
    End Property

    Private _idMovimiento As Integer

    ''' <summary>
    ''' Nullable, so a movement can exist without a register. SaldoActual goes through the cajas
    ''' reference, not through this id.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idCaja As Global.System.Nullable(Of Integer)
        Get
            Return _idCaja
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ' Every assignment is reported, even of the current value. A tracked entity can
            ' therefore be marked modified and written on save with no real change. The same
            ' holds for every scalar setter below except the key.
            ReportPropertyChanging("idCaja")
            _idCaja = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCaja")
            ReportPropertyChanged("idCaja")
        End Set
    End Property

    Private _idCaja As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Movement type code. DescripcionTipoMovimiento maps codes 1 to 7 to text, and SaldoActual
    ''' treats 3 as a closing.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Tipo As Global.System.Nullable(Of Integer)
        Get
            Return _Tipo
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("Tipo")
            _Tipo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    Private _Tipo As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Both amounts are nullable. The sums in SaldoActual skip Nothing, and
    ''' MovimientosDelCierre copies the values as they are.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ImporteEntrada As Global.System.Nullable(Of Double)
        Get
            Return _ImporteEntrada
        End Get
        Set(value As Global.System.Nullable(Of Double))
            ReportPropertyChanging("ImporteEntrada")
            _ImporteEntrada = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ImporteEntrada")
            ReportPropertyChanged("ImporteEntrada")
        End Set
    End Property

    Private _ImporteEntrada As Global.System.Nullable(Of Double)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ImporteSalida As Global.System.Nullable(Of Double)
        Get
            Return _ImporteSalida
        End Get
        Set(value As Global.System.Nullable(Of Double))
            ReportPropertyChanging("ImporteSalida")
            _ImporteSalida = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "ImporteSalida")
            ReportPropertyChanged("ImporteSalida")
        End Set
    End Property

    Private _ImporteSalida As Global.System.Nullable(Of Double)

    ''' <summary>
    ''' MovimientosDelCierre sorts its lines by this date, and a Nothing date sorts before any
    ''' real date.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Fecha As Global.System.Nullable(Of Date)
        Get
            Return _Fecha
        End Get
        Set(value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("Fecha")
            _Fecha = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    Private _Fecha As Global.System.Nullable(Of Date)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' True marks the column as nullable, so Nothing is accepted. With False,
            ' SetValidValue would throw on Nothing.
            _Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    Private _Descripcion As String

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idUsuario As Global.System.Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("idUsuario")
            _idUsuario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    Private _idUsuario As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Id of the closing movement this one belongs to. Nothing means the movement is still
    ''' open, and only open movements count in SaldoActual. MovimientosDelCierre shows Nothing
    ''' as 0.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idMovimientoCierre As Global.System.Nullable(Of Integer)
        Get
            Return _idMovimientoCierre
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("idMovimientoCierre")
            _idMovimientoCierre = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idMovimientoCierre")
            ReportPropertyChanged("idMovimientoCierre")
        End Set
    End Property

    Private _idMovimientoCierre As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Apart from the key, this is the only non-nullable scalar, which is why the factory takes
    ''' it as a parameter.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Supervisado As Boolean
        Get
            Return _Supervisado
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Supervisado")
            _Supervisado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Supervisado")
            ReportPropertyChanged("Supervisado")
        End Set
    End Property

    Private _Supervisado As Boolean

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaSupervision As Global.System.Nullable(Of Date)
        Get
            Return _FechaSupervision
        End Get
        Set(value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("FechaSupervision")
            _FechaSupervision = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaSupervision")
            ReportPropertyChanged("FechaSupervision")
        End Set
    End Property

    Private _FechaSupervision As Global.System.Nullable(Of Date)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaModificacion As Global.System.Nullable(Of Date)
        Get
            Return _FechaModificacion
        End Get
        Set(value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("FechaModificacion")
            _FechaModificacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaModificacion")
            ReportPropertyChanged("FechaModificacion")
        End Set
    End Property

    Private _FechaModificacion As Global.System.Nullable(Of Date)

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idCentroAcademico As Global.System.Nullable(Of Integer)
        Get
            Return _idCentroAcademico
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ReportPropertyChanging("idCentroAcademico")
            _idCentroAcademico = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property

    Private _idCentroAcademico As Global.System.Nullable(Of Integer)

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep related entities out of XML and SOAP output. DataMember
    ''' keeps them in data contract serialization, where IsReference on the class lets the
    ''' cycles formed by these links serialize.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "fk_movimientoscaja_cajas", "cajas")>
    Public Property cajas As cajas
        Get
            ' The value is looked up by relationship and role name on every call. Both strings
            ' must match the model exactly or the lookup throws.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("calnoriaModel.fk_movimientoscaja_cajas", "cajas").Value
        End Get
        Set(value As cajas)
            ' Assigning Nothing removes the link to the register.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("calnoriaModel.fk_movimientoscaja_cajas", "cajas").Value = value
        End Set
    End Property

    <Global.System.ComponentModel.BrowsableAttribute(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property cajasReference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of cajas)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("calnoriaModel.fk_movimientoscaja_cajas", "cajas")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of cajas))
            ' A Nothing argument is ignored, so assigning Nothing here neither clears nor
            ' replaces the reference. Use cajas to remove the link.
            If value IsNot Nothing Then
                ' Binds the given EntityReference instance to this entity's relationship
                ' manager instead of the one it would create itself.
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("calnoriaModel.fk_movimientoscaja_cajas", "cajas", value)
            End If
        End Set
    End Property

    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "fk_movimientoscaja_centrosacademicos", "centrosacademicos")>
    Public Property centrosacademicos As centrosacademicos
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.fk_movimientoscaja_centrosacademicos", "centrosacademicos").Value
        End Get
        Set(value As centrosacademicos)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.fk_movimientoscaja_centrosacademicos", "centrosacademicos").Value = value
        End Set
    End Property

    <Global.System.ComponentModel.BrowsableAttribute(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property centrosacademicosReference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of centrosacademicos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.fk_movimientoscaja_centrosacademicos", "centrosacademicos")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of centrosacademicos))
            ' Same rule as cajasReference: Nothing is ignored.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.fk_movimientoscaja_centrosacademicos", "centrosacademicos", value)
            End If
        End Set
    End Property

    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "fk_movimientoscaja_usuarios", "usuarios")>
    Public Property usuarios As usuarios
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.fk_movimientoscaja_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.fk_movimientoscaja_usuarios", "usuarios").Value = value
        End Set
    End Property

    <Global.System.ComponentModel.BrowsableAttribute(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property usuariosReference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.fk_movimientoscaja_usuarios", "usuarios")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios))
            ' Same rule as cajasReference: Nothing is ignored.
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.fk_movimientoscaja_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the many end of the self-association movimientoscaja_movimientoscajacierre.
    ''' MovimientosDelCierre reads it as the manual entries attached to this closing.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "movimientoscaja_movimientoscajacierre", "movimientoscaja1")>
    Public Property movimientoscaja1 As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of movimientoscaja)
        Get
            ' Returns the tracked collection itself. Adding or removing items changes the
            ' links that are saved with the context.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientoscaja)("calnoriaModel.movimientoscaja_movimientoscajacierre", "movimientoscaja1")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of movimientoscaja))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientoscaja)("calnoriaModel.movimientoscaja_movimientoscajacierre", "movimientoscaja1", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The other end of the same self-association as movimientoscaja1. Here the property name
    ''' and the role name differ, and the role "movimientoscaja" is the one the strings must
    ''' use.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "movimientoscaja_movimientoscajacierre", "movimientoscaja")>
    Public Property movimientoscaja2 As movimientoscaja
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("calnoriaModel.movimientoscaja_movimientoscajacierre", "movimientoscaja").Value
        End Get
        Set(value As movimientoscaja)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("calnoriaModel.movimientoscaja_movimientoscajacierre", "movimientoscaja").Value = value
        End Set
    End Property

    <Global.System.ComponentModel.BrowsableAttribute(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property movimientoscaja2Reference As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of movimientoscaja)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of movimientoscaja)("calnoriaModel.movimientoscaja_movimientoscajacierre", "movimientoscaja")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of movimientoscaja))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of movimientoscaja)("calnoriaModel.movimientoscaja_movimientoscajacierre", "movimientoscaja", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Receipts linked through recibos_movimientoscaja. MovimientosDelCierre lists them as
    ''' income lines.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "recibos_movimientoscaja", "recibos")>
    Public Property recibos As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of recibos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("calnoriaModel.recibos_movimientoscaja", "recibos")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of recibos))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("calnoriaModel.recibos_movimientoscaja", "recibos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A second association to recibos, which MovimientosDelCierre lists as refund lines. The
    ''' role name is the same as in recibos, so only the association string tells the two apart.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute()>
    <Global.System.Xml.Serialization.SoapIgnoreAttribute()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "recibos_movimientoscajadevlucion", "recibos")>
    Public Property recibos1 As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of recibos)
        Get
            ' The association name must stay spelled exactly as in the model.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("calnoriaModel.recibos_movimientoscajadevlucion", "recibos")
        End Get
        Set(value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of recibos))
            If value IsNot Nothing Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("calnoriaModel.recibos_movimientoscajadevlucion", "recibos", value)
            End If
        End Set
    End Property

#End Region

End Class
