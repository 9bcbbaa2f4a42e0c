Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Maps this class onto the conceptual entity type expedientes of calnoriaModel, so the
''' ObjectContext materializes query results into it and tracks its changes. Serializable allows
''' binary serialization, and DataContractAttribute with IsReference:=True makes DataContract
''' serialization keep object identity. An entity reached twice in a graph, or reached again through
''' a navigation property, is therefore written once and referenced afterwards.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="expedientes")>
<Serializable(),
 DataContractAttribute(IsReference:=True)>
Public Class expedientes
    Inherits EntityObject

    #Region "Factory Method"
    ''' <summary>
    ''' Create a new expedientes object.
    ''' </summary>
    ''' <param name="idExpediente">Initial value of the idExpediente property.</param>
    ''' <param name="confidencial">Initial value of the Confidencial property.</param>
    Public Shared Function Createexpedientes(ByVal idExpediente As Global.System.Int32, ByVal confidencial As Global.System.Boolean) As expedientes
        ' The object is built with the parameterless constructor and then filled through the
        ' public setters. Each assignment below therefore goes through
        ' ReportPropertyChanging/ReportPropertyChanged and SetValidValue instead of writing the
        ' backing fields directly.
        Dim expediente As New expedientes()
        ' _idExpediente starts at 0 and the key setter skips equal values. Passing 0 here raises
        ' no notifications, while passing 7 reports a change from 0 to 7.
        expediente.idExpediente = idExpediente
        ' Confidencial and the key are the only columns of this entity marked IsNullable:=False,
        ' which is why the factory asks for both. Descripcion, Fecha, Fichero, idAlumno and
        ' NombreFichero may stay at Nothing.
        expediente.Confidencial = confidencial
        ' A newly created EntityObject is detached. It is tracked only after the caller adds or
        ' attaches it to a context.
        Return expediente
    End Function
    #End Region

    #Region "Primitive Properties"
    ''' <summary>
    ''' EntityKeyProperty:=True makes idExpediente the entity key the context uses to identify this
    ''' object and match it to its row. IsNullable:=False agrees with the non-nullable Int32 type.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idExpediente() As Global.System.Int32
        Get
            Return _idExpediente
        End Get
        Set(ByVal value As Global.System.Int32)
            ' The equality guard exists only on the key. The change tracker rejects edits to the
            ' key of an attached entity, so writing 12 when the key already holds 12 must skip the
            ' reports entirely rather than count as a change.
            If (_idExpediente <> value) Then
                ' ReportPropertyChanging has to run before the field is written and
                ' ReportPropertyChanged after it. The pair lets the change tracker capture the
                ' original value and mark the property modified, and it raises the
                ' INotifyPropertyChanging and INotifyPropertyChanged events that EntityObject
                ' implements for bound controls.
                ReportPropertyChanging("idExpediente")
                _idExpediente = StructuralObject.SetValidValue(value, "idExpediente")
                ReportPropertyChanged("idExpediente")
            End If
        End Set
    End Property
    Private _idExpediente As Global.System.Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As Global.System.String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As Global.System.String)
            ' Unlike the key, this setter has no equality check. Assigning the Descripcion it
            ' already holds still raises both notifications and passes through the change tracker.
            ReportPropertyChanging("Descripcion")
            ' The True argument is the isNullable flag, so Nothing is accepted and stored. With
            ' False, SetValidValue would throw a ConstraintException for Nothing.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("Fecha")
            ' The Nullable(Of DateTime) overload takes no isNullable flag because the type already
            ' carries nullability. A Fecha without HasValue represents a null column.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fichero() As Global.System.Byte()
        Get
            ' Fichero is the only getter in each class that goes through
            ' StructuralObject.GetValidValue, the library accessor for binary columns, instead of
            ' returning its field directly.
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set(ByVal value As Global.System.Byte())
            ReportPropertyChanging("Fichero")
            ' Fichero and NombreFichero are validated independently. A file name stored with
            ' Nothing as content, or content stored with no name, is not rejected here.
            _Fichero = StructuralObject.SetValidValue(value, True, "Fichero")
            ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAlumno() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idAlumno
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idAlumno")
            ' idAlumno is a nullable Int32 scalar, where Nothing means the column has no value. It
            ' is declared separately from the alumnos navigation property below.
            _idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
        End Set
    End Property
    Private _idAlumno As Global.System.Nullable(Of Global.System.Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreFichero() As Global.System.String
        Get
            Return _NombreFichero
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NombreFichero")
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Confidencial() As Global.System.Boolean
        Get
            ' Reads False until the factory, a setter or materialization assigns it, because
            ' Boolean fields default to False.
            Return _Confidencial
        End Get
        Set(ByVal value As Global.System.Boolean)
            ReportPropertyChanging("Confidencial")
            ' Being non-nullable, the Boolean overload has no isNullable flag. Every assignment,
            ' including an unchanged value, is reported.
            _Confidencial = StructuralObject.SetValidValue(value, "Confidencial")
            ReportPropertyChanged("Confidencial")
        End Set
    End Property
    Private _Confidencial As Global.System.Boolean
    #End Region

    #Region "Navigation Properties"
    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related alumnos entity out of XML and SOAP serialization,
    ''' while DataMember includes it in DataContract serialization. The attribute names the
    ''' relationship expedientes_alumnos and the target role alumnos in calnoriaModel.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "expedientes_alumnos", "alumnos")>
    Public Property alumnos() As alumnos
        Get
            ' Each read fetches the EntityReference from the RelationshipManager by the full
            ' relationship name and target role, then returns its Value. Value is Nothing when the
            ' reference holds no alumnos.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.expedientes_alumnos", "alumnos").Value
        End Get
        Set(ByVal value As alumnos)
            ' Assigning through the reference replaces the related alumnos, and assigning Nothing
            ' clears it. The name and role strings must match the attribute above and the model,
            ' or the lookup fails at run time.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.expedientes_alumnos", "alumnos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the EntityReference from designers and property grids. Callers use it
    ''' for members such as Load and IsLoaded when the related entity must be fetched explicitly.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            ' Same lookup as the alumnos getter, but it returns the reference object itself rather
            ' than its Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.expedientes_alumnos", "alumnos")
        End Get
        Set(ByVal value As EntityReference(Of alumnos))
            ' Nothing is ignored, so the existing reference stays in place. Any other value goes
            ' to InitializeRelatedReference, which wires a supplied reference into this entity,
            ' for example one produced by DataContract deserialization.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.expedientes_alumnos", "alumnos", value)
            End If
        End Set
    End Property

    #End Region

End Class

''' <summary>
''' Same shape as expedientes, with idClase in place of idAlumno and the expedientes_clases
''' relationship to a clases entity. IsReference:=True again preserves shared references when a
''' graph is serialized.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="expedientesclases")>
<Serializable(),
 DataContractAttribute(IsReference:=True)>
Public Class expedientesclases
    Inherits EntityObject

    #Region "Factory Method"
    ''' <summary>
    ''' Create a new expedientesclases object.
    ''' </summary>
    ''' <param name="idExpediente">Initial value of the idExpediente property.</param>
    ''' <param name="confidencial">Initial value of the Confidencial property.</param>
    Public Shared Function Createexpedientesclases(ByVal idExpediente As Global.System.Int32, ByVal confidencial As Global.System.Boolean) As expedientesclases
        ' The factory only fills the two non-nullable members. The clases navigation and every
        ' nullable column stay empty until the caller sets them.
        Dim expedientesclase As New expedientesclases()
        ' Calling Createexpedientesclases(0, True) leaves the key untouched, because 0 equals the
        ' default. Only Confidencial then reports a change, from False to True.
        expedientesclase.idExpediente = idExpediente
        expedientesclase.Confidencial = confidencial
        Return expedientesclase
    End Function
    #End Region

    #Region "Primitive Properties"
    ''' <summary>
    ''' Key of expedientesclases. Both the column and the key rules are independent of the
    ''' expedientes class, even though the names match.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idExpediente() As Global.System.Int32
        Get
            Return _idExpediente
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Without this check, re-assigning the same key on a tracked expedientesclases would
            ' go to the change tracker as a key modification.
            If (_idExpediente <> value) Then
                ReportPropertyChanging("idExpediente")
                _idExpediente = StructuralObject.SetValidValue(value, "idExpediente")
                ReportPropertyChanged("idExpediente")
            End If
        End Set
    End Property
    Private _idExpediente As Global.System.Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As Global.System.String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As Global.System.String)
            ' No equality check here either, so repeated assignments of an identical string each
            ' raise PropertyChanging and PropertyChanged.
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("Fecha")
            ' A DateTime assigned here is stored unchanged by this setter. Nothing is used for a
            ' missing date.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fichero() As Global.System.Byte()
        Get
            ' Read through GetValidValue, like Fichero in each entity class.
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set(ByVal value As Global.System.Byte())
            ReportPropertyChanging("Fichero")
            ' The isNullable flag is True, so clearing the stored file with Nothing is allowed.
            _Fichero = StructuralObject.SetValidValue(value, True, "Fichero")
            ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idClase() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idClase
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idClase")
            ' idClase is set independently of the clases navigation property. This setter does not
            ' touch the relationship.
            _idClase = StructuralObject.SetValidValue(value, "idClase")
            ReportPropertyChanged("idClase")
        End Set
    End Property
    Private _idClase As Global.System.Nullable(Of Global.System.Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreFichero() As Global.System.String
        Get
            Return _NombreFichero
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NombreFichero")
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Confidencial() As Global.System.Boolean
        Get
            Return _Confidencial
        End Get
        Set(ByVal value As Global.System.Boolean)
            ReportPropertyChanging("Confidencial")
            ' Confidencial must hold True or False, never Nothing, matching IsNullable:=False.
            _Confidencial = StructuralObject.SetValidValue(value, "Confidencial")
            ReportPropertyChanged("Confidencial")
        End Set
    End Property
    Private _Confidencial As Global.System.Boolean
    #End Region

    #Region "Navigation Properties"
    ''' <summary>
    ''' Relationship expedientes_clases with target role clases. The string arguments in the getter
    ''' and setters below repeat these names and must stay in step with them.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "expedientes_clases", "clases")>
    Public Property clases() As clases
        Get
            ' Returns Nothing when the reference has no related clases.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.expedientes_clases", "clases").Value
        End Get
        Set(ByVal value As clases)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.expedientes_clases", "clases").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the raw EntityReference(Of clases), hidden from designers, for explicit loading or
    ''' inspection.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.expedientes_clases", "clases")
        End Get
        Set(ByVal value As EntityReference(Of clases))
            ' A Nothing assignment does nothing, so it cannot detach an existing clases reference
            ' through this property.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.expedientes_clases", "clases", value)
            End If
        End Set
    End Property

    #End Region

End Class

''' <summary>
''' Entity type expedientesconvocatorias. Unlike expedientes and expedientesclases it has no
''' Confidencial column, so the key is its only non-nullable member.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="expedientesconvocatorias")>
<Serializable(),
 DataContractAttribute(IsReference:=True)>
