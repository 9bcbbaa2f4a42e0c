' Maps one movimientosproductos row for the Entity Framework ObjectContext change tracker. Each
' scalar property keeps its value in a private field and wraps every write between
' ReportPropertyChanging and ReportPropertyChanged so the tracker sees it. The four navigation
' properties keep no field of their own; they read and write through the entity's
' RelationshipManager by association and role name. The factory fills the two non-nullable values,
' and CantidadInvertida derives a negated quantity that is not mapped to any column.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' DataContract with IsReference makes the data contract serializer preserve object identity, so an
''' entity reached twice through navigation properties is written once instead of looping between
''' related entities.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="movimientosproductos")>
<DataContractAttribute(IsReference:=True)>
Public Class movimientosproductos
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the mapped columns: the Nullable fields start as Nothing, matching
    ''' IsNullable:=True on their properties, while _idMovimiento and _Cantidad start at 0.
    ''' </summary>
    Private _idMovimiento As Integer
    Private _idProducto As Nullable(Of Integer)
    Private _Descripcion As String
    Private _Cantidad As Double
    Private _Fecha As Nullable(Of DateTime)
    Private _idUsuario As Nullable(Of Integer)
    Private _idCentroAcademico As Nullable(Of Integer)
    Private _idProfesor As Nullable(Of Integer)

    ''' <summary>
    ''' Builds a detached instance with only the key and Cantidad, the two properties mapped as
    ''' non-nullable; every other column stays Nothing. Values go through the setters, so for
    ''' idMovimiento 0 the key guard skips the write and the field simply keeps its default 0.
    ''' </summary>
    Public Shared Function Createmovimientosproductos(idMovimiento As Integer, cantidad As Double) As movimientosproductos
        Dim entidad As movimientosproductos = New movimientosproductos()
        entidad.idMovimiento = idMovimiento
        entidad.Cantidad = cantidad
        Return entidad
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idMovimiento() As Integer
        Get
            Return _idMovimiento
        End Get
        Set(value As Integer)
            ' The equality guard makes assigning the current key a no-op with no notifications;
            ' only a different value is reported, and EF rejects a key change on an entity a
            ' context is tracking, so set the key before attaching.
            If _idMovimiento <> value Then
                ReportPropertyChanging("idMovimiento")
                _idMovimiento = StructuralObject.SetValidValue(value, "idMovimiento")
                ReportPropertyChanged("idMovimiento")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idProducto() As Nullable(Of Integer)
        Get
            Return _idProducto
        End Get
        Set(value As Nullable(Of Integer))
            ' Non-key setters have no equality guard, so reassigning the same idProducto still
            ' goes through both notifications and the tracker can count the property as modified.
            ReportPropertyChanging("idProducto")
            _idProducto = StructuralObject.SetValidValue(value, "idProducto")
            ReportPropertyChanged("idProducto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' The True argument tells SetValidValue to accept Nothing, so the description can be
            ' cleared; this matches IsNullable:=True above.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Cantidad() As Double
        Get
            Return _Cantidad
        End Get
        Set(value As Double)
            ReportPropertyChanging("Cantidad")
            ' For a Double, SetValidValue passes the value through unchanged, so negative and zero
            ' quantities are accepted here and any sign rule must live elsewhere.
            _Cantidad = StructuralObject.SetValidValue(value, "Cantidad")
            ReportPropertyChanged("Cantidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Nullable(Of DateTime)
        Get
            Return _Fecha
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("Fecha")
            ' Nothing is a valid Fecha; the value is stored as given, with no time-zone or range
            ' adjustment in this setter.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return _idUsuario
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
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
    Public Property idProfesor() As Nullable(Of Integer)
        Get
            Return _idProfesor
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idProfesor")
            _idProfesor = StructuralObject.SetValidValue(value, "idProfesor")
            ReportPropertyChanged("idProfesor")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "movimientosproductos_centrosacademicos", "centrosacademicos")>
    Public Property centrosacademicos() As centrosacademicos
        Get
            ' Returns whatever entity the shared EntityReference currently holds, which can be
            ' Nothing while the related centrosacademicos is not loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.movimientosproductos_centrosacademicos", "centrosacademicos").Value
        End Get
        Set(value As centrosacademicos)
            ' Assigning a centrosacademicos sets the relationship on the same EntityReference;
            ' assigning Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.movimientosproductos_centrosacademicos", "centrosacademicos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property centrosacademicosReference() As EntityReference(Of centrosacademicos)
        Get
            ' Exposes the EntityReference itself so callers can check IsLoaded or call Load; the
            ' association and role strings must match the model exactly or the RelationshipManager
            ' cannot resolve them.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.movimientosproductos_centrosacademicos", "centrosacademicos")
        End Get
        Set(value As EntityReference(Of centrosacademicos))
            ' A Nothing value is ignored; otherwise InitializeRelatedReference binds a reference
            ' built elsewhere, such as one produced by the data contract serializer, to this
            ' entity.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.movimientosproductos_centrosacademicos", "centrosacademicos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "movimientosproductos_productos", "productos")>
    Public Property productos() As productos
        Get
            ' Reads the related productos through the movimientosproductos_productos association;
            ' Nothing until that side is loaded or assigned.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("calnoriaModel.movimientosproductos_productos", "productos").Value
        End Get
        Set(value As productos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("calnoriaModel.movimientosproductos_productos", "productos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property productosReference() As EntityReference(Of productos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("calnoriaModel.movimientosproductos_productos", "productos")
        End Get
        Set(value As EntityReference(Of productos))
            If value IsNot Nothing Then
                ' Same binding rule as the other Reference setters: Nothing is skipped, a real
                ' reference is initialized for this association.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of productos)("calnoriaModel.movimientosproductos_productos", "productos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "movimientosproductos_profesores", "profesores")>
    Public Property profesores() As profesores
        Get
            ' Navigation to profesores; like the other navigation properties it is hidden from XML
            ' and SOAP serialization but kept for data contracts.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.movimientosproductos_profesores", "profesores").Value
        End Get
        Set(value As profesores)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.movimientosproductos_profesores", "profesores").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.movimientosproductos_profesores", "profesores")
        End Get
        Set(value As EntityReference(Of profesores))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.movimientosproductos_profesores", "profesores", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "movimientosproductos_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' Navigation to usuarios through the movimientosproductos_usuarios association;
            ' assigning Nothing in the setter below unlinks it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.movimientosproductos_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.movimientosproductos_usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.movimientosproductos_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.movimientosproductos_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Carries no Edm or DataMember attribute, so it is computed on every read and never stored or
    ''' serialized by data contract; a Cantidad of 2.5 gives -2.5 and -4 gives 4.
    ''' </summary>
    Public ReadOnly Property CantidadInvertida As Double
        Get
            Return Me.Cantidad * -1
        End Get
    End Property
End Class
