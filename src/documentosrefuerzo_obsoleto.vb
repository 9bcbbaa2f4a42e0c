''' <summary>
''' Maps one calnoriaModel documentosrefuerzo_obsoleto row onto an Entity Framework EntityObject: a
''' key, a description, file bytes with a file name, and an optional idClaseRefuerzo, plus a link to
''' clasesrefuerzo. Scalar setters report each write to the change tracker around the field
''' assignment, and the key setter skips unchanged values. The clasesrefuerzo navigation and
''' clasesrefuerzoReference both work through one EntityReference from the relationship manager,
''' under the relationship documentosrefuerzo_clasesrefuerzo. The factory fills only the key.
''' </summary>
<Global.System.Serializable()>  _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="documentosrefuerzo_obsoleto")>  _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>  _
Public Class documentosrefuerzo_obsoleto
    Inherits global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new documentosrefuerzo_obsoleto object.
    ''' </summary>
    ''' <param name="idDocumentoRefuerzo">Initial value of the idDocumentoRefuerzo property.</param>
    Public Shared Function Createdocumentosrefuerzo_obsoleto(ByVal idDocumentoRefuerzo As Global.System.Int32) As documentosrefuerzo_obsoleto
        ' The key is set through its property, so the equality guard applies. Starting from 0,
        ' passing 0 reports nothing, and passing 9 reports a change from 0 to 9.
        Dim documentosrefuerzo_obsoleto As New documentosrefuerzo_obsoleto()
        documentosrefuerzo_obsoleto.idDocumentoRefuerzo = idDocumentoRefuerzo
        Return documentosrefuerzo_obsoleto
    End Function

    #End Region
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' This is the entity key and cannot be null. Equal values are ignored. A differing value on an
    ''' entity already tracked by a context is refused by the change tracker.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idDocumentoRefuerzo() As Global.System.Int32
        Get
            Return Me._idDocumentoRefuerzo
        End Get
        Set
            If (Me._idDocumentoRefuerzo <> value) Then
                Me.ReportPropertyChanging("idDocumentoRefuerzo")
                Me._idDocumentoRefuerzo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDocumentoRefuerzo")
                Me.ReportPropertyChanged("idDocumentoRefuerzo")
            End If
        End Set
    End Property
    Private _idDocumentoRefuerzo As Global.System.Int32
    
    ''' <summary>
    ''' The description is nullable because SetValidValue receives true, and every write is
    ''' reported, changed or not.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Descripcion() As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String
    
    ''' <summary>
    ''' The bytes may be null. Reading goes through GetValidValue rather than straight from the
    ''' field. In-place edits to the returned array skip the setter and are not reported, so assign
    ''' a whole array to record one.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Fichero() As Global.System.Byte()
        Get
            Return Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set
            ' Announcing the change before the write lets the tracker keep the old bytes as the
            ' original value.
            Me.ReportPropertyChanging("Fichero")
            Me._Fichero = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()
    
    ''' <summary>
    ''' The class id is nullable, so a document can exist without a class. The clasesrefuerzo
    ''' navigation resolves the class through the relationship manager, not through this field.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idClaseRefuerzo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idClaseRefuerzo
        End Get
        Set
            Me.ReportPropertyChanging("idClaseRefuerzo")
            Me._idClaseRefuerzo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idClaseRefuerzo")
            Me.ReportPropertyChanged("idClaseRefuerzo")
        End Set
    End Property
    Private _idClaseRefuerzo As Global.System.Nullable(Of Global.System.Int32)
    
    ''' <summary>
    ''' The file name is stored beside Fichero, and the two setters run independently.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NombreFichero() As Global.System.String
        Get
            Return Me._NombreFichero
        End Get
        Set
            Me.ReportPropertyChanging("NombreFichero")
            Me._NombreFichero = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As Global.System.String

    #End Region
    #Region "Navigation Properties"
    
    ''' <summary>
    ''' The relationship name documentosrefuerzo_clasesrefuerzo does not carry the _obsoleto part of
    ''' the entity type name. It is matched against the model exactly as written. XML and SOAP
    ''' output skip the related class, while data contracts keep it.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentosrefuerzo_clasesrefuerzo", "clasesrefuerzo")>  _
    Public Property clasesrefuerzo() As clasesrefuerzo
        Get
            ' Looks up calnoriaModel.documentosrefuerzo_clasesrefuerzo with role clasesrefuerzo
            ' and returns the reference's Value.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.documentosrefuerzo_clasesrefuerzo", "clasesrefuerzo").Value
        End Get
        Set
            ' Repoints the shared EntityReference, so clasesrefuerzoReference reports the new
            ' class immediately.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.documentosrefuerzo_clasesrefuerzo", "clasesrefuerzo").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the EntityReference for callers that need Load or the EntityKey, and is hidden from
    ''' designers by Browsable(false).
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property clasesrefuerzoReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of clasesrefuerzo)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clasesrefuerzo)("calnoriaModel.documentosrefuerzo_clasesrefuerzo", "clasesrefuerzo")
        End Get
        Set
            ' A null value is ignored and leaves the link as it was. A non-null reference is
            ' attached through InitializeRelatedReference with the same relationship and role
            ' names as the getter.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clasesrefuerzo)("calnoriaModel.documentosrefuerzo_clasesrefuerzo", "clasesrefuerzo", value)
            End If
        End Set
    End Property

    #End Region

End Class