Public Class expedientesconvocatorias
    Inherits EntityObject

    #Region "Factory Method"
    ''' <summary>
    ''' Create a new expedientesconvocatorias object.
    ''' </summary>
    ''' <param name="idExpediente">Initial value of the idExpediente property.</param>
    Public Shared Function Createexpedientesconvocatorias(ByVal idExpediente As Global.System.Int32) As expedientesconvocatorias
        ' Only the key needs an initial value, which is why this factory takes a single argument.
        Dim expedientesconvocatoria As New expedientesconvocatorias()
        ' As in the other factories, an id of 0 matches the default and raises no notifications.
        expedientesconvocatoria.idExpediente = idExpediente
        ' All nullable columns start as Nothing, and the convocatoriastrinity reference starts
        ' empty.
        Return expedientesconvocatoria
    End Function
    #End Region

    #Region "Primitive Properties"
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idExpediente() As Global.System.Int32
        Get
            Return _idExpediente
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Skips equal values so that an unchanged key never reaches the change tracker.
            If (_idExpediente <> value) Then
                ReportPropertyChanging("idExpediente")
                _idExpediente = StructuralObject.SetValidValue(value, "idExpediente")
                ReportPropertyChanged("idExpediente")
            End If
        End Set
    End Property
    Private _idExpediente As Global.System.Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As Global.System.String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("Descripcion")
            ' Accepts Nothing because isNullable is True.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fichero() As Global.System.Byte()
        Get
            ' Returns the stored bytes through GetValidValue, the same route as Fichero in the
            ' other classes.
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set(ByVal value As Global.System.Byte())
            ReportPropertyChanging("Fichero")
            _Fichero = StructuralObject.SetValidValue(value, True, "Fichero")
            ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idConvocatoria() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idConvocatoria
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idConvocatoria")
            ' idConvocatoria holds Nothing when no value is set.
            _idConvocatoria = StructuralObject.SetValidValue(value, "idConvocatoria")
            ReportPropertyChanged("idConvocatoria")
        End Set
    End Property
    Private _idConvocatoria As Global.System.Nullable(Of Global.System.Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreFichero() As Global.System.String
        Get
            Return _NombreFichero
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NombreFichero")
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As Global.System.String
    #End Region

    #Region "Navigation Properties"
    ''' <summary>
    ''' Relationship expedientes_convocatoriastrinity, with target role and entity type both named
    ''' convocatoriastrinity.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "expedientes_convocatoriastrinity", "convocatoriastrinity")>
    Public Property convocatoriastrinity() As convocatoriastrinity
        Get
            ' Looks up the reference on every read. Nothing means no convocatoriastrinity is held.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of convocatoriastrinity)("calnoriaModel.expedientes_convocatoriastrinity", "convocatoriastrinity").Value
        End Get
        Set(ByVal value As convocatoriastrinity)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of convocatoriastrinity)("calnoriaModel.expedientes_convocatoriastrinity", "convocatoriastrinity").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property convocatoriastrinityReference() As EntityReference(Of convocatoriastrinity)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of convocatoriastrinity)("calnoriaModel.expedientes_convocatoriastrinity", "convocatoriastrinity")
        End Get
        Set(ByVal value As EntityReference(Of convocatoriastrinity))
            ' The guard keeps a Nothing assignment from clearing the current reference.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of convocatoriastrinity)("calnoriaModel.expedientes_convocatoriastrinity", "convocatoriastrinity", value)
            End If
        End Set
    End Property

    #End Region

End Class

''' <summary>
''' Entity type expedientesfamilias, the same shape as expedientesconvocatorias: no Confidencial
''' column, idFamilia as its foreign id, and the expedientes_familias relationship.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="expedientesfamilias")>
<Serializable(),
 DataContractAttribute(IsReference:=True)>
