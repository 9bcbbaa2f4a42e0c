''' <summary>
''' Maps one calnoriaModel documentosporalumno row onto an Entity Framework EntityObject, tying a
''' document to a student in a group. It stores a required key, a required student-in-group id, a
''' required Presentado flag, an optional group id, a description and file bytes with a name. It has
''' two independent links, to alumnosdegrupos and to gruposalumnos. Each link is read and written
''' through its own EntityReference in the relationship manager, shared with its matching Reference
''' property. Every scalar setter reports its write to the change tracker, and only the key setter
''' skips equal values. The factory demands the three non-nullable values.
''' </summary>
<Global.System.Serializable()>  _
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="documentosporalumno")>  _
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>  _
Public Class documentosporalumno
    Inherits global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new documentosporalumno object.
    ''' </summary>
    ''' <param name="idDocumentoPorAlumno">Initial value of the idDocumentoPorAlumno property.</param>
    ''' <param name="idAlumnoDeGrupo">Initial value of the idAlumnoDeGrupo property.</param>
    ''' <param name="presentado">Initial value of the Presentado property.</param>
    Public Shared Function Createdocumentosporalumno(ByVal idDocumentoPorAlumno As Global.System.Int32, ByVal idAlumnoDeGrupo As Global.System.Int32, ByVal presentado As Global.System.Boolean) As documentosporalumno
        ' The factory takes three parameters because the model marks these three members as not
        ' nullable. Tracing Createdocumentosporalumno(5, 12, False): the key changes from 0 to 5
        ' and is reported, idAlumnoDeGrupo is set to 12 and reported, and Presentado is reported
        ' even though it was already False, because non-key setters do not compare.
        Dim documentosporalumno As New documentosporalumno()
        documentosporalumno.idDocumentoPorAlumno = idDocumentoPorAlumno
        documentosporalumno.idAlumnoDeGrupo = idAlumnoDeGrupo
        documentosporalumno.Presentado = presentado
        Return documentosporalumno
    End Function

    #End Region
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' This is the entity key and cannot be null. The equality guard means reassigning the same id
    ''' raises no notification. Changing it on an entity a context is tracking is refused by the
    ''' change tracker.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idDocumentoPorAlumno() As Global.System.Int32
        Get
            Return Me._idDocumentoPorAlumno
        End Get
        Set
            If (Me._idDocumentoPorAlumno <> value) Then
                Me.ReportPropertyChanging("idDocumentoPorAlumno")
                Me._idDocumentoPorAlumno = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idDocumentoPorAlumno")
                Me.ReportPropertyChanged("idDocumentoPorAlumno")
            End If
        End Set
    End Property
    Private _idDocumentoPorAlumno As Global.System.Int32
    
    ''' <summary>
    ''' A required Int32 that is not part of the key. As a value type it can never be null, and if
    ''' never set it reads as 0. The setter reports every write, equal or not.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idAlumnoDeGrupo() As Global.System.Int32
        Get
            Return Me._idAlumnoDeGrupo
        End Get
        Set
            ' The changing and changed calls bracket the write, so listeners of PropertyChanging
            ' see the old value and listeners of PropertyChanged see the new one.
            Me.ReportPropertyChanging("idAlumnoDeGrupo")
            Me._idAlumnoDeGrupo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAlumnoDeGrupo")
            Me.ReportPropertyChanged("idAlumnoDeGrupo")
        End Set
    End Property
    Private _idAlumnoDeGrupo As Global.System.Int32
    
    ''' <summary>
    ''' A required Boolean that defaults to False until assigned. SetValidValue here has no
    ''' nullability argument, since a Boolean cannot be null.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Presentado() As Global.System.Boolean
        Get
            Return Me._Presentado
        End Get
        Set
            Me.ReportPropertyChanging("Presentado")
            Me._Presentado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Presentado")
            Me.ReportPropertyChanged("Presentado")
        End Set
    End Property
    Private _Presentado As Global.System.Boolean
    
    ''' <summary>
    ''' The group id is nullable, so a document can exist without a group. The gruposalumnos
    ''' navigation reaches the group through the relationship manager and does not read this field.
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
    
    ''' <summary>
    ''' SetValidValue receives true, so Nothing is accepted for the description.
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
    ''' The getter routes the stored array through GetValidValue, unlike the string and integer
    ''' getters. Changing the returned bytes in place bypasses the setter and is not reported to the
    ''' tracker, so assign a new array to record a change.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Fichero() As Global.System.Byte()
        Get
            Return Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set
            ' The change is announced before the field is replaced, so the tracker can keep the
            ' previous bytes as the original value.
            Me.ReportPropertyChanging("Fichero")
            Me._Fichero = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()
    
    ''' <summary>
    ''' The file name is stored next to Fichero, but each is set on its own. Nothing in these
    ''' setters requires a name when bytes are present, or bytes when a name is present.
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
    ''' The first of two navigations. XML and SOAP serializers skip it, data contract serialization
    ''' keeps it, and IsReference lets a shared student-in-group be emitted once.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentosporalumno_alumnosdegrupos", "alumnosdegrupos")>  _
    Public Property alumnosdegrupos() As alumnosdegrupos
        Get
            ' The relationship name is the namespace calnoriaModel joined by a dot to
            ' documentosporalumno_alumnosdegrupos. The role alumnosdegrupos selects the end to
            ' read. Both must match the attribute above and the model.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosdegrupos)("calnoriaModel.documentosporalumno_alumnosdegrupos", "alumnosdegrupos").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosdegrupos)("calnoriaModel.documentosporalumno_alumnosdegrupos", "alumnosdegrupos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the same EntityReference the alumnosdegrupos property reads, so loading through it
    ''' fills that property too. It is hidden from designers.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property alumnosdegruposReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of alumnosdegrupos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosdegrupos)("calnoriaModel.documentosporalumno_alumnosdegrupos", "alumnosdegrupos")
        End Get
        Set
            ' Nothing is ignored. A non-null reference, as produced by deserialization, is
            ' attached through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnosdegrupos)("calnoriaModel.documentosporalumno_alumnosdegrupos", "alumnosdegrupos", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The second link uses its own relationship, documentosporalumno_gruposalumnos. Setting it
    ''' does not touch alumnosdegrupos, and setting alumnosdegrupos does not touch it.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "documentosporalumno_gruposalumnos", "gruposalumnos")>  _
    Public Property gruposalumnos() As gruposalumnos
        Get
            ' Looks up the reference by calnoriaModel.documentosporalumno_gruposalumnos and role
            ' gruposalumnos, then returns its Value.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.documentosporalumno_gruposalumnos", "gruposalumnos").Value
        End Get
        Set
            ' Replaces the target of the shared EntityReference, so gruposalumnosReference sees
            ' the new group straight away.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.documentosporalumno_gruposalumnos", "gruposalumnos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gives direct access to the gruposalumnos EntityReference for loading or key inspection, and
    ''' is hidden from designers by Browsable(false).
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property gruposalumnosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of gruposalumnos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposalumnos)("calnoriaModel.documentosporalumno_gruposalumnos", "gruposalumnos")
        End Get
        Set
            ' As with the other Reference setter, a null value leaves the link untouched. A
            ' non-null reference is handed to InitializeRelatedReference under the same names the
            ' getter uses.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposalumnos)("calnoriaModel.documentosporalumno_gruposalumnos", "gruposalumnos", value)
            End If
        End Set
    End Property

    #End Region

End Class
