''' <summary>
''' Maps one row of the calnoriaModel entity documentosgruposalumnos onto an Entity Framework
''' EntityObject, holding an integer key, an optional description, a creation time and a group id,
''' plus a link to a gruposalumnos entity. Each scalar setter wraps its field write between
''' ReportPropertyChanging and ReportPropertyChanged, and that is how the change tracker learns
''' which columns to save. The two navigation properties keep no field of their own. Both read the
''' same EntityReference from the relationship manager, so a change made through one shows through
''' the other. The factory fills only the key and leaves every other member at Nothing.
''' </summary>
<Global.System.Serializable()>  _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="documentosgruposalumnos")>  _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>  _
Public Class documentosgruposalumnos
    Inherits global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new documentosgruposalumnos object.
    ''' </summary>
    ''' <param name="idDocumento">Initial value of the idDocumento property.</param>
    Public Shared Function Createdocumentosgruposalumnos(ByVal idDocumento As Global.System.Int32) As documentosgruposalumnos
        ' The factory assigns through the property rather than the field, so the setter's equality
        ' check applies here as well. The field starts at 0, so Createdocumentosgruposalumnos(0)
        ' raises no notification, while Createdocumentosgruposalumnos(7) reports a change from 0
        ' to 7.
        Dim documentosgruposalumnos As New documentosgruposalumnos()
        documentosgruposalumnos.idDocumento = idDocumento
        Return documentosgruposalumnos
    End Function

    #End Region
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' This is the entity key and cannot be null. The setter reports a change only when the value
    ''' differs, so assigning the current key again does nothing. On an entity the context already
    ''' tracks, a real key change is rejected by the change tracker.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idDocumento() As Global.System.Int32
        Get
            Return Me._idDocumento
        End Get
        Set
            If (Me._idDocumento <> value) Then
                Me.ReportPropertyChanging("idDocumento")
                Me._idDocumento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDocumento")
                Me.ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property
    Private _idDocumento As Global.System.Int32
    
    ''' <summary>
    ''' Passing true to SetValidValue lets Nothing through. Unlike the key setter, this one reports
    ''' every assignment, even when the text has not changed.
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
    ''' The field is a Nullable structure, so an unset date stays Nothing rather than
    ''' DateTime.MinValue.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaCreacion() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As Global.System.Nullable(Of Global.System.DateTime)
    
    ''' <summary>
    ''' The group id is held as a plain column. The gruposalumnos navigation below reaches the
    ''' related entity through the relationship manager and does not read this field.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idGrupo() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idGrupo
        End Get
        Set
            Me.ReportPropertyChanging("idGrupo")
            Me._idGrupo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Global.System.Nullable(Of Global.System.Int32)

    #End Region
    #Region "Navigation Properties"
    
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related group out of XML and SOAP output, while DataMember
    ''' still includes it in data contracts. IsReference on the class lets a group and its documents
    ''' appear only once, even when they point back at each other.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentosgruposalumnos_gruposalumnos", "gruposalumnos")>  _
    Public Property gruposalumnos() As gruposalumnos
        Get
            ' The relationship name is the attribute's namespace and name joined by a dot:
            ' calnoriaModel plus documentosgruposalumnos_gruposalumnos gives
            ' calnoriaModel.documentosgruposalumnos_gruposalumnos. If either string drifts from
            ' the model, the lookup finds no such relationship.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.documentosgruposalumnos_gruposalumnos", "gruposalumnos").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.documentosgruposalumnos_gruposalumnos", "gruposalumnos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the EntityReference itself, for callers that need its Load method or EntityKey
    ''' rather than only the related object. Browsable(false) hides it from designers and property
    ''' grids.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property gruposalumnosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposalumnos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.documentosgruposalumnos_gruposalumnos", "gruposalumnos")
        End Get
        Set
            ' Assigning Nothing is ignored; it does not clear the link. A non-null reference, such
            ' as one rebuilt by deserialization, is installed through InitializeRelatedReference
            ' under the same relationship and role names the getter uses.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposalumnos)("calnoriaModel.documentosgruposalumnos_gruposalumnos", "gruposalumnos", value)
            End If
        End Set
    End Property

    #End Region

End Class