Public Class expedientesfamilias
    Inherits EntityObject

    #Region "Factory Method"
    ''' <summary>
    ''' Create a new expedientesfamilias object.
    ''' </summary>
    ''' <param name="idExpediente">Initial value of the idExpediente property.</param>
    Public Shared Function Createexpedientesfamilias(ByVal idExpediente As Global.System.Int32) As expedientesfamilias
        ' The instance gets its key through the setter, so the change reports apply here too.
        Dim expedientesfamilia As New expedientesfamilias()
        ' For example, Createexpedientesfamilias(3) reports one key change from 0 to 3.
        ' Createexpedientesfamilias(0) reports none.
        expedientesfamilia.idExpediente = idExpediente
        Return expedientesfamilia
    End Function
    #End Region

    #Region "Primitive Properties"
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idExpediente() As Global.System.Int32
        Get
            Return _idExpediente
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Equality guard on the key, as in every class in this file.
            If (_idExpediente <> value) Then
                ReportPropertyChanging("idExpediente")
                _idExpediente = StructuralObject.SetValidValue(value, "idExpediente")
                ReportPropertyChanged("idExpediente")
            End If
        End Set
    End Property
    Private _idExpediente As Global.System.Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As Global.System.String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ' Fecha accepts Nothing for an unknown date. Any DateTime is stored as given by this
            ' setter.
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fichero() As Global.System.Byte()
        Get
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set(ByVal value As Global.System.Byte())
            ReportPropertyChanging("Fichero")
            ' Binary content may be Nothing. No length limit is applied in this setter.
            _Fichero = StructuralObject.SetValidValue(value, True, "Fichero")
            ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFamilia() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idFamilia
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idFamilia")
            ' Every assignment of idFamilia is reported, even when the value is unchanged.
            _idFamilia = StructuralObject.SetValidValue(value, "idFamilia")
            ReportPropertyChanged("idFamilia")
        End Set
    End Property
    Private _idFamilia As Global.System.Nullable(Of Global.System.Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreFichero() As Global.System.String
        Get
            Return _NombreFichero
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NombreFichero")
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As Global.System.String
    #End Region

    #Region "Navigation Properties"
    ''' <summary>
    ''' XmlIgnore and SoapIgnore leave familias out of XML and SOAP output, while DataMember keeps
    ''' it in DataContract output.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "expedientes_familias", "familias")>
    Public Property familias() As familias
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of familias)("calnoriaModel.expedientes_familias", "familias").Value
        End Get
        Set(ByVal value As familias)
            ' Assigning Nothing clears the relationship with familias.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of familias)("calnoriaModel.expedientes_familias", "familias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property familiasReference() As EntityReference(Of familias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of familias)("calnoriaModel.expedientes_familias", "familias")
        End Get
        Set(ByVal value As EntityReference(Of familias))
            ' Non-Nothing references are handed to InitializeRelatedReference under the
            ' expedientes_familias relationship and the familias role.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of familias)("calnoriaModel.expedientes_familias", "familias", value)
            End If
        End Set
    End Property

    #End Region

End Class

''' <summary>
''' Entity type expedientesprofesores, which again carries Confidencial and links to profesores
''' through idProfesor and the expedientes_profesores relationship.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="expedientesprofesores")>
<Serializable(),
 DataContractAttribute(IsReference:=True)>
