' Maps one row of the cuentascorreo entity set in calnoriaModel: an account with server, port, SSL
' flag, credential and sender-address fields. Its scalar setters follow the same sequence as the
' other entities: report the change, validate the value through SetValidValue, then report that
' the change is done. Four collection navigations expose the avisos, correos, profesores and
' usuarios rows linked to the account. GeneraRegistroCorreo in correos reads Remitente and
' idCuenta from an instance of this class.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="calnoriaModel", Name:="cuentascorreo")>
<DataContractAttribute(IsReference:=True)>
Public Class cuentascorreo
    Inherits EntityObject

    ''' <summary>
    ''' Only _idCuenta is non-nullable. Puerto and SSL are Nullable, so code that reads them has to
    ''' decide what Nothing means.
    ''' </summary>
    Private _idCuenta As Integer
    Private _Codigo As String
    Private _ServidorSMTP As String
    Private _Remitente As String
    Private _CuentaCorreo As String
    Private _Password As String
    Private _Puerto As Nullable(Of Integer)
    Private _SSL As Nullable(Of Boolean)

    ''' <summary>
    ''' Factory that fills only the key; the other fields stay Nothing and the object is not yet
    ''' attached to any context.
    ''' </summary>
    Public Shared Function Createcuentascorreo(idCuenta As Integer) As cuentascorreo
        Dim cuenta As New cuentascorreo
        cuenta.idCuenta = idCuenta
        Return cuenta
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCuenta() As Integer
        Get
            Return _idCuenta
        End Get
        Set(value As Integer)
            ' Same key guard as correos.idcorreo: an equal value raises no notifications, so the
            ' tracker never sees a key change.
            If (_idCuenta <> value) Then
                ReportPropertyChanging("idCuenta")
                _idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
                ReportPropertyChanged("idCuenta")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            ' Nullable string column: with True, SetValidValue accepts Nothing.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ServidorSMTP() As String
        Get
            Return _ServidorSMTP
        End Get
        Set(value As String)
            ReportPropertyChanging("ServidorSMTP")
            _ServidorSMTP = StructuralObject.SetValidValue(value, True, "ServidorSMTP")
            ReportPropertyChanged("ServidorSMTP")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Remitente() As String
        Get
            Return _Remitente
        End Get
        Set(value As String)
            ' GeneraRegistroCorreo copies this value into correos.DireccionRespuesta when it
            ' records a message. Changing it affects only messages recorded afterwards.
            ReportPropertyChanging("Remitente")
            _Remitente = StructuralObject.SetValidValue(value, True, "Remitente")
            ReportPropertyChanged("Remitente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CuentaCorreo() As String
        Get
            Return _CuentaCorreo
        End Get
        Set(value As String)
            ReportPropertyChanging("CuentaCorreo")
            _CuentaCorreo = StructuralObject.SetValidValue(value, True, "CuentaCorreo")
            ReportPropertyChanged("CuentaCorreo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Password() As String
        Get
            Return _Password
        End Get
        Set(value As String)
            ReportPropertyChanging("Password")
            _Password = StructuralObject.SetValidValue(value, True, "Password")
            ReportPropertyChanged("Password")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Puerto() As Nullable(Of Integer)
        Get
            Return _Puerto
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("Puerto")
            _Puerto = StructuralObject.SetValidValue(value, "Puerto")
            ReportPropertyChanged("Puerto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SSL() As Nullable(Of Boolean)
        Get
            Return _SSL
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("SSL")
            _SSL = StructuralObject.SetValidValue(value, "SSL")
            ReportPropertyChanged("SSL")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "avisos_cuentas", "avisos")>
    Public Property avisos() As EntityCollection(Of avisos)
        Get
            ' Returns the live EntityCollection for avisos_cuentas. Until Load is called, it holds
            ' only related rows already loaded or added in this context.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of avisos)("calnoriaModel.avisos_cuentas", "avisos")
        End Get
        Set(value As EntityCollection(Of avisos))
            ' Nothing is ignored, so assigning Nothing never clears or replaces the existing
            ' collection.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of avisos)("calnoriaModel.avisos_cuentas", "avisos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "correos_cuentas", "correos")>
    Public Property correos() As EntityCollection(Of correos)
        Get
            ' Inverse end of correos.cuentascorreo on the correos_cuentas association. Adding a
            ' message here and setting that message's cuentascorreo describe the same link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of correos)("calnoriaModel.correos_cuentas", "correos")
        End Get
        Set(value As EntityCollection(Of correos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of correos)("calnoriaModel.correos_cuentas", "correos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "profesores_cuentascorreo", "profesores")>
    Public Property profesores() As EntityCollection(Of profesores)
        Get
            ' Same pattern over profesores_cuentascorreo; the association name and role must match
            ' the model, or the call fails.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of profesores)("calnoriaModel.profesores_cuentascorreo", "profesores")
        End Get
        Set(value As EntityCollection(Of profesores))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of profesores)("calnoriaModel.profesores_cuentascorreo", "profesores", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "usuarios_cuentascorreo", "usuarios")>
    Public Property usuarios() As EntityCollection(Of usuarios)
        Get
            ' Same pattern over usuarios_cuentascorreo, with the same setter rule: Nothing leaves
            ' the collection as it is.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usuarios)("calnoriaModel.usuarios_cuentascorreo", "usuarios")
        End Get
        Set(value As EntityCollection(Of usuarios))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usuarios)("calnoriaModel.usuarios_cuentascorreo", "usuarios", value)
            End If
        End Set
    End Property

End Class
