''' <summary>
''' Maps one calnoriaModel documentoslistaespera row onto an Entity Framework EntityObject: a key, a
''' description, a date, file bytes with their file name, and the id of a waiting-list student. The
''' scalar setters report each write to the change tracker before and after storing it, and the key
''' setter also skips values equal to the current one. The alumnoslistaespera navigation and its
''' Reference companion both go through one EntityReference held by the relationship manager, so
''' they always agree. New instances come from the factory, which sets the key alone.
''' </summary>
<Global.System.Serializable()>  _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="documentoslistaespera")>  _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>  _
Public Class documentoslistaespera
    Inherits global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new documentoslistaespera object.
    ''' </summary>
    ''' <param name="idDocumentoListaEspera">Initial value of the idDocumentoListaEspera property.</param>
    Public Shared Function Createdocumentoslistaespera(ByVal idDocumentoListaEspera As Global.System.Int32) As documentoslistaespera
        ' The key goes through its setter, so its equality check applies. Because the field starts
        ' at 0, a factory call with 0 reports nothing, and any other value is reported as a change
        ' from 0.
        Dim documentoslistaespera As New documentoslistaespera()
        documentoslistaespera.idDocumentoListaEspera = idDocumentoListaEspera
        Return documentoslistaespera
    End Function

    #End Region
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' This is the entity key and cannot be null. Reassigning the same value is skipped. A
    ''' different value on an entity already tracked by a context is refused by the change tracker,
    ''' because keys of tracked entities may not change.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idDocumentoListaEspera() As Global.System.Int32
        Get
            Return Me._idDocumentoListaEspera
        End Get
        Set
            If (Me._idDocumentoListaEspera <> value) Then
                Me.ReportPropertyChanging("idDocumentoListaEspera")
                Me._idDocumentoListaEspera = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDocumentoListaEspera")
                Me.ReportPropertyChanged("idDocumentoListaEspera")
            End If
        End Set
    End Property
    Private _idDocumentoListaEspera As Global.System.Int32
    
    ''' <summary>
    ''' The description may be null because SetValidValue receives true for nullability. Every
    ''' assignment is reported, even an unchanged one.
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
    ''' Being Nullable(Of DateTime), an unset date reads as Nothing rather than a default date.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)
    
    ''' <summary>
    ''' The file contents may be null. Only this getter, and the other byte-array getters, pass the
    ''' stored value through GetValidValue instead of returning the field directly. Editing bytes of
    ''' the returned array in place never reaches the setter, so the tracker is not told. Assign a
    ''' whole array to record a change.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Fichero() As Global.System.Byte()
        Get
            Return Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set
            ' ReportPropertyChanging must run before the field is overwritten so the tracker can
            ' capture the old value. Moving it after the assignment would lose the original for
            ' this property.
            Me.ReportPropertyChanging("Fichero")
            Me._Fichero = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()
    
    ''' <summary>
    ''' The student id is kept as a nullable scalar column. The alumnoslistaespera navigation below
    ''' resolves the related entity through the relationship manager, not through this field.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idAlumnoListaEspera() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idAlumnoListaEspera
        End Get
        Set
            Me.ReportPropertyChanging("idAlumnoListaEspera")
            Me._idAlumnoListaEspera = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAlumnoListaEspera")
            Me.ReportPropertyChanged("idAlumnoListaEspera")
        End Set
    End Property
    Private _idAlumnoListaEspera As Global.System.Nullable(Of Global.System.Int32)
    
    ''' <summary>
    ''' The file name is stored apart from Fichero and set independently. The setters do not keep
    ''' the name and the bytes in step, so callers must set both.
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
    ''' XML and SOAP serializers skip the related waiting-list student, while data contract
    ''' serialization still carries it. IsReference on the class lets shared or circular references
    ''' come out once.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentoslistaespera_alumnoslistaespera", "alumnoslistaespera")>  _
    Public Property alumnoslistaespera() As alumnoslistaespera
        Get
            ' Reads the Value of the EntityReference found by relationship
            ' calnoriaModel.documentoslistaespera_alumnoslistaespera and target role
            ' alumnoslistaespera. Both strings must match the model and the attribute above.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnoslistaespera)("calnoriaModel.documentoslistaespera_alumnoslistaespera", "alumnoslistaespera").Value
        End Get
        Set
            ' Setting Value moves the link on the shared EntityReference. The
            ' alumnoslistaesperaReference property returns that same reference, so it reflects the
            ' new target at once.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnoslistaespera)("calnoriaModel.documentoslistaespera_alumnoslistaespera", "alumnoslistaespera").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the underlying EntityReference for loading or key access, and is hidden from
    ''' designers by Browsable(false).
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property alumnoslistaesperaReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of alumnoslistaespera)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnoslistaespera)("calnoriaModel.documentoslistaespera_alumnoslistaespera", "alumnoslistaespera")
        End Get
        Set
            ' A null assignment is dropped silently. Otherwise the given reference is attached
            ' with InitializeRelatedReference, using the same relationship and role names as the
            ' getter, so a deserialized reference lands in the place the navigation property reads
            ' from.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnoslistaespera)("calnoriaModel.documentoslistaespera_alumnoslistaespera", "alumnoslistaespera", value)
            End If
        End Set
    End Property

    #End Region

End Class
