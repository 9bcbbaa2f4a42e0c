' Defines an Entity Framework entity, albaranestrabajo, keyed by idAlbaran. It holds nullable ids,
' dates, times, texts and Double amounts, and navigates to related clientes, usuarios, profesores
' and detallesfacturas entities. Each scalar setter follows one fixed sequence: a Changing partial
' hook, ReportPropertyChanging, validation through StructuralObject.SetValidValue, the field
' write, ReportPropertyChanged and a Changed hook, so the ObjectContext change tracker records
' each edit. Navigation properties keep no fields of their own. They read and write through the
' RelationshipManager that EntityObject provides, using relationship and role names that must
' match the model. The serialization attributes let DataContract serialization carry the whole
' graph, while XML and SOAP serialization skip the navigation links.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="albaranestrabajo")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class albaranestrabajo
    Inherits EntityObject

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new albaranestrabajo object.
    ''' </summary>
    ''' <param name="idAlbaran">Initial value of the idAlbaran property.</param>
    Public Shared Function Createalbaranestrabajo(idAlbaran As Integer) As albaranestrabajo
        ' The new instance is detached from any ObjectContext, so the setter calls below only run
        ' the property hooks and change reports; nothing is tracked until the caller attaches or
        ' adds the entity.
        Dim albaranestrabajo As New albaranestrabajo()
        ' Only the key is set here, so every other scalar starts as Nothing. Passing 0 sends no
        ' change reports at all, because the field already defaults to 0 and the setter's
        ' inequality guard skips it.
        albaranestrabajo.idAlbaran = idAlbaran
        Return albaranestrabajo
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMember()> _
    Public Property idAlbaran() As Integer
        Get
            Return _idAlbaran
        End Get
        Set(value As Integer)
            ' Unlike every other setter in this class, the key setter reports nothing when the
            ' value is unchanged. Reassigning the same id, for example 7 over 7, therefore never
            ' marks the key as modified; changing the key of an entity the context is tracking is
            ' refused by Entity Framework.
            If _idAlbaran <> value Then
                ' When no other part of this partial class supplies a body for this hook, the call
                ' does nothing. A body placed there runs before the tracker is told, so it can
                ' inspect the incoming value while the old one is still stored.
                OnidAlbaranChanging(value)
                ' ReportPropertyChanging must come before the field write and before
                ' ReportPropertyChanged. Entity Framework throws InvalidOperationException if a
                ' Changed report arrives without its matching Changing report. The string must be
                ' the exact model property name, or the report fails.
                ReportPropertyChanging("idAlbaran")
                ' For a non-nullable Integer, SetValidValue returns the value unchanged; the call
                ' keeps the same validation path that the nullable and string properties use.
                _idAlbaran = StructuralObject.SetValidValue(value, "idAlbaran")
                ReportPropertyChanged("idAlbaran")
                ' Runs after the tracker has recorded the new value, so code in this hook sees the
                ' entity already updated.
                OnidAlbaranChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key; it is written only through the property setter, so that
    ''' every change passes through the change reports.
    ''' </summary>
    Private _idAlbaran As Integer
    Partial Private Sub OnidAlbaranChanging(value As Integer)
    End Sub
    Partial Private Sub OnidAlbaranChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idCliente() As Global.System.Nullable(Of Integer)
        Get
            Return _idCliente
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            ' Non-key setters have no equality guard, so assigning the value a property already
            ' holds still raises both change reports and both hooks.
            OnidClienteChanging(value)
            ReportPropertyChanging("idCliente")
            ' The Nullable(Of Integer) overload of SetValidValue accepts Nothing, which matches
            ' IsNullable:=True on the attribute above.
            _idCliente = StructuralObject.SetValidValue(value, "idCliente")
            ReportPropertyChanged("idCliente")
            OnidClienteChanged()
        End Set
    End Property
    Private _idCliente As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidClienteChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidClienteChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaCreacion() As String
        Get
            Return _FechaCreacion
        End Get
        Set(value As String)
            OnFechaCreacionChanging(value)
            ReportPropertyChanging("FechaCreacion")
            ' The True argument declares the string nullable, so Nothing is stored as is. With
            ' False, SetValidValue would reject Nothing with a ConstraintException. The value is
            ' stored as text, and nothing in this class parses it as a date.
            _FechaCreacion = StructuralObject.SetValidValue(value, True, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
            OnFechaCreacionChanged()
        End Set
    End Property
    Private _FechaCreacion As String
    Partial Private Sub OnFechaCreacionChanging(value As String)
    End Sub
    Partial Private Sub OnFechaCreacionChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property FechaTrabajo() As Global.System.Nullable(Of Date)
        Get
            Return _FechaTrabajo
        End Get
        Set(value As Global.System.Nullable(Of Date))
            OnFechaTrabajoChanging(value)
            ReportPropertyChanging("FechaTrabajo")
            ' A Nullable(Of Date) is stored as given; no range or time-of-day normalisation
            ' happens here.
            _FechaTrabajo = StructuralObject.SetValidValue(value, "FechaTrabajo")
            ReportPropertyChanged("FechaTrabajo")
            OnFechaTrabajoChanged()
        End Set
    End Property
    Private _FechaTrabajo As Global.System.Nullable(Of Date)
    Partial Private Sub OnFechaTrabajoChanging(value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaTrabajoChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property HoraInicio() As Global.System.Nullable(Of TimeSpan)
        Get
            Return _HoraInicio
        End Get
        Set(value As Global.System.Nullable(Of TimeSpan))
            OnHoraInicioChanging(value)
            ReportPropertyChanging("HoraInicio")
            ' HoraInicio and HoraFin are separate nullable TimeSpan values with independent
            ' setters; nothing in this class relates one to the other or to FechaTrabajo.
            _HoraInicio = StructuralObject.SetValidValue(value, "HoraInicio")
            ReportPropertyChanged("HoraInicio")
            OnHoraInicioChanged()
        End Set
    End Property
    Private _HoraInicio As Global.System.Nullable(Of TimeSpan)
    Partial Private Sub OnHoraInicioChanging(value As Global.System.Nullable(Of TimeSpan))
    End Sub
    Partial Private Sub OnHoraInicioChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property HoraFin() As Global.System.Nullable(Of TimeSpan)
        Get
            Return _HoraFin
        End Get
        Set(value As Global.System.Nullable(Of TimeSpan))
            OnHoraFinChanging(value)
            ReportPropertyChanging("HoraFin")
            ' As with HoraInicio, Nothing is accepted and stored without conversion.
            _HoraFin = StructuralObject.SetValidValue(value, "HoraFin")
            ReportPropertyChanged("HoraFin")
            OnHoraFinChanged()
        End Set
    End Property
    Private _HoraFin As Global.System.Nullable(Of TimeSpan)
    Partial Private Sub OnHoraFinChanging(value As Global.System.Nullable(Of TimeSpan))
    End Sub
    Partial Private Sub OnHoraFinChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idProfesor() As Global.System.Nullable(Of Integer)
        Get
            Return _idProfesor
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            OnidProfesorChanging(value)
            ReportPropertyChanging("idProfesor")
            ' This scalar and the profesores navigation property below are separate members.
            ' Setting one here does not update the other.
            _idProfesor = StructuralObject.SetValidValue(value, "idProfesor")
            ReportPropertyChanged("idProfesor")
            OnidProfesorChanged()
        End Set
    End Property
    Private _idProfesor As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidProfesorChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidProfesorChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            OnDescripcionChanging(value)
            ReportPropertyChanging("Descripcion")
            ' Descripcion accepts Nothing for the same reason as FechaCreacion: the nullable flag
            ' passed to SetValidValue is True.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
            OnDescripcionChanged()
        End Set
    End Property
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property NumeroAlumnos() As Global.System.Nullable(Of Integer)
        Get
            Return _NumeroAlumnos
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            OnNumeroAlumnosChanging(value)
            ReportPropertyChanging("NumeroAlumnos")
            ' No lower bound is checked, so zero or a negative count is stored as given.
            _NumeroAlumnos = StructuralObject.SetValidValue(value, "NumeroAlumnos")
            ReportPropertyChanged("NumeroAlumnos")
            OnNumeroAlumnosChanged()
        End Set
    End Property
    Private _NumeroAlumnos As Global.System.Nullable(Of Integer)
    Partial Private Sub OnNumeroAlumnosChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnNumeroAlumnosChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idUsuarioCreador() As Global.System.Nullable(Of Integer)
        Get
            Return _idUsuarioCreador
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            OnidUsuarioCreadorChanging(value)
            ReportPropertyChanging("idUsuarioCreador")
            ' idUsuarioCreador and idUsuarioModificador are separate fields with identical
            ' handling; which user fills each one is decided by callers, not by this class.
            _idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
            OnidUsuarioCreadorChanged()
        End Set
    End Property
    Private _idUsuarioCreador As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidUsuarioCreadorChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidUsuarioCreadorChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property idUsuarioModificador() As Global.System.Nullable(Of Integer)
        Get
            Return _idUsuarioModificador
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            OnidUsuarioModificadorChanging(value)
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
            OnidUsuarioModificadorChanged()
        End Set
    End Property
    Private _idUsuarioModificador As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidUsuarioModificadorChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidUsuarioModificadorChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            OnObservacionesChanging(value)
            ReportPropertyChanging("Observaciones")
            ' Same nullable-string validation as the other text properties; an empty string and
            ' Nothing stay distinct values.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
            OnObservacionesChanged()
        End Set
    End Property
    Private _Observaciones As String
    Partial Private Sub OnObservacionesChanging(value As String)
    End Sub
    Partial Private Sub OnObservacionesChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property NumeroHoras() As Global.System.Nullable(Of Double)
        Get
            Return _NumeroHoras
        End Get
        Set(value As Global.System.Nullable(Of Double))
            OnNumeroHorasChanging(value)
            ReportPropertyChanging("NumeroHoras")
            ' NumeroHoras, Precio and Importe are each stored independently. This class never
            ' computes Importe from the other two, so a caller that changes one must update the
            ' others itself.
            _NumeroHoras = StructuralObject.SetValidValue(value, "NumeroHoras")
            ReportPropertyChanged("NumeroHoras")
            OnNumeroHorasChanged()
        End Set
    End Property
    Private _NumeroHoras As Global.System.Nullable(Of Double)
    Partial Private Sub OnNumeroHorasChanging(value As Global.System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnNumeroHorasChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Precio() As Global.System.Nullable(Of Double)
        Get
            Return _Precio
        End Get
        Set(value As Global.System.Nullable(Of Double))
            OnPrecioChanging(value)
            ReportPropertyChanging("Precio")
            ' Double values pass through SetValidValue unchanged, including NaN and infinities,
            ' because the nullable value overload applies no range check.
            _Precio = StructuralObject.SetValidValue(value, "Precio")
            ReportPropertyChanged("Precio")
            OnPrecioChanged()
        End Set
    End Property
    Private _Precio As Global.System.Nullable(Of Double)
    Partial Private Sub OnPrecioChanging(value As Global.System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnPrecioChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property Importe() As Global.System.Nullable(Of Double)
        Get
            Return _Importe
        End Get
        Set(value As Global.System.Nullable(Of Double))
            OnImporteChanging(value)
            ReportPropertyChanging("Importe")
            ' Importe follows the same pattern as Precio, with no rounding, so any decimal
            ' rounding must be applied before assignment.
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
            OnImporteChanged()
        End Set
    End Property
    Private _Importe As Global.System.Nullable(Of Double)
    Partial Private Sub OnImporteChanging(value As Global.System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnImporteChanged()
    End Sub

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMember()> _
    Public Property ImpartidaEn() As String
        Get
            Return _ImpartidaEn
        End Get
        Set(value As String)
            OnImpartidaEnChanging(value)
            ReportPropertyChanging("ImpartidaEn")
            ' ImpartidaEn is the last scalar and uses the same nullable-string path as Descripcion
            ' and Observaciones.
            _ImpartidaEn = StructuralObject.SetValidValue(value, True, "ImpartidaEn")
            ReportPropertyChanged("ImpartidaEn")
            OnImpartidaEnChanged()
        End Set
    End Property
    Private _ImpartidaEn As String
    Partial Private Sub OnImpartidaEnChanging(value As String)
    End Sub
    Partial Private Sub OnImpartidaEnChanged()
    End Sub

    #End Region
    #Region "Navigation Properties"

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "albaranestrabajo_clientes", "clientes")> _
    Public Property clientes() As clientes
        Get
            ' Reads the target entity of the albaranestrabajo_clientes relationship through its
            ' reference. The result is Nothing when the related clientes entity has not been
            ' loaded or attached, even if a related row exists in the store.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clientes)("calnoriaModel.albaranestrabajo_clientes", "clientes").Value
        End Get
        Set(value As clientes)
            ' Assigning through the reference's Value links this entity to the given clientes
            ' entity in the relationship manager; assigning Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clientes)("calnoriaModel.albaranestrabajo_clientes", "clientes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property clientesReference() As EntityReference(Of clientes)
        Get
            ' Returns the EntityReference itself, which callers use for explicit loading or for
            ' inspecting the relationship, rather than the related entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clientes)("calnoriaModel.albaranestrabajo_clientes", "clientes")
        End Get
        Set(value As EntityReference(Of clientes))
            ' The Nothing check means deserialization or other assignment of an empty reference
            ' leaves the existing relationship untouched instead of failing.
            If value IsNot Nothing Then
                ' InitializeRelatedReference attaches a reference object created elsewhere, such
                ' as one restored by DataContract deserialization, to this entity's relationship
                ' manager.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clientes)("calnoriaModel.albaranestrabajo_clientes", "clientes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "albaranestrabajo_creador", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            ' usuarios and usuarios1 point to the same entity type with the same role name
            ' "usuarios". Only the relationship name, albaranestrabajo_creador here, tells the two
            ' links apart.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.albaranestrabajo_creador", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.albaranestrabajo_creador", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.albaranestrabajo_creador", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.albaranestrabajo_creador", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "albaranestrabajo_modificador", "usuarios")> _
    Public Property usuarios1() As usuarios
        Get
            ' Uses the albaranestrabajo_modificador relationship, so this link to a usuarios
            ' entity is independent of the usuarios property above; both may point to the same
            ' user or to different ones.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.albaranestrabajo_modificador", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.albaranestrabajo_modificador", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            ' Returns the reference for the albaranestrabajo_modificador relationship. Mixing up
            ' the relationship names between usuarios and usuarios1 would silently exchange the
            ' two links.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.albaranestrabajo_modificador", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.albaranestrabajo_modificador", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "albaranestrabajo_profesores", "profesores")> _
    Public Property profesores() As profesores
        Get
            ' Follows the albaranestrabajo_profesores relationship and returns Nothing until the
            ' related entity is loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.albaranestrabajo_profesores", "profesores").Value
        End Get
        Set(value As profesores)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.albaranestrabajo_profesores", "profesores").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMember()> _
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.albaranestrabajo_profesores", "profesores")
        End Get
        Set(value As EntityReference(Of profesores))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.albaranestrabajo_profesores", "profesores", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnore()> _
    <SoapIgnore()> _
    <DataMember()> _
    <EdmRelationshipNavigationProperty("calnoriaModel", "detallesfacturas_albaranestrabajo", "detallesfacturas")> _
    Public Property detallesfacturas() As EntityCollection(Of detallesfacturas)
        Get
            ' Each call returns the collection that the relationship manager holds for this
            ' relationship. Items added to or removed from it change the links to detallesfacturas
            ' entities; the property never replaces the collection.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesfacturas)("calnoriaModel.detallesfacturas_albaranestrabajo", "detallesfacturas")
        End Get
        Set(value As EntityCollection(Of detallesfacturas))
            ' Assigning Nothing is ignored, which leaves the current collection and its links in
            ' place.
            If value IsNot Nothing Then
                ' InitializeRelatedCollection attaches a supplied collection, such as one restored
                ' by deserialization, as this entity's end of the
                ' detallesfacturas_albaranestrabajo relationship.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesfacturas)("calnoriaModel.detallesfacturas_albaranestrabajo", "detallesfacturas", value)
            End If
        End Set
    End Property

    #End Region

End Class
