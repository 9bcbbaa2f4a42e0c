' Entity Framework ObjectContext entity for a family record, mapped to the familias type of
' calnoriaModel, with an integer key, two nullable dates, free-text address, contact and
' description columns, and two nullable user ids. Every scalar setter follows the same order: a
' partial Changing hook, then ReportPropertyChanging, then StructuralObject.SetValidValue, then
' ReportPropertyChanged, then a partial Changed hook. That order keeps the inherited EntityObject
' change tracking informed of each edit. Navigation properties hold no fields of their own. They
' read and write through the RelationshipManager by association name, giving the family two
' collections and two separate usuarios references. DireccionCompleta is computed on each read
' from three address columns.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="familias")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class familias
    Inherits EntityObject
    ''' <summary>
    ''' familias is the Entity Framework entity for the familias type of calnoriaModel. idFamilia is
    ''' its only key and every other column may be null. This factory sets the key and nothing else,
    ''' so a family built here has Nothing in every text, date and user field until they are
    ''' assigned.
    ''' </summary>
    Public Shared Function Createfamilias(ByVal idFamilia As Int32) As familias
        Dim familias As New familias()
        ' The key goes through the property setter, so it fires the key hooks and notifications. A
        ' fresh instance starts with the field at 0, so any key except 0 counts as a change, while
        ' Createfamilias(0) leaves the setter's guard false and raises nothing.
        familias.idFamilia = idFamilia
        Return familias
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True marks idFamilia as the entity key, and IsNullable:=False forbids
    ''' null, which is why the type is a plain Int32 and not Nullable.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFamilia() As Int32
        Get
            Return _idFamilia
        End Get
        Set(ByVal value As Int32)
            ' Unlike the other setters, the key setter compares first. Assigning the value it
            ' already holds skips hooks and notifications entirely, so setting 7 on a family whose
            ' key is 7 does nothing.
            If (_idFamilia <> value) Then
                OnidFamiliaChanging(value)
                ' ReportPropertyChanging must run before the field is overwritten so the change
                ' tracking can see the old value, and ReportPropertyChanged after the write
                ' completes the pair. Assigning outside this pair would hide the edit from the
                ' tracker.
                ReportPropertyChanging("idFamilia")
                _idFamilia = StructuralObject.SetValidValue(value, "idFamilia")
                ReportPropertyChanged("idFamilia")
                OnidFamiliaChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field read and written only through idFamilia. Writing it directly would bypass the
    ''' hooks and change notifications.
    ''' </summary>
    Private _idFamilia As Int32
    Partial Private Sub OnidFamiliaChanging(ByVal value As Int32)
    End Sub
    Partial Private Sub OnidFamiliaChanged()
    End Sub

    ''' <summary>
    ''' Nullable date column, where Nothing is a valid value that the setter stores like any other
    ''' date.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAlta() As Nullable(Of Date)
        Get
            Return _FechaAlta
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' There is no equality guard here, so reassigning the same date still runs both hooks
            ' and raises both notifications.
            OnFechaAltaChanging(value)
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
            OnFechaAltaChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for FechaAlta, changed only through the property so tracking sees every write.
    ''' </summary>
    Private _FechaAlta As Nullable(Of Date)
    Partial Private Sub OnFechaAltaChanging(ByVal value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaAltaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of Date))
            OnFechaBajaChanging(value)
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
            OnFechaBajaChanged()
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)
    Partial Private Sub OnFechaBajaChanging(ByVal value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaBajaChanged()
    End Sub

    ''' <summary>
    ''' Optional text column, and the same shape is repeated for every string column below.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreFamilia() As String
        Get
            Return _NombreFamilia
        End Get
        Set(ByVal value As String)
            OnNombreFamiliaChanging(value)
            ReportPropertyChanging("NombreFamilia")
            ' Every string column passes True as the nullable flag to SetValidValue, so Nothing is
            ' accepted. Passing False would make the library reject Nothing with an exception.
            _NombreFamilia = StructuralObject.SetValidValue(value, True, "NombreFamilia")
            ReportPropertyChanged("NombreFamilia")
            OnNombreFamiliaChanged()
        End Set
    End Property
    Private _NombreFamilia As String
    Partial Private Sub OnNombreFamiliaChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNombreFamiliaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Direccion() As String
        Get
            Return _Direccion
        End Get
        Set(ByVal value As String)
            OnDireccionChanging(value)
            ReportPropertyChanging("Direccion")
            ' Direccion is one of the three parts read by DireccionCompleta. Changing it raises a
            ' notification for Direccion only, never for the derived property.
            _Direccion = StructuralObject.SetValidValue(value, True, "Direccion")
            ReportPropertyChanged("Direccion")
            OnDireccionChanged()
        End Set
    End Property
    Private _Direccion As String
    Partial Private Sub OnDireccionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDireccionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal() As String
        Get
            Return _CodigoPostal
        End Get
        Set(ByVal value As String)
            OnCodigoPostalChanging(value)
            ReportPropertyChanging("CodigoPostal")
            ' CodigoPostal is stored as text, so leading zeros survive, and nothing here checks
            ' its length or digits. It is the middle part of DireccionCompleta.
            _CodigoPostal = StructuralObject.SetValidValue(value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
            OnCodigoPostalChanged()
        End Set
    End Property
    Private _CodigoPostal As String
    Partial Private Sub OnCodigoPostalChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCodigoPostalChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Poblacion() As String
        Get
            Return _Poblacion
        End Get
        Set(ByVal value As String)
            OnPoblacionChanging(value)
            ReportPropertyChanging("Poblacion")
            ' Poblacion is the last part of DireccionCompleta, placed after the " - " separator.
            _Poblacion = StructuralObject.SetValidValue(value, True, "Poblacion")
            ReportPropertyChanged("Poblacion")
            OnPoblacionChanged()
        End Set
    End Property
    Private _Poblacion As String
    Partial Private Sub OnPoblacionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnPoblacionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tlf1() As String
        Get
            Return _Tlf1
        End Get
        Set(ByVal value As String)
            OnTlf1Changing(value)
            ReportPropertyChanging("Tlf1")
            ' Nothing in this setter checks the phone format, so any string, including an empty
            ' one, is stored as given.
            _Tlf1 = StructuralObject.SetValidValue(value, True, "Tlf1")
            ReportPropertyChanged("Tlf1")
            OnTlf1Changed()
        End Set
    End Property
    Private _Tlf1 As String
    Partial Private Sub OnTlf1Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnTlf1Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tlf2() As String
        Get
            Return _Tlf2
        End Get
        Set(ByVal value As String)
            OnTlf2Changing(value)
            ReportPropertyChanging("Tlf2")
            ' The second phone column is independent of Tlf1; neither is required, and both may
            ' hold the same number.
            _Tlf2 = StructuralObject.SetValidValue(value, True, "Tlf2")
            ReportPropertyChanged("Tlf2")
            OnTlf2Changed()
        End Set
    End Property
    Private _Tlf2 As String
    Partial Private Sub OnTlf2Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnTlf2Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email1() As String
        Get
            Return _email1
        End Get
        Set(ByVal value As String)
            OnEmail1Changing(value)
            ReportPropertyChanging("email1")
            ' The address is stored as plain text with no format check in this setter.
            _email1 = StructuralObject.SetValidValue(value, True, "email1")
            ReportPropertyChanged("email1")
            OnEmail1Changed()
        End Set
    End Property
    Private _email1 As String
    Partial Private Sub OnEmail1Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnEmail1Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email2() As String
        Get
            Return _email2
        End Get
        Set(ByVal value As String)
            OnEmail2Changing(value)
            ReportPropertyChanging("email2")
            _email2 = StructuralObject.SetValidValue(value, True, "email2")
            ReportPropertyChanged("email2")
            OnEmail2Changed()
        End Set
    End Property
    Private _email2 As String
    Partial Private Sub OnEmail2Changing(ByVal value As String)
    End Sub
    Partial Private Sub OnEmail2Changed()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Caracteristicas() As String
        Get
            Return _Caracteristicas
        End Get
        Set(ByVal value As String)
            OnCaracteristicasChanging(value)
            ReportPropertyChanging("Caracteristicas")
            ' Free-text column with no length limit enforced in this class; any limit would come
            ' from the database column.
            _Caracteristicas = StructuralObject.SetValidValue(value, True, "Caracteristicas")
            ReportPropertyChanged("Caracteristicas")
            OnCaracteristicasChanged()
        End Set
    End Property
    Private _Caracteristicas As String
    Partial Private Sub OnCaracteristicasChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCaracteristicasChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Transporte() As String
        Get
            Return _Transporte
        End Get
        Set(ByVal value As String)
            OnTransporteChanging(value)
            ReportPropertyChanging("Transporte")
            ' Same nullable text pattern as the other descriptive columns.
            _Transporte = StructuralObject.SetValidValue(value, True, "Transporte")
            ReportPropertyChanged("Transporte")
            OnTransporteChanged()
        End Set
    End Property
    Private _Transporte As String
    Partial Private Sub OnTransporteChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnTransporteChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador() As Nullable(Of Int32)
        Get
            Return _idUsuarioCreador
        End Get
        Set(ByVal value As Nullable(Of Int32))
            OnidUsuarioCreadorChanging(value)
            ReportPropertyChanging("idUsuarioCreador")
            ' This setter changes only this column and does not touch the usuarios or usuarios1
            ' reference objects below.
            _idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
            OnidUsuarioCreadorChanged()
        End Set
    End Property
    Private _idUsuarioCreador As Nullable(Of Int32)
    Partial Private Sub OnidUsuarioCreadorChanging(ByVal value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidUsuarioCreadorChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador() As Nullable(Of Int32)
        Get
            Return _idUsuarioModificador
        End Get
        Set(ByVal value As Nullable(Of Int32))
            OnidUsuarioModificadorChanging(value)
            ReportPropertyChanging("idUsuarioModificador")
            ' As with idUsuarioCreador, only the number is stored here, and Nothing is allowed.
            _idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
            OnidUsuarioModificadorChanged()
        End Set
    End Property
    Private _idUsuarioModificador As Nullable(Of Int32)
    Partial Private Sub OnidUsuarioModificadorChanging(ByVal value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidUsuarioModificadorChanged()
    End Sub

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the collection out of XML and SOAP serialization. DataMember
    ''' keeps it in data contract serialization, where IsReference:=True on the class preserves
    ''' shared references.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosdegrupos_familias", "alumnosdegrupos")>
    Public Property alumnosdegrupos() As EntityCollection(Of alumnosdegrupos)
        Get
            ' There is no backing field, so each read asks the RelationshipManager for the
            ' collection registered under this association and role. The strings must match the
            ' model exactly.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosdegrupos)("calnoriaModel.alumnosdegrupos_familias", "alumnosdegrupos")
        End Get
        Set(ByVal value As EntityCollection(Of alumnosdegrupos))
            ' A Nothing assignment is ignored rather than clearing the relationship. A non-null
            ' collection is handed to InitializeRelatedCollection, the route for attaching a
            ' collection built apart from this entity, for example after deserialization.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosdegrupos)("calnoriaModel.alumnosdegrupos_familias", "alumnosdegrupos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "expedientes_familias", "expedientesfamilias")>
    Public Property expedientesfamilias() As EntityCollection(Of expedientesfamilias)
        Get
            ' Same pattern as alumnosdegrupos but over the expedientes_familias association. The
            ' role name expedientesfamilias selects which end is returned.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientesfamilias)("calnoriaModel.expedientes_familias", "expedientesfamilias")
        End Get
        Set(ByVal value As EntityCollection(Of expedientesfamilias))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientesfamilias)("calnoriaModel.expedientes_familias", "expedientesfamilias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "familias_usuarioscreadores", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            ' Returns the Value of the reference, the single related user on the
            ' familias_usuarioscreadores association. Assigning Nothing through the setter clears
            ' that link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.familias_usuarioscreadores", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.familias_usuarioscreadores", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, which the Value-based property above hides.
    ''' Browsable(False) keeps it out of designer property lists, and as with the collections, a
    ''' Nothing assignment is ignored.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.familias_usuarioscreadores", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.familias_usuarioscreadores", "usuarios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "familias_usuariosmodificadores", "usuarios")>
    Public Property usuarios1() As usuarios
        Get
            ' Targets the same usuarios type and role as usuarios, and only the association string
            ' familias_usuariosmodificadores tells them apart. Swapping the two strings would
            ' silently exchange the links.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.familias_usuariosmodificadores", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.familias_usuariosmodificadores", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.familias_usuariosmodificadores", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.familias_usuariosmodificadores", "usuarios", value)
            End If
        End Set
    End Property

#Region "Propiedades añadidas"
    ' Agrupamos los datos de la dirección de la familia
    Public ReadOnly Property DireccionCompleta As String
        Get
            ' This property is neither mapped nor a data member, so it is not stored, not
            ' serialized, and raises no change notification. VB string + treats Nothing as empty:
            ' Direccion "Calle A 1", CodigoPostal "12345" and Poblacion "Villa" give "Calle A 1
            ' 12345 - Villa", while three Nothing values give "  - ", not Nothing.
            Return Me.Direccion + " " + Me.CodigoPostal + " - " + Me.Poblacion
        End Get
    End Property


#End Region
End Class
