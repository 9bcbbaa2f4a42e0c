''' <summary>
''' Maps one calnoriaModel documentospreparacionesexamenes row onto an Entity Framework
''' EntityObject: a key, a description, file bytes with a name, and an optional exam-preparation id.
''' Each scalar write is announced to the change tracker before and after it happens, and the key
''' setter ignores values equal to the current one. The preparacionesexamenes navigation and its
''' Reference companion share one EntityReference held by the relationship manager, found through
''' the relationship DPE_preparacionesexamenes. The factory sets only the key.
''' </summary>
<Global.System.Serializable()>  _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="documentospreparacionesexamenes")>  _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>  _
Public Class documentospreparacionesexamenes
    Inherits global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new documentospreparacionesexamenes object.
    ''' </summary>
    ''' <param name="idDocumentoPreparacionExamen">Initial value of the idDocumentoPreparacionExamen property.</param>
    Public Shared Function Createdocumentospreparacionesexamenes(ByVal idDocumentoPreparacionExamen As Global.System.Int32) As documentospreparacionesexamenes
        ' Because the key setter compares before reporting, a factory call with 0 (the field's
        ' starting value) raises no notification, while 3 reports a change from 0 to 3.
        Dim documentospreparacionesexamenes As New documentospreparacionesexamenes()
        documentospreparacionesexamenes.idDocumentoPreparacionExamen = idDocumentoPreparacionExamen
        Return documentospreparacionesexamenes
    End Function

    #End Region
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' This is the entity key and cannot be null. Only a differing value is reported. A key change
    ''' on an entity a context already tracks is rejected by the change tracker.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idDocumentoPreparacionExamen() As Global.System.Int32
        Get
            Return Me._idDocumentoPreparacionExamen
        End Get
        Set
            If (Me._idDocumentoPreparacionExamen <> value) Then
                Me.ReportPropertyChanging("idDocumentoPreparacionExamen")
                Me._idDocumentoPreparacionExamen = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDocumentoPreparacionExamen")
                Me.ReportPropertyChanged("idDocumentoPreparacionExamen")
            End If
        End Set
    End Property
    Private _idDocumentoPreparacionExamen As Global.System.Int32
    
    ''' <summary>
    ''' Passing true to SetValidValue lets the description be Nothing. Every assignment is reported,
    ''' including one that repeats the current text.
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
    ''' The file contents may be null. The getter wraps the field in GetValidValue. Mutating the
    ''' returned array in place never runs the setter, so the tracker does not see it; assigning a
    ''' fresh array is what records a change.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Fichero() As Global.System.Byte()
        Get
            Return Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set
            ' The changing notice has to come first so the tracker can read the old bytes before
            ' they are replaced.
            Me.ReportPropertyChanging("Fichero")
            Me._Fichero = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()
    
    ''' <summary>
    ''' The exam-preparation id is a nullable scalar column, so a document may have none. The
    ''' navigation below does not read this field.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idPreparacionExamen() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idPreparacionExamen
        End Get
        Set
            Me.ReportPropertyChanging("idPreparacionExamen")
            Me._idPreparacionExamen = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPreparacionExamen")
            Me.ReportPropertyChanged("idPreparacionExamen")
        End Set
    End Property
    Private _idPreparacionExamen As Global.System.Nullable(Of Global.System.Int32)
    
    ''' <summary>
    ''' The file name is kept apart from Fichero and set independently of it.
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
    ''' Unlike the other entities, the relationship name here is DPE_preparacionesexamenes rather
    ''' than the entity name joined to the target. The role preparacionesexamenes still names the
    ''' target end. XML and SOAP output omit the related object, while data contracts include it.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "DPE_preparacionesexamenes", "preparacionesexamenes")>  _
    Public Property preparacionesexamenes() As preparacionesexamenes
        Get
            ' The qualified name is calnoriaModel plus a dot plus DPE_preparacionesexamenes. If
            ' that string and the attribute's pair diverge, the getter and the model no longer
            ' describe the same relationship.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preparacionesexamenes)("calnoriaModel.DPE_preparacionesexamenes", "preparacionesexamenes").Value
        End Get
        Set
            ' Setting Value repoints the shared reference, and preparacionesexamenesReference
            ' reflects the change at once.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preparacionesexamenes)("calnoriaModel.DPE_preparacionesexamenes", "preparacionesexamenes").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the underlying EntityReference for loading or key access, and is hidden from
    ''' designers.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property preparacionesexamenesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of preparacionesexamenes)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preparacionesexamenes)("calnoriaModel.DPE_preparacionesexamenes", "preparacionesexamenes")
        End Get
        Set
            ' Nothing is ignored here, so this setter cannot clear the link. A non-null reference,
            ' such as a deserialized one, is attached with InitializeRelatedReference under the
            ' same names.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of preparacionesexamenes)("calnoriaModel.DPE_preparacionesexamenes", "preparacionesexamenes", value)
            End If
        End Set
    End Property

    #End Region

End Class
