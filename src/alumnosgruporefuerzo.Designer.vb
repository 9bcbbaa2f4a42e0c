Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="alumnosgruporefuerzo")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class alumnosgruporefuerzo
    Inherits EntityObject

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new alumnosgruporefuerzo object.
    ''' </summary>
    ''' <param name="idAlumnoGrupoRefuerzo">Initial value of the idAlumnoGrupoRefuerzo property.</param>
    ''' <param name="idAlumno">Initial value of the idAlumno property.</param>
    ''' <param name="idGrupo">Initial value of the idGrupo property.</param>
    Public Shared Function Createalumnosgruporefuerzo(idAlumnoGrupoRefuerzo As Integer, idAlumno As Integer, idGrupo As Integer) As alumnosgruporefuerzo
        Dim alumnosgruporefuerzo As New alumnosgruporefuerzo()
        alumnosgruporefuerzo.idAlumnoGrupoRefuerzo = idAlumnoGrupoRefuerzo
        alumnosgruporefuerzo.idAlumno = idAlumno
        alumnosgruporefuerzo.idGrupo = idGrupo
        Return alumnosgruporefuerzo
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property idAlumnoGrupoRefuerzo() As Integer
        Get
            Return _idAlumnoGrupoRefuerzo
        End Get
        Set(value As Integer)
            If _idAlumnoGrupoRefuerzo <> value Then
                OnidAlumnoGrupoRefuerzoChanging(value)
                ReportPropertyChanging("idAlumnoGrupoRefuerzo")
                _idAlumnoGrupoRefuerzo = StructuralObject.SetValidValue(value, "idAlumnoGrupoRefuerzo")
                ReportPropertyChanged("idAlumnoGrupoRefuerzo")
                OnidAlumnoGrupoRefuerzoChanged()
            End If
        End Set
    End Property
    Private _idAlumnoGrupoRefuerzo As Integer
    Partial Private Sub OnidAlumnoGrupoRefuerzoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidAlumnoGrupoRefuerzoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property idAlumno() As Integer
        Get
            Return _idAlumno
        End Get
        Set(value As Integer)
            OnidAlumnoChanging(value)
            ReportPropertyChanging("idAlumno")
            _idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
            OnidAlumnoChanged()
        End Set
    End Property
    Private _idAlumno As Integer
    Partial Private Sub OnidAlumnoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidAlumnoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMember()> _
    Public Property idGrupo() As Integer
        Get
            Return _idGrupo
        End Get
        Set(value As Integer)
            OnidGrupoChanging(value)
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
            OnidGrupoChanged()
        End Set
    End Property
    Private _idGrupo As Integer
    Partial Private Sub OnidGrupoChanging(value As Integer)
    End Sub
    Partial Private Sub OnidGrupoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaAlta() As Global.System.Nullable(Of Date)
        Get
            Return _FechaAlta
        End Get
        Set(value As Global.System.Nullable(Of Date))
            OnFechaAltaChanging(value)
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
            OnFechaAltaChanged()
        End Set
    End Property
    Private _FechaAlta As Global.System.Nullable(Of Date)
    Partial Private Sub OnFechaAltaChanging(value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaAltaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaBaja() As Global.System.Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(value As Global.System.Nullable(Of Date))
            OnFechaBajaChanging(value)
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
            OnFechaBajaChanged()
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Date)
    Partial Private Sub OnFechaBajaChanging(value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaBajaChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idCausaBaja() As Global.System.Nullable(Of Integer)
        Get
            Return _idCausaBaja
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            OnidCausaBajaChanging(value)
            ReportPropertyChanging("idCausaBaja")
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
            OnidCausaBajaChanged()
        End Set
    End Property
    Private _idCausaBaja As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidCausaBajaChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidCausaBajaChanged()
    End Sub

    #End Region
    #Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "alumnosgruporefuerzo_alumnos", "alumnos")> _
    Public Property alumnos() As alumnos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosgruporefuerzo_alumnos", "alumnos").Value
        End Get
        Set(value As alumnos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosgruporefuerzo_alumnos", "alumnos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosgruporefuerzo_alumnos", "alumnos")
        End Get
        Set(value As EntityReference(Of alumnos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.alumnosgruporefuerzo_alumnos", "alumnos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "alumnosgruporefuerzo_enumeraciones_01_CausaBaja", "enumeraciones")> _
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnosgruporefuerzo_enumeraciones_01_CausaBaja", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnosgruporefuerzo_enumeraciones_01_CausaBaja", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnosgruporefuerzo_enumeraciones_01_CausaBaja", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.alumnosgruporefuerzo_enumeraciones_01_CausaBaja", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "alumnosgruporefuerzo_gruporefuerzo", "gruporefuerzo")> _
    Public Property gruporefuerzo() As gruporefuerzo
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruporefuerzo)("calnoriaModel.alumnosgruporefuerzo_gruporefuerzo", "gruporefuerzo").Value
        End Get
        Set(value As gruporefuerzo)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruporefuerzo)("calnoriaModel.alumnosgruporefuerzo_gruporefuerzo", "gruporefuerzo").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property gruporefuerzoReference() As EntityReference(Of gruporefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruporefuerzo)("calnoriaModel.alumnosgruporefuerzo_gruporefuerzo", "gruporefuerzo")
        End Get
        Set(value As EntityReference(Of gruporefuerzo))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruporefuerzo)("calnoriaModel.alumnosgruporefuerzo_gruporefuerzo", "gruporefuerzo", value)
            End If
        End Set
    End Property

    #End Region

End Class
