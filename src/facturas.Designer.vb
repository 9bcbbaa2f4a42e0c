Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="facturas")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class facturas
    Inherits EntityObject

    Private _idFactura As Integer
    Private _FechaEmision As Nullable(Of DateTime)
    Private _idAlumno As Nullable(Of Integer)
    Private _DocumentoIdentidad As String
    Private _RazonSocial As String
    Private _Direccion As String
    Private _CodigoPostal As String
    Private _Municipio As String
    Private _Provincia As String
    Private _FechaPago As Nullable(Of DateTime)
    Private _Observaciones As String
    Private _Mes As Nullable(Of Integer)
    Private _BaseImponible As Double
    Private _PorcentajeIVA As Double
    Private _ImporteIVA As Double
    Private _IRPF As Double
    Private _PorcentajeIRPF As Double
    Private _Importe As Double
    Private _ImportePendiente As Double
    Private _FechaAnulacion As Nullable(Of DateTime)
    Private _idMatricula As Nullable(Of Integer)
    Private _idSerieFactura As Nullable(Of Integer)
    Private _NumeroFactura As String
    Private _FechaFactura As Nullable(Of DateTime)
    Private _idCentroAcademico As Nullable(Of Integer)
    Private _idCliente As Nullable(Of Integer)
    Private _idUsuarioCreador As Nullable(Of Integer)
    Private _idUsuarioModificador As Nullable(Of Integer)

    Public Shared Function Createfacturas(idFactura As Integer, baseImponible As Double, porcentajeIVA As Double, importeIVA As Double, iRPF As Double, porcentajeIRPF As Double, importe As Double, importePendiente As Double) As facturas
        Dim nuevaFactura As facturas = New facturas
        nuevaFactura.idFactura = idFactura
        nuevaFactura.BaseImponible = baseImponible
        nuevaFactura.PorcentajeIVA = porcentajeIVA
        nuevaFactura.ImporteIVA = importeIVA
        nuevaFactura.IRPF = iRPF
        nuevaFactura.PorcentajeIRPF = porcentajeIRPF
        nuevaFactura.Importe = importe
        nuevaFactura.ImportePendiente = importePendiente
        Return nuevaFactura
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFactura() As Integer
        Get
            Return _idFactura
        End Get
        Set(value As Integer)
            If (_idFactura <> value) Then
                ReportPropertyChanging("idFactura")
                _idFactura = StructuralObject.SetValidValue(value, "idFactura")
                ReportPropertyChanged("idFactura")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEmision() As Nullable(Of DateTime)
        Get
            Return _FechaEmision
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaEmision")
            _FechaEmision = StructuralObject.SetValidValue(value, "FechaEmision")
            ReportPropertyChanged("FechaEmision")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAlumno() As Nullable(Of Integer)
        Get
            Return _idAlumno
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAlumno")
            _idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentoIdentidad() As String
        Get
            Return _DocumentoIdentidad
        End Get
        Set(value As String)
            ReportPropertyChanging("DocumentoIdentidad")
            _DocumentoIdentidad = StructuralObject.SetValidValue(value, True, "DocumentoIdentidad")
            ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RazonSocial() As String
        Get
            Return _RazonSocial
        End Get
        Set(value As String)
            ReportPropertyChanging("RazonSocial")
            _RazonSocial = StructuralObject.SetValidValue(value, True, "RazonSocial")
            ReportPropertyChanged("RazonSocial")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Direccion() As String
        Get
            Return _Direccion
        End Get
        Set(value As String)
            ReportPropertyChanging("Direccion")
            _Direccion = StructuralObject.SetValidValue(value, True, "Direccion")
            ReportPropertyChanged("Direccion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Municipio() As String
        Get
            Return _Municipio
        End Get
        Set(value As String)
            ReportPropertyChanging("Municipio")
            _Municipio = StructuralObject.SetValidValue(value, True, "Municipio")
            ReportPropertyChanged("Municipio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Provincia() As String
        Get
            Return _Provincia
        End Get
        Set(value As String)
            ReportPropertyChanging("Provincia")
            _Provincia = StructuralObject.SetValidValue(value, True, "Provincia")
            ReportPropertyChanged("Provincia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPago() As Nullable(Of DateTime)
        Get
            Return _FechaPago
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaPago")
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Mes() As Nullable(Of Integer)
        Get
            Return _Mes
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("Mes")
            _Mes = StructuralObject.SetValidValue(value, "Mes")
            ReportPropertyChanged("Mes")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property BaseImponible() As Double
        Get
            Return _BaseImponible
        End Get
        Set(value As Double)
            ReportPropertyChanging("BaseImponible")
            _BaseImponible = StructuralObject.SetValidValue(value, "BaseImponible")
            ReportPropertyChanged("BaseImponible")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PorcentajeIVA() As Double
        Get
            Return _PorcentajeIVA
        End Get
        Set(value As Double)
            ReportPropertyChanging("PorcentajeIVA")
            _PorcentajeIVA = StructuralObject.SetValidValue(value, "PorcentajeIVA")
            ReportPropertyChanged("PorcentajeIVA")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImporteIVA() As Double
        Get
            Return _ImporteIVA
        End Get
        Set(value As Double)
            ReportPropertyChanging("ImporteIVA")
            _ImporteIVA = StructuralObject.SetValidValue(value, "ImporteIVA")
            ReportPropertyChanged("ImporteIVA")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property IRPF() As Double
        Get
            Return _IRPF
        End Get
        Set(value As Double)
            ReportPropertyChanging("IRPF")
            _IRPF = StructuralObject.SetValidValue(value, "IRPF")
            ReportPropertyChanged("IRPF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PorcentajeIRPF() As Double
        Get
            Return _PorcentajeIRPF
        End Get
        Set(value As Double)
            ReportPropertyChanging("PorcentajeIRPF")
            _PorcentajeIRPF = StructuralObject.SetValidValue(value, "PorcentajeIRPF")
            ReportPropertyChanged("PorcentajeIRPF")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Importe() As Double
        Get
            Return _Importe
        End Get
        Set(value As Double)
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property ImportePendiente() As Double
        Get
            Return _ImportePendiente
        End Get
        Set(value As Double)
            ReportPropertyChanging("ImportePendiente")
            _ImportePendiente = StructuralObject.SetValidValue(value, "ImportePendiente")
            ReportPropertyChanged("ImportePendiente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAnulacion() As Nullable(Of DateTime)
        Get
            Return _FechaAnulacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaAnulacion")
            _FechaAnulacion = StructuralObject.SetValidValue(value, "FechaAnulacion")
            ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idMatricula() As Nullable(Of Integer)
        Get
            Return _idMatricula
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idMatricula")
            _idMatricula = StructuralObject.SetValidValue(value, "idMatricula")
            ReportPropertyChanged("idMatricula")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSerieFactura() As Nullable(Of Integer)
        Get
            Return _idSerieFactura
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idSerieFactura")
            _idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
            ReportPropertyChanged("idSerieFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroFactura() As String
        Get
            Return _NumeroFactura
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroFactura")
            _NumeroFactura = StructuralObject.SetValidValue(value, True, "NumeroFactura")
            ReportPropertyChanged("NumeroFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFactura() As Nullable(Of DateTime)
        Get
            Return _FechaFactura
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaFactura")
            _FechaFactura = StructuralObject.SetValidValue(value, "FechaFactura")
            ReportPropertyChanged("FechaFactura")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroAcademico() As Nullable(Of Integer)
        Get
            Return _idCentroAcademico
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCentroAcademico")
            _idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCliente() As Nullable(Of Integer)
        Get
            Return _idCliente
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCliente")
            _idCliente = StructuralObject.SetValidValue(value, "idCliente")
            ReportPropertyChanged("idCliente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador() As Nullable(Of Integer)
        Get
            Return _idUsuarioCreador
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioCreador")
            _idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador() As Nullable(Of Integer)
        Get
            Return _idUsuarioModificador
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_alumnos", "alumnos")>
    Public Property alumnos() As alumnos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.facturas_alumnos", "alumnos").Value
        End Get
        Set(value As alumnos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.facturas_alumnos", "alumnos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.facturas_alumnos", "alumnos")
        End Get
        Set(value As EntityReference(Of alumnos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.facturas_alumnos", "alumnos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosdegrupos_facturas", "alumnosdegrupos")>
    Public Property alumnosdegrupos() As EntityCollection(Of alumnosdegrupos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosdegrupos)("calnoriaModel.alumnosdegrupos_facturas", "alumnosdegrupos")
        End Get
        Set(value As EntityCollection(Of alumnosdegrupos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosdegrupos)("calnoriaModel.alumnosdegrupos_facturas", "alumnosdegrupos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_centrosacademicos", "centrosacademicos")>
    Public Property centrosacademicos() As centrosacademicos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.facturas_centrosacademicos", "centrosacademicos").Value
        End Get
        Set(value As centrosacademicos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.facturas_centrosacademicos", "centrosacademicos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property centrosacademicosReference() As EntityReference(Of centrosacademicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.facturas_centrosacademicos", "centrosacademicos")
        End Get
        Set(value As EntityReference(Of centrosacademicos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.facturas_centrosacademicos", "centrosacademicos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_clientes", "clientes")>
    Public Property clientes() As clientes
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clientes)("calnoriaModel.facturas_clientes", "clientes").Value
        End Get
        Set(value As clientes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clientes)("calnoriaModel.facturas_clientes", "clientes").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property clientesReference() As EntityReference(Of clientes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clientes)("calnoriaModel.facturas_clientes", "clientes")
        End Get
        Set(value As EntityReference(Of clientes))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clientes)("calnoriaModel.facturas_clientes", "clientes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "detallesfacturas_facturas", "detallesfacturas")>
    Public Property detallesfacturas() As EntityCollection(Of detallesfacturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesfacturas)("calnoriaModel.detallesfacturas_facturas", "detallesfacturas")
        End Get
        Set(value As EntityCollection(Of detallesfacturas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesfacturas)("calnoriaModel.detallesfacturas_facturas", "detallesfacturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_creadores", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.facturas_creadores", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.facturas_creadores", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.facturas_creadores", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.facturas_creadores", "usuarios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_matriculas", "matriculas")>
    Public Property matriculas() As matriculas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.facturas_matriculas", "matriculas").Value
        End Get
        Set(value As matriculas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.facturas_matriculas", "matriculas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property matriculasReference() As EntityReference(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.facturas_matriculas", "matriculas")
        End Get
        Set(value As EntityReference(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of matriculas)("calnoriaModel.facturas_matriculas", "matriculas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_modificadores", "usuarios")>
    Public Property usuarios1() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.facturas_modificadores", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.facturas_modificadores", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.facturas_modificadores", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.facturas_modificadores", "usuarios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_seriesfacturas", "seriesfacturas")>
    Public Property seriesfacturas() As seriesfacturas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.facturas_seriesfacturas", "seriesfacturas").Value
        End Get
        Set(value As seriesfacturas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.facturas_seriesfacturas", "seriesfacturas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property seriesfacturasReference() As EntityReference(Of seriesfacturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.facturas_seriesfacturas", "seriesfacturas")
        End Get
        Set(value As EntityReference(Of seriesfacturas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of seriesfacturas)("calnoriaModel.facturas_seriesfacturas", "seriesfacturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_facturas", "matriculas")>
    Public Property matriculas1() As EntityCollection(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_facturas", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_facturas", "matriculas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_facturastasas", "matriculas")>
    Public Property matriculas2() As EntityCollection(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_facturastasas", "matriculas")
        End Get
        Set(value As EntityCollection(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_facturastasas", "matriculas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "recibos_facturas", "recibos")>
    Public Property recibos() As EntityCollection(Of recibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("calnoriaModel.recibos_facturas", "recibos")
        End Get
        Set(value As EntityCollection(Of recibos))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("calnoriaModel.recibos_facturas", "recibos", value)
            End If
        End Set
    End Property

End Class