Public Class expedientesprofesores
    Inherits EntityObject

    #Region "Factory Method"
    ''' <summary>
    ''' Create a new expedientesprofesores object.
    ''' </summary>
    ''' <param name="idExpediente">Initial value of the idExpediente property.</param>
    ''' <param name="confidencial">Initial value of the Confidencial property.</param>
    Public Shared Function Createexpedientesprofesores(ByVal idExpediente As Global.System.Int32, ByVal confidencial As Global.System.Boolean) As expedientesprofesores
        ' The local variable is named expedientesprofesores1 only to differ from the class name it
        ' instantiates.
        Dim expedientesprofesores1 As New expedientesprofesores()
        expedientesprofesores1.idExpediente = idExpediente
        ' Confidencial is required here, as in expedientes and expedientesclases.
        expedientesprofesores1.Confidencial = confidencial
        Return expedientesprofesores1
    End Function
    #End Region

    #Region "Primitive Properties"
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idExpediente() As Global.System.Int32
        Get
            Return _idExpediente
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Reassigning the current key value leaves the entity untouched.
            If (_idExpediente <> value) Then
                ReportPropertyChanging("idExpediente")
                _idExpediente = StructuralObject.SetValidValue(value, "idExpediente")
                ReportPropertyChanged("idExpediente")
            End If
        End Set
    End Property
    Private _idExpediente As Global.System.Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As Global.System.String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fichero() As Global.System.Byte()
        Get
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set(ByVal value As Global.System.Byte())
            ReportPropertyChanging("Fichero")
            _Fichero = StructuralObject.SetValidValue(value, True, "Fichero")
            ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idProfesor() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _idProfesor
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            ReportPropertyChanging("idProfesor")
            ' idProfesor accepts Nothing. It is validated with the Nullable(Of Int32) overload,
            ' which takes no isNullable flag.
            _idProfesor = StructuralObject.SetValidValue(value, "idProfesor")
            ReportPropertyChanged("idProfesor")
        End Set
    End Property
    Private _idProfesor As Global.System.Nullable(Of Global.System.Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreFichero() As Global.System.String
        Get
            Return _NombreFichero
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NombreFichero")
            ' The True flag permits a missing file name.
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As Global.System.String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Confidencial() As Global.System.Boolean
        Get
            Return _Confidencial
        End Get
        Set(ByVal value As Global.System.Boolean)
            ReportPropertyChanging("Confidencial")
            ' The value is always reported, including when False is written over False.
            _Confidencial = StructuralObject.SetValidValue(value, "Confidencial")
            ReportPropertyChanged("Confidencial")
        End Set
    End Property
    Private _Confidencial As Global.System.Boolean
    #End Region

    #Region "Navigation Properties"
    ''' <summary>
    ''' Relationship expedientes_profesores with target role profesores in calnoriaModel.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "expedientes_profesores", "profesores")>
    Public Property profesores() As profesores
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.expedientes_profesores", "profesores").Value
        End Get
        Set(ByVal value As profesores)
            ' The setter replaces the related profesores, or clears it when given Nothing.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.expedientes_profesores", "profesores").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            ' Returns the EntityReference(Of profesores) itself, for explicit loading.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.expedientes_profesores", "profesores")
        End Get
        Set(ByVal value As EntityReference(Of profesores))
            If (Not value Is Nothing) Then
                ' Reached only for a non-Nothing reference, which InitializeRelatedReference
                ' attaches to this entity.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.expedientes_profesores", "profesores", value)
            End If
        End Set
    End Property

    #End Region

End Class
