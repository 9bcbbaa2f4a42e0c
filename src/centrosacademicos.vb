' Defines an Entity Framework entity, bound to the calnoriaModel type centrosacademicos, that
' holds one row of scalar values and reaches its related rows. Scalar values live in private
' fields. Each setter brackets the field write with ReportPropertyChanging and
' ReportPropertyChanged so the EntityObject base can track the change, and SetValidValue checks
' nullability on the way in. Navigation properties keep no state of their own: each asks this
' instance's RelationshipManager for the collection or reference of a named relationship and role,
' so every call returns the same tracked object. A read-only property builds display text from
' Descripcion and NumeroCentroTrinity.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5.Extensiones

''' <summary>
''' Serializable and DataContract with IsReference:=True let the entity pass through binary and data
''' contract serialization. IsReference keeps object identity, so cycles such as a center reached
''' again through its own related collections are written once instead of recursing.
''' EdmEntityTypeAttribute binds the class to the conceptual type of the same name in calnoriaModel.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="centrosacademicos")>
<DataContractAttribute(IsReference:=True)>
Public Class centrosacademicos
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the scalar properties. They are written only through the property
    ''' setters, so every change is reported to the change tracker. The Nullable and String fields
    ''' may hold Nothing, matching IsNullable:=True on their properties.
    ''' </summary>
    Private _idCentroAcademico As Integer
    Private _Descripcion As String
    Private _idCentroAcademicoCentral As Nullable(Of Integer)
    Private _TrinityCenterNumber As String
    Private _FechaBaja As Nullable(Of DateTime)
    Private _NumeroCentroTrinity As String

    ''' <summary>
    ''' A parameterless constructor is needed for materialization and deserialization. It leaves
    ''' every field at its default, so idCentroAcademico is 0 until it is set.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Factory that fills only the key, the one scalar declared non-nullable; all other scalars
    ''' stay Nothing and all relationships stay empty. For example, Createcentrosacademicos(5)
    ''' yields an entity whose idCentroAcademico is 5 and whose Descripcion is Nothing.
    ''' </summary>
    Public Shared Function Createcentrosacademicos(ByVal idCentroAcademico As Integer) As centrosacademicos
        Dim centro As centrosacademicos = New centrosacademicos()
        centro.idCentroAcademico = idCentroAcademico
        Return centro
    End Function

    ''' <summary>
    ''' Entity key of the row (EntityKeyProperty:=True); it can never be Nothing because it is a
    ''' plain Integer declared IsNullable:=False.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCentroAcademico() As Integer
        Get
            Return _idCentroAcademico
        End Get
        Set(ByVal value As Integer)
            ' Only a different value goes through the notify-and-assign sequence. Assigning the
            ' key the entity already has does nothing at all, so it raises no change events.
            If Not _idCentroAcademico = value Then
                ' ReportPropertyChanging must come before the write and ReportPropertyChanged
                ' after it; the base class expects the calls in this order for the same member, so
                ' dropping or reordering one breaks change tracking.
                ReportPropertyChanging("idCentroAcademico")
                _idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
                ReportPropertyChanged("idCentroAcademico")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Optional text: IsNullable:=True in the attribute and the True passed to SetValidValue both
    ''' permit Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ' Unlike the key, the non-key setters report a change on every assignment, even when
            ' the new value equals the old one.
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    ''' <summary>
    ''' Optional integer; Nothing is accepted and stored as is, and nothing else in this class reads
    ''' it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroAcademicoCentral() As Nullable(Of Integer)
        Get
            Return _idCentroAcademicoCentral
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCentroAcademicoCentral")
            _idCentroAcademicoCentral = StructuralObject.SetValidValue(value, "idCentroAcademicoCentral")
            ReportPropertyChanged("idCentroAcademicoCentral")
        End Set
    End Property

    ''' <summary>
    ''' TrinityCenterNumber and NumeroCentroTrinity are separate mapped values. Only
    ''' NumeroCentroTrinity feeds NombreYNumeroTrinity, so changing TrinityCenterNumber does not
    ''' alter the display text.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TrinityCenterNumber() As String
        Get
            Return _TrinityCenterNumber
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("TrinityCenterNumber")
            _TrinityCenterNumber = StructuralObject.SetValidValue(value, True, "TrinityCenterNumber")
            ReportPropertyChanged("TrinityCenterNumber")
        End Set
    End Property

    ''' <summary>
    ''' Optional date; Nothing is stored as is and no range is checked here.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroCentroTrinity() As String
        Get
            Return _NumeroCentroTrinity
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroCentroTrinity")
            _NumeroCentroTrinity = StructuralObject.SetValidValue(value, True, "NumeroCentroTrinity")
            ReportPropertyChanged("NumeroCentroTrinity")
        End Set
    End Property

    ''' <summary>
    ''' Navigation collection: the getter asks the RelationshipManager for the collection bound to
    ''' the relationship name and target role, so repeated calls return the same tracked collection
    ''' rather than a new list. XmlIgnore and SoapIgnore keep it out of XML and SOAP output, while
    ''' DataMember keeps it in data contract output.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_centroacademico", "alumnos")>
    Public Property alumnos() As EntityCollection(Of alumnos)
        Get
            ' The first string is the relationship name prefixed with the model namespace and the
            ' second is the target role. Both must match the model, or the lookup fails at run
            ' time; the same pair appears in the setter and must be kept in step.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnos)("calnoriaModel.alumnos_centroacademico", "alumnos")
        End Get
        Set(ByVal value As EntityCollection(Of alumnos))
            ' Only a non-null collection is handed to InitializeRelatedCollection, which binds it
            ' to this entity so a serializer can hand back a rebuilt collection. Assigning Nothing
            ' is silently ignored and leaves the current collection in place.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnos)("calnoriaModel.alumnos_centroacademico", "alumnos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_centroacademico", "alumnoslistaespera")>
    Public Property alumnoslistaespera() As EntityCollection(Of alumnoslistaespera)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_centroacademico", "alumnoslistaespera")
        End Get
        Set(ByVal value As EntityCollection(Of alumnoslistaespera))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnoslistaespera)("calnoriaModel.alumnoslistaespera_centroacademico", "alumnoslistaespera", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "aulas_centroacademico", "aulas")>
    Public Property aulas() As EntityCollection(Of aulas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of aulas)("calnoriaModel.aulas_centroacademico", "aulas")
        End Get
        Set(ByVal value As EntityCollection(Of aulas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of aulas)("calnoriaModel.aulas_centroacademico", "aulas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "cajas_centrosacademicos", "cajas")>
    Public Property cajas() As EntityCollection(Of cajas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of cajas)("calnoriaModel.cajas_centrosacademicos", "cajas")
        End Get
        Set(ByVal value As EntityCollection(Of cajas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of cajas)("calnoriaModel.cajas_centrosacademicos", "cajas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This collection and centrosacademicos2 are the two ends of the same self-relationship
    ''' centrosacademicos_centrosacademicos. This side uses role centrosacademicos1 and
    ''' centrosacademicos2 uses role centrosacademicos, so a row can point to one other row and be
    ''' pointed to by many.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "centrosacademicos_centrosacademicos", "centrosacademicos1")>
    Public Property centrosacademicos1() As EntityCollection(Of centrosacademicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of centrosacademicos)("calnoriaModel.centrosacademicos_centrosacademicos", "centrosacademicos1")
        End Get
        Set(ByVal value As EntityCollection(Of centrosacademicos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of centrosacademicos)("calnoriaModel.centrosacademicos_centrosacademicos", "centrosacademicos1", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "centrosacademicos_centrosacademicos", "centrosacademicos")>
    Public Property centrosacademicos2() As centrosacademicos
        Get
            ' The getter returns the Value of the EntityReference, which is Nothing when no
            ' related row is loaded or set.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.centrosacademicos_centrosacademicos", "centrosacademicos").Value
        End Get
        Set(ByVal value As centrosacademicos)
            ' Assigning Value changes the relationship through the manager, so the other row's
            ' centrosacademicos1 collection follows the change. Assigning Nothing removes the
            ' link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.centrosacademicos_centrosacademicos", "centrosacademicos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for example to call Load or inspect it.
    ''' BrowsableAttribute(False) hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property centrosacademicos2Reference() As EntityReference(Of centrosacademicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.centrosacademicos_centrosacademicos", "centrosacademicos")
        End Get
        Set(ByVal value As EntityReference(Of centrosacademicos))
            ' As with the collections, Nothing is ignored and a non-null reference is bound
            ' through InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.centrosacademicos_centrosacademicos", "centrosacademicos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This collection is the other end of the centrosacademicosautorizados1 relationship. Its
    ''' single-reference side is the centrosacademicos property of centrosacademicosautorizados.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "centrosacademicosautorizados1", "centrosacademicosautorizados")>
    Public Property centrosacademicosautorizados() As EntityCollection(Of centrosacademicosautorizados)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of centrosacademicosautorizados)("calnoriaModel.centrosacademicosautorizados1", "centrosacademicosautorizados")
        End Get
        Set(ByVal value As EntityCollection(Of centrosacademicosautorizados))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of centrosacademicosautorizados)("calnoriaModel.centrosacademicosautorizados1", "centrosacademicosautorizados", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clases_centroacademico", "clases")>
    Public Property clases() As EntityCollection(Of clases)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clases)("calnoriaModel.clases_centroacademico", "clases")
        End Get
        Set(ByVal value As EntityCollection(Of clases))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clases)("calnoriaModel.clases_centroacademico", "clases", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "ClasesRefuerzos_centroacademico", "clasesrefuerzo")>
    Public Property clasesrefuerzo() As EntityCollection(Of clasesrefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clasesrefuerzo)("calnoriaModel.ClasesRefuerzos_centroacademico", "clasesrefuerzo")
        End Get
        Set(ByVal value As EntityCollection(Of clasesrefuerzo))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clasesrefuerzo)("calnoriaModel.ClasesRefuerzos_centroacademico", "clasesrefuerzo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clientes_centroacademico", "clientes")>
    Public Property clientes() As EntityCollection(Of clientes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clientes)("calnoriaModel.clientes_centroacademico", "clientes")
        End Get
        Set(ByVal value As EntityCollection(Of clientes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clientes)("calnoriaModel.clientes_centroacademico", "clientes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "convocatoriastrinity_centrosacademicos", "convocatoriastrinity")>
    Public Property convocatoriastrinity() As EntityCollection(Of convocatoriastrinity)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of convocatoriastrinity)("calnoriaModel.convocatoriastrinity_centrosacademicos", "convocatoriastrinity")
        End Get
        Set(ByVal value As EntityCollection(Of convocatoriastrinity))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of convocatoriastrinity)("calnoriaModel.convocatoriastrinity_centrosacademicos", "convocatoriastrinity", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "facturas_centrosacademicos", "facturas")>
    Public Property facturas() As EntityCollection(Of facturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturas)("calnoriaModel.facturas_centrosacademicos", "facturas")
        End Get
        Set(ByVal value As EntityCollection(Of facturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturas)("calnoriaModel.facturas_centrosacademicos", "facturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "fk_centrosescolares_centrosacademico", "centrosescolares")>
    Public Property centrosescolares() As EntityCollection(Of centrosescolares)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of centrosescolares)("calnoriaModel.fk_centrosescolares_centrosacademico", "centrosescolares")
        End Get
        Set(ByVal value As EntityCollection(Of centrosescolares))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of centrosescolares)("calnoriaModel.fk_centrosescolares_centrosacademico", "centrosescolares", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "fk_movimientoscaja_centrosacademicos", "movimientoscaja")>
    Public Property movimientoscaja() As EntityCollection(Of movimientoscaja)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientoscaja)("calnoriaModel.fk_movimientoscaja_centrosacademicos", "movimientoscaja")
        End Get
        Set(ByVal value As EntityCollection(Of movimientoscaja))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientoscaja)("calnoriaModel.fk_movimientoscaja_centrosacademicos", "movimientoscaja", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "movimientosproductos_centrosacademicos", "movimientosproductos")>
    Public Property movimientosproductos() As EntityCollection(Of movimientosproductos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientosproductos)("calnoriaModel.movimientosproductos_centrosacademicos", "movimientosproductos")
        End Get
        Set(ByVal value As EntityCollection(Of movimientosproductos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientosproductos)("calnoriaModel.movimientosproductos_centrosacademicos", "movimientosproductos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "PreparacionesExamenes_centroacademico", "preparacionesexamenes")>
    Public Property preparacionesexamenes() As EntityCollection(Of preparacionesexamenes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of preparacionesexamenes)("calnoriaModel.PreparacionesExamenes_centroacademico", "preparacionesexamenes")
        End Get
        Set(ByVal value As EntityCollection(Of preparacionesexamenes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of preparacionesexamenes)("calnoriaModel.PreparacionesExamenes_centroacademico", "preparacionesexamenes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "stocks_centrosacademicos", "stocks")>
    Public Property stocks() As EntityCollection(Of stocks)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of stocks)("calnoriaModel.stocks_centrosacademicos", "stocks")
        End Get
        Set(ByVal value As EntityCollection(Of stocks))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of stocks)("calnoriaModel.stocks_centrosacademicos", "stocks", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Display text computed on each read. It carries no Edm attribute, so it is not part of the
    ''' mapped model and cannot be used in queries against it.
    ''' </summary>
    Public ReadOnly Property NombreYNumeroTrinity As String
        Get
            ' NumeroCentroTrinity is passed through the NothingAVacio extension and the result is
            ' compared with an empty string. Only a non-empty result adds the number to the text.
            If Not NumeroCentroTrinity.NothingAVacio = "" Then
                ' Example: Descripcion "Norte" with number "12" gives "Norte Centro Trinity Nº:
                ' 12". If Descripcion is Nothing, VB concatenation treats it as empty and Trim
                ' drops the leading space, giving "Centro Trinity Nº: 12".
                Return (Descripcion & " Centro Trinity Nº: " & NumeroCentroTrinity.NothingAVacio).Trim
            Else
                ' Without a number, Descripcion is returned untouched, without Trim, and may be
                ' Nothing.
                Return Descripcion
            End If
        End Get
    End Property
End Class
