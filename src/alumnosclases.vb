' Defines one Entity Framework ObjectContext entity: a single row linking a student to a class
' under one matricula. Scalar columns live in private fields behind setters that report every
' change to EF change tracking. Navigation properties reach related rows through the
' RelationshipManager. A matching Reference or collection wrapper lets serializers restore each
' relationship. New rows are built through the shared factory, which fills every non-nullable
' column through those same setters. The computed properties at the end only see what the
' navigations can reach: UltimoNivelTrinity caches its text per instance, while ClaseCursoAnterior
' and the absence counters recompute on every read.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
''' <summary>
''' Entity Framework object mapped to the alumnosclases entity type of calnoriaModel; one row
''' per student per class, tied to one matricula. DataContract IsReference keeps shared objects
''' and cycles reachable through the navigation properties from being serialized twice.
''' XmlIgnore and SoapIgnore on the navigation properties keep XML and SOAP output to the scalar
''' columns.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="alumnosclases")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class alumnosclases
    Inherits EntityObject
#Region "Factory Method"

    ''' <summary>
    ''' Create a new alumnosclases object.
    ''' </summary>
    ''' <param name="idalumnoclase">Initial value of the idalumnoclase property.</param>
    ''' <param name="idAlumno">Initial value of the idAlumno property.</param>
    ''' <param name="idClase">Initial value of the idClase property.</param>
    ''' <param name="idMatricula">Initial value of the idMatricula property.</param>
    ''' <param name="revisado">Initial value of the Revisado property.</param>
    ''' <param name="comoRefuerzo">Initial value of the ComoRefuerzo property.</param>
    ''' <param name="online">Initial value of the Online property.</param>
    Public Shared Function Createalumnosclases(ByVal idalumnoclase As Integer, ByVal idAlumno As Integer, ByVal idClase As Integer, ByVal idMatricula As Integer, ByVal revisado As Boolean, ByVal comoRefuerzo As Boolean, ByVal online As Boolean) As alumnosclases
        ' Builds the object through the public setters rather than the fields, so each assignment
        ' goes through the same change reporting as any later edit. Nullable columns are not
        ' parameters and keep their default of Nothing: the two dates, the ten transport ids and
        ' idCausa.
        Dim alumnosclases As New alumnosclases()
        ' A fresh object already holds 0 in the key field, and the key setter skips equal values.
        ' Passing 0 here therefore raises no change notifications for the key, while any other
        ' value raises both.
        alumnosclases.idalumnoclase = idalumnoclase
        alumnosclases.idAlumno = idAlumno
        alumnosclases.idClase = idClase
        alumnosclases.idMatricula = idMatricula
        alumnosclases.Revisado = revisado
        alumnosclases.ComoRefuerzo = comoRefuerzo
        alumnosclases.Online = online
        ' The object is returned without being added to any context; attaching or adding it is
        ' left to the caller.
        Return alumnosclases
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' There are no comments for Property idalumnoclase in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idalumnoclase() As Integer
        Get
            Return Me._idalumnoclase
        End Get
        Set(ByVal value As Integer)
            ' This is the only setter that compares before writing. Assigning the value already
            ' held raises neither PropertyChanging nor PropertyChanged, so a no-op write to the
            ' entity key never reaches the change tracker.
            If Me._idalumnoclase <> value Then
                ' ReportPropertyChanging must run before the field changes so the tracker can
                ' capture the old value, and ReportPropertyChanged must follow the write. Dropping
                ' or swapping either call breaks EF's view of this property.
                ReportPropertyChanging("idalumnoclase")
                ' StructuralObject.SetValidValue is EF's scalar validation helper; for a
                ' non-nullable Integer it hands back the value to store.
                Me._idalumnoclase = StructuralObject.SetValidValue(value, "idalumnoclase")
                ReportPropertyChanged("idalumnoclase")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key; it stays 0 until assigned, which is also the value the
    ''' factory's equality check starts from.
    ''' </summary>
    Private _idalumnoclase As Integer

    ''' <summary>
    ''' There are no comments for Property idAlumno in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idAlumno() As Integer
        Get
            Return Me._idAlumno
        End Get
        Set(ByVal value As Integer)
            ' Unlike the key setter, this setter and the other scalar setters report a change even
            ' when the new value equals the old one.
            ReportPropertyChanging("idAlumno")
            Me._idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            ReportPropertyChanged("idAlumno")
        End Set
    End Property
    ''' <summary>
    ''' Non-nullable column, so it always holds a number; it is 0 until assigned, and the factory
    ''' always assigns it.
    ''' </summary>
    Private _idAlumno As Integer

    ''' <summary>
    ''' There are no comments for Property idClase in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idClase() As Integer
        Get
            Return Me._idClase
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idClase")
            Me._idClase = StructuralObject.SetValidValue(value, "idClase")
            ReportPropertyChanged("idClase")
        End Set
    End Property
    Private _idClase As Integer

    ''' <summary>
    ''' There are no comments for Property FechaInscripcion in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaInscripcion() As Nullable(Of Date)
        Get
            Return Me._FechaInscripcion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Nullable date: assigning Nothing stores no date and still goes through the same
            ' changing/changed pair as a real value.
            ReportPropertyChanging("FechaInscripcion")
            Me._FechaInscripcion = StructuralObject.SetValidValue(value, "FechaInscripcion")
            ReportPropertyChanged("FechaInscripcion")
        End Set
    End Property
    ''' <summary>
    ''' Left at Nothing by the factory; set only by callers.
    ''' </summary>
    Private _FechaInscripcion As Nullable(Of Date)

    ''' <summary>
    ''' There are no comments for Property FechaBaja in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' ClaseCursoAnterior treats a row of this type with no FechaBaja as still active when
            ' it picks the previous year's class. Setting a date here therefore changes which
            ' class that property returns for a later year.
            ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    ''' <summary>
    ''' Nothing means no value stored for this row.
    ''' </summary>
    Private _FechaBaja As Nullable(Of Date)

    ''' <summary>
    ''' There are no comments for Property idTransporteRecogidaLunes in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTransporteRecogidaLunes() As Nullable(Of Integer)
        Get
            ' First of ten nullable transport ids, two per weekday. Nothing in any of them means
            ' no id is stored for that slot, and none of them is required by the factory.
            Return Me._idTransporteRecogidaLunes
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTransporteRecogidaLunes")
            ' Each of the ten transport setters follows the same unconditional
            ' changing/write/changed sequence as the other scalar columns.
            Me._idTransporteRecogidaLunes = StructuralObject.SetValidValue(value, "idTransporteRecogidaLunes")
            ReportPropertyChanged("idTransporteRecogidaLunes")
        End Set
    End Property
    Private _idTransporteRecogidaLunes As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idTransporteEntregaLunes in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTransporteEntregaLunes() As Nullable(Of Integer)
        Get
            Return Me._idTransporteEntregaLunes
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTransporteEntregaLunes")
            Me._idTransporteEntregaLunes = StructuralObject.SetValidValue(value, "idTransporteEntregaLunes")
            ReportPropertyChanged("idTransporteEntregaLunes")
        End Set
    End Property
    Private _idTransporteEntregaLunes As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idTransporteRecogidaMartes in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTransporteRecogidaMartes() As Nullable(Of Integer)
        Get
            Return Me._idTransporteRecogidaMartes
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTransporteRecogidaMartes")
            Me._idTransporteRecogidaMartes = StructuralObject.SetValidValue(value, "idTransporteRecogidaMartes")
            ReportPropertyChanged("idTransporteRecogidaMartes")
        End Set
    End Property
    Private _idTransporteRecogidaMartes As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idTransporteEntregaMartes in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTransporteEntregaMartes() As Nullable(Of Integer)
        Get
            Return Me._idTransporteEntregaMartes
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTransporteEntregaMartes")
            Me._idTransporteEntregaMartes = StructuralObject.SetValidValue(value, "idTransporteEntregaMartes")
            ReportPropertyChanged("idTransporteEntregaMartes")
        End Set
    End Property
    Private _idTransporteEntregaMartes As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idTransporteRecogidaMiercoles in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTransporteRecogidaMiercoles() As Nullable(Of Integer)
        Get
            Return Me._idTransporteRecogidaMiercoles
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTransporteRecogidaMiercoles")
            Me._idTransporteRecogidaMiercoles = StructuralObject.SetValidValue(value, "idTransporteRecogidaMiercoles")
            ReportPropertyChanged("idTransporteRecogidaMiercoles")
        End Set
    End Property
    Private _idTransporteRecogidaMiercoles As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idTransporteEntregaMiercoles in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTransporteEntregaMiercoles() As Nullable(Of Integer)
        Get
            Return Me._idTransporteEntregaMiercoles
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTransporteEntregaMiercoles")
            Me._idTransporteEntregaMiercoles = StructuralObject.SetValidValue(value, "idTransporteEntregaMiercoles")
            ReportPropertyChanged("idTransporteEntregaMiercoles")
        End Set
    End Property
    Private _idTransporteEntregaMiercoles As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idTransporteRecogidaJueves in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTransporteRecogidaJueves() As Nullable(Of Integer)
        Get
            Return Me._idTransporteRecogidaJueves
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTransporteRecogidaJueves")
            Me._idTransporteRecogidaJueves = StructuralObject.SetValidValue(value, "idTransporteRecogidaJueves")
            ReportPropertyChanged("idTransporteRecogidaJueves")
        End Set
    End Property
    Private _idTransporteRecogidaJueves As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idTransporteEntregaJueves in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTransporteEntregaJueves() As Nullable(Of Integer)
        Get
            Return Me._idTransporteEntregaJueves
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTransporteEntregaJueves")
            Me._idTransporteEntregaJueves = StructuralObject.SetValidValue(value, "idTransporteEntregaJueves")
            ReportPropertyChanged("idTransporteEntregaJueves")
        End Set
    End Property
    Private _idTransporteEntregaJueves As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idTransporteRecogidaViernes in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTransporteRecogidaViernes() As Nullable(Of Integer)
        Get
            Return Me._idTransporteRecogidaViernes
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTransporteRecogidaViernes")
            Me._idTransporteRecogidaViernes = StructuralObject.SetValidValue(value, "idTransporteRecogidaViernes")
            ReportPropertyChanged("idTransporteRecogidaViernes")
        End Set
    End Property
    Private _idTransporteRecogidaViernes As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idTransporteEntregaViernes in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idTransporteEntregaViernes() As Nullable(Of Integer)
        Get
            Return Me._idTransporteEntregaViernes
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTransporteEntregaViernes")
            Me._idTransporteEntregaViernes = StructuralObject.SetValidValue(value, "idTransporteEntregaViernes")
            ReportPropertyChanged("idTransporteEntregaViernes")
        End Set
    End Property
    ''' <summary>
    ''' Last of the ten transport-id fields; like the others it defaults to Nothing.
    ''' </summary>
    Private _idTransporteEntregaViernes As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idCausa in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property idCausa() As Nullable(Of Integer)
        Get
            Return Me._idCausa
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCausa")
            Me._idCausa = StructuralObject.SetValidValue(value, "idCausa")
            ReportPropertyChanged("idCausa")
        End Set
    End Property
    ''' <summary>
    ''' Nullable id; the factory leaves it Nothing.
    ''' </summary>
    Private _idCausa As Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property idMatricula in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idMatricula() As Integer
        Get
            ' Non-nullable, so every row carries a matricula id. ClaseCursoAnterior reaches the
            ' previous academic year through the matriculas navigation of this row.
            Return Me._idMatricula
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idMatricula")
            Me._idMatricula = StructuralObject.SetValidValue(value, "idMatricula")
            ReportPropertyChanged("idMatricula")
        End Set
    End Property
    Private _idMatricula As Integer

    ''' <summary>
    ''' There are no comments for Property Revisado in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Revisado() As Boolean
        Get
            Return Me._Revisado
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("Revisado")
            Me._Revisado = StructuralObject.SetValidValue(value, "Revisado")
            ReportPropertyChanged("Revisado")
        End Set
    End Property
    ''' <summary>
    ''' The three Boolean columns default to False in the field, but the factory still requires an
    ''' explicit value for each.
    ''' </summary>
    Private _Revisado As Boolean

    ''' <summary>
    ''' There are no comments for Property ComoRefuerzo in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property ComoRefuerzo() As Boolean
        Get
            ' ClaseCursoAnterior excludes rows with this flag set when choosing the previous
            ' year's class; a matricula whose rows all have it set yields Nothing there.
            Return Me._ComoRefuerzo
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("ComoRefuerzo")
            Me._ComoRefuerzo = StructuralObject.SetValidValue(value, "ComoRefuerzo")
            ReportPropertyChanged("ComoRefuerzo")
        End Set
    End Property
    Private _ComoRefuerzo As Boolean

    ''' <summary>
    ''' There are no comments for Property Online in the schema.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Online() As Boolean
        Get
            Return Me._Online
        End Get
        Set(ByVal value As Boolean)
            ReportPropertyChanging("Online")
            Me._Online = StructuralObject.SetValidValue(value, "Online")
            ReportPropertyChanged("Online")
        End Set
    End Property
    Private _Online As Boolean

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' There are no comments for alumnos in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_alumnos", "alumnos")> _
    Public Property alumnos() As alumnos
        Get
            ' Fetches the EntityReference for the alumnosclases_alumnos relationship through the
            ' RelationshipManager and returns its Value: the single related alumnos entity, or
            ' Nothing when the reference holds none.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosclases_alumnos", "alumnos").Value
        End Get
        Set(ByVal value As alumnos)
            ' Writing Value changes the relationship itself rather than a stored field, so EF
            ' keeps both ends in step for a tracked entity; assigning Nothing clears the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosclases_alumnos", "alumnos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for alumnos in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            ' Returns the EntityReference object itself, which exposes Load, IsLoaded and
            ' EntityKey for the related row without touching Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.alumnosclases_alumnos", "alumnos")
        End Get
        Set(ByVal value As EntityReference(Of alumnos))
            ' Nothing is ignored, so a serializer that leaves this member empty does not reset an
            ' existing relationship.
            If value IsNot Nothing Then
                ' InitializeRelatedReference attaches an already built reference object, which is
                ' the path a deserialized entity uses to restore its relationship.
                ' Browsable(False) keeps this wrapper out of designers.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.alumnosclases_alumnos", "alumnos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for clases in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_clases", "clases")> _
    Public Property clases() As clases
        Get
            ' Same reference pattern for alumnosclases_clases. UltimoNivelTrinity reads this
            ' navigation and its cursos to find the reference start date.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.alumnosclases_clases", "clases").Value
        End Get
        Set(ByVal value As clases)
            ' Assigning a different clases moves this row to that class's relationship; the
            ' idClase scalar is a separate property with its own setter.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.alumnosclases_clases", "clases").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for clases in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            ' Exposes the reference wrapper for the clases relationship, for explicit loading or
            ' key inspection.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.alumnosclases_clases", "clases")
        End Get
        Set(ByVal value As EntityReference(Of clases))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.alumnosclases_clases", "clases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_E_jueves", "transportes")> _
    Public Property transportes() As transportes
        Get
            ' Ten transportes navigations share one entity type, but each names a distinct
            ' relationship; this one is alumnosclases_E_jueves. The numeric suffixes match the
            ' alphabetical order of the relationship names, not weekday order: E_jueves is
            ' unnumbered, then E_lunes, E_martes, E_miercoles and E_viernes are 1 to 4, and the R_
            ' relationships are 5 to 9.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_jueves", "transportes").Value
        End Get
        Set(ByVal value As transportes)
            ' The relationship name string, not the property name, selects which end is written.
            ' Writing through the wrong numbered property therefore changes a different weekday
            ' slot.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_jueves", "transportes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property transportesReference() As EntityReference(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_jueves", "transportes")
        End Get
        Set(ByVal value As EntityReference(Of transportes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_jueves", "transportes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes1 in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_E_lunes", "transportes")> _
    Public Property transportes1() As transportes
        Get
            ' transportes1 is the alumnosclases_E_lunes relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_lunes", "transportes").Value
        End Get
        Set(ByVal value As transportes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_lunes", "transportes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes1 in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property transportes1Reference() As EntityReference(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_lunes", "transportes")
        End Get
        Set(ByVal value As EntityReference(Of transportes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_lunes", "transportes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes2 in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_E_martes", "transportes")> _
    Public Property transportes2() As transportes
        Get
            ' transportes2 is the alumnosclases_E_martes relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_martes", "transportes").Value
        End Get
        Set(ByVal value As transportes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_martes", "transportes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes2 in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property transportes2Reference() As EntityReference(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_martes", "transportes")
        End Get
        Set(ByVal value As EntityReference(Of transportes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_martes", "transportes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes3 in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_E_miercoles", "transportes")> _
    Public Property transportes3() As transportes
        Get
            ' transportes3 is the alumnosclases_E_miercoles relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_miercoles", "transportes").Value
        End Get
        Set(ByVal value As transportes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_miercoles", "transportes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes3 in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property transportes3Reference() As EntityReference(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_miercoles", "transportes")
        End Get
        Set(ByVal value As EntityReference(Of transportes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_miercoles", "transportes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes4 in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_E_viernes", "transportes")> _
    Public Property transportes4() As transportes
        Get
            ' transportes4 is the alumnosclases_E_viernes relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_viernes", "transportes").Value
        End Get
        Set(ByVal value As transportes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_viernes", "transportes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes4 in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property transportes4Reference() As EntityReference(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_viernes", "transportes")
        End Get
        Set(ByVal value As EntityReference(Of transportes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of transportes)("calnoriaModel.alumnosclases_E_viernes", "transportes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for matriculas in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_matriculas", "matriculas")> _
    Public Property matriculas() As matriculas
        Get
            ' The matricula this row belongs to. ClaseCursoAnterior starts from its cursos to
            ' obtain the previous academic year label.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.alumnosclases_matriculas", "matriculas").Value
        End Get
        Set(ByVal value As matriculas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.alumnosclases_matriculas", "matriculas").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for matriculas in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property matriculasReference() As EntityReference(Of matriculas)
        Get
            ' Reference wrapper for the matricula; its setter ignores Nothing, like the other
            ' wrappers.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.alumnosclases_matriculas", "matriculas")
        End Get
        Set(ByVal value As EntityReference(Of matriculas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of matriculas)("calnoriaModel.alumnosclases_matriculas", "matriculas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes5 in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_R_jueves", "transportes")> _
    Public Property transportes5() As transportes
        Get
            ' transportes5 is the alumnosclases_R_jueves relationship, the first of the R_ group.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_jueves", "transportes").Value
        End Get
        Set(ByVal value As transportes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_jueves", "transportes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes5 in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property transportes5Reference() As EntityReference(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_jueves", "transportes")
        End Get
        Set(ByVal value As EntityReference(Of transportes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_jueves", "transportes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes6 in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_R_lunes", "transportes")> _
    Public Property transportes6() As transportes
        Get
            ' transportes6 is the alumnosclases_R_lunes relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_lunes", "transportes").Value
        End Get
        Set(ByVal value As transportes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_lunes", "transportes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes6 in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property transportes6Reference() As EntityReference(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_lunes", "transportes")
        End Get
        Set(ByVal value As EntityReference(Of transportes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_lunes", "transportes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes7 in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_R_martes", "transportes")> _
    Public Property transportes7() As transportes
        Get
            ' transportes7 is the alumnosclases_R_martes relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_martes", "transportes").Value
        End Get
        Set(ByVal value As transportes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_martes", "transportes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes7 in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property transportes7Reference() As EntityReference(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_martes", "transportes")
        End Get
        Set(ByVal value As EntityReference(Of transportes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_martes", "transportes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes8 in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_R_miercoles", "transportes")> _
    Public Property transportes8() As transportes
        Get
            ' transportes8 is the alumnosclases_R_miercoles relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_miercoles", "transportes").Value
        End Get
        Set(ByVal value As transportes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_miercoles", "transportes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes8 in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property transportes8Reference() As EntityReference(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_miercoles", "transportes")
        End Get
        Set(ByVal value As EntityReference(Of transportes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_miercoles", "transportes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes9 in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_R_viernes", "transportes")> _
    Public Property transportes9() As transportes
        Get
            ' transportes9 is the alumnosclases_R_viernes relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_viernes", "transportes").Value
        End Get
        Set(ByVal value As transportes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_viernes", "transportes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for transportes9 in the schema.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property transportes9Reference() As EntityReference(Of transportes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_viernes", "transportes")
        End Get
        Set(ByVal value As EntityReference(Of transportes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of transportes)("calnoriaModel.alumnosclases_R_viernes", "transportes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for calificaciones in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificaciones_alumnosclases", "calificaciones")> _
    Public Property calificaciones() As EntityCollection(Of calificaciones)
        Get
            ' Collection side: GetRelatedCollection returns the EntityCollection of calificaciones
            ' rows tied to this row through calificaciones_alumnosclases. Adding to or removing
            ' from it changes the relationship, not a local list.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificaciones)("calnoriaModel.calificaciones_alumnosclases", "calificaciones")
        End Get
        Set(ByVal value As EntityCollection(Of calificaciones))
            ' Nothing is ignored; a non-null collection is attached with
            ' InitializeRelatedCollection, the route used when a deserialized entity restores its
            ' collection.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificaciones)("calnoriaModel.calificaciones_alumnosclases", "calificaciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for calificacionesporalumnoyconcepto in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesporalumnoyconcepto_alumnosclases", "calificacionesporalumnoyconcepto")> _
    Public Property calificacionesporalumnoyconcepto() As EntityCollection(Of calificacionesporalumnoyconcepto)
        Get
            ' Many-side collection for calificacionesporalumnoyconcepto, following the same get
            ' and initialize pattern.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificacionesporalumnoyconcepto)("calnoriaModel.calificacionesporalumnoyconcepto_alumnosclases", "calificacionesporalumnoyconcepto")
        End Get
        Set(ByVal value As EntityCollection(Of calificacionesporalumnoyconcepto))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificacionesporalumnoyconcepto)("calnoriaModel.calificacionesporalumnoyconcepto_alumnosclases", "calificacionesporalumnoyconcepto", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for faltasasistencias in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "faltasasistencia_alumnosclases", "faltasasistencias")> _
    Public Property faltasasistencias() As EntityCollection(Of faltasasistencias)
        Get
            ' This collection feeds TotalFaltasAsistencia and the twelve monthly counters at the
            ' end of the class.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of faltasasistencias)("calnoriaModel.faltasasistencia_alumnosclases", "faltasasistencias")
        End Get
        Set(ByVal value As EntityCollection(Of faltasasistencias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of faltasasistencias)("calnoriaModel.faltasasistencia_alumnosclases", "faltasasistencias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for observacionesevaluacionespersonalizadas in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "observacionesevaluacionespersonalizadas_alumnosclases", "observacionesevaluacionespersonalizadas")> _
    Public Property observacionesevaluacionespersonalizadas() As EntityCollection(Of observacionesevaluacionespersonalizadas)
        Get
            ' Many-side collection for observacionesevaluacionespersonalizadas, same pattern.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of observacionesevaluacionespersonalizadas)("calnoriaModel.observacionesevaluacionespersonalizadas_alumnosclases", "observacionesevaluacionespersonalizadas")
        End Get
        Set(ByVal value As EntityCollection(Of observacionesevaluacionespersonalizadas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of observacionesevaluacionespersonalizadas)("calnoriaModel.observacionesevaluacionespersonalizadas_alumnosclases", "observacionesevaluacionespersonalizadas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for precalificaciones in the schema.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "precalificaciones_alumnosclases", "precalificaciones")> _
    Public Property precalificaciones() As EntityCollection(Of precalificaciones)
        Get
            ' Many-side collection for precalificaciones, same pattern.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of precalificaciones)("calnoriaModel.precalificaciones_alumnosclases", "precalificaciones")
        End Get
        Set(ByVal value As EntityCollection(Of precalificaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of precalificaciones)("calnoriaModel.precalificaciones_alumnosclases", "precalificaciones", value)
            End If
        End Set
    End Property

#End Region

#Region "Extensiones"


    ''' <summary>
    ''' Has no As clause, so its declared type is Object; callers receive the cached String or
    ''' Nothing and must convert it themselves.
    ''' </summary>
    Public ReadOnly Property UltimoNivelTrinity
        Get
            ' The cache test is Is Nothing, so a built string, or the empty string stored after a
            ' failure, is returned on later reads without recomputing. A case that assigns nothing
            ' leaves Nothing and is recomputed on every read: no earlier Trinity matricula, or one
            ' with neither grade. The cache is never cleared, so later changes to related rows are
            ' not reflected.
            If _UltimoNivelTrinity Is Nothing Then
                Try
                    ' Both navigations are read up front; if either one, or the class's cursos, is
                    ' Nothing, the next lines throw and the Catch stores an empty string.
                    Dim lvoClase As clases = Me.clases
                    Dim lvoAlumno As alumnos = Me.alumnos
                    ' The reference date is the start of this row's class course. Only matriculas
                    ' whose course started strictly before it can supply a Trinity level.
                    Dim lvdtmFechaInicioCurso As Nullable(Of Date) = lvoClase.cursos.FechaInicio
                    ' Candidates must also have idConvocatoriaTrinity set. And evaluates both
                    ' operands, so x.cursos is dereferenced for every matricula of the student. A
                    ' matricula without cursos throws, and the whole property becomes an empty
                    ' string.
                    If lvoAlumno.matriculas.Any(Function(x) (x.cursos.FechaInicio < lvdtmFechaInicioCurso And x.idConvocatoriaTrinity.HasValue)) Then
                        ' Takes the candidate with the latest FechaInicio. Example: candidate
                        ' courses start at A < B and this class's course starts at C > B, so the B
                        ' matricula is used. A matricula starting at C itself is excluded by the
                        ' strict comparison. On equal start dates the ordering keeps collection
                        ' order, so the earlier one wins.
                        With lvoAlumno.matriculas.Where(Function(x) (x.cursos.FechaInicio < lvdtmFechaInicioCurso And x.idConvocatoriaTrinity.HasValue)).OrderByDescending(Function(x) x.cursos.FechaInicio).First
                            ' With neither grade present the block assigns nothing, so the cache
                            ' stays Nothing and the search repeats on the next read.
                            If .idNotaWritingAndReading.HasValue Or .idNotaListeningAndSpeaking.HasValue Then
                                ' Both texts start empty, so a missing grade shows as an empty
                                ' slot after its label rather than failing.
                                Dim lvstrResultadoListening As String = ""
                                Dim lvstrResultadoReading As String = ""
                                If .idNotaListeningAndSpeaking.HasValue Then
                                    ' Looks the grade id up by idEnumeracion in the list from
                                    ' enumeraciones.ObtieneResultadosTrinity, which is fetched
                                    ' again for each lookup. First throws when no entry matches,
                                    ' which lands in the Catch and caches an empty string instead
                                    ' of partial text.
                                    lvstrResultadoListening = (enumeraciones.ObtieneResultadosTrinity().First(Function(x) (x.idEnumeracion = .idNotaListeningAndSpeaking)).Descripcion)
                                End If
                                If .idNotaWritingAndReading.HasValue Then
                                    lvstrResultadoReading = (enumeraciones.ObtieneResultadosTrinity().First(Function(x) (x.idEnumeracion = .idNotaWritingAndReading)).Descripcion)
                                End If
                                ' Produces text shaped as: level description, then in parentheses
                                ' Curso with the course's CursoAcademico and both grade labels.
                                ' The level comes from the chosen matricula's nivelestrinity; if
                                ' that is Nothing the line throws and the result becomes an empty
                                ' string.
                                _UltimoNivelTrinity = (.nivelestrinity.Descripcion & " (Curso: " & .cursos.CursoAcademico & " Nota Speaking and Listening: " & lvstrResultadoListening & " Nota Reading and Writing: " & lvstrResultadoReading & ")")
                            End If
                        End With
                    End If
                Catch ex As Exception
                    ' An empty string means a failure somewhere in the chain, Nothing means no
                    ' grade was found, and any other value is the built text; callers can tell the
                    ' three apart.
                    _UltimoNivelTrinity = ""
                End Try
            End If

            Return _UltimoNivelTrinity
        End Get
    End Property

    ''' <summary>
    ''' Per-instance cache for UltimoNivelTrinity; Nothing means either not yet computed or nothing
    ''' found last time.
    ''' </summary>
    Private _UltimoNivelTrinity As String


    ''' <summary>
    ''' Finds the class this student attended in the previous academic year, recomputed on every
    ''' read. It returns Nothing when no row qualifies or when anything in the chain throws.
    ''' </summary>
    Public ReadOnly Property ClaseCursoAnterior As clases
        Get
            Try
                ' The previous-year label comes from this row's own matricula course, so
                ' matriculas and its cursos must be reachable or the Catch returns Nothing.
                Dim lvstrCursoAcademicoAnterior As String = Me.matriculas.cursos.CursoAcademicoAnterior
                ' Preferred matriculas are those of the previous year with no FechaBaja and with a
                ' course Descripcion that does not contain SUMMER. Contains is case-sensitive, so
                ' other casings are not excluded. And does not short-circuit, so Descripcion is
                ' read for every matricula of the student, and a null one ends in Nothing.
                If Me.alumnos.matriculas.Any(Function(x) (x.cursos.CursoAcademico = lvstrCursoAcademicoAnterior And Not x.FechaBaja.HasValue And Not x.cursos.Descripcion.Contains("SUMMER"))) Then
                    ' Last takes the last row in collection order, not by date.
                    Dim lvoMatricula As matriculas = (Me.alumnos.matriculas.Where(Function(x) (x.cursos.CursoAcademico = lvstrCursoAcademicoAnterior And Not x.FechaBaja.HasValue And Not x.cursos.Descripcion.Contains("SUMMER")))).ToList.Last
                    ' Within the chosen matricula, prefers rows still active, with no FechaBaja
                    ' and ComoRefuerzo not set, and takes the last of them in collection order.
                    If lvoMatricula.alumnosclases.Any(Function(x) (Not x.FechaBaja.HasValue And Not x.ComoRefuerzo)) Then
                        Return lvoMatricula.alumnosclases.Where(Function(x) (Not x.FechaBaja.HasValue And Not x.ComoRefuerzo)).ToList.Last.clases
                    Else
                        ' If every non-reinforcement row has a FechaBaja, falls back to the first
                        ' non-reinforcement row, withdrawn or not. A matricula whose rows are all
                        ' ComoRefuerzo yields Nothing.
                        If lvoMatricula.alumnosclases.Any(Function(x) (Not x.ComoRefuerzo)) Then
                            Return (lvoMatricula.alumnosclases.First(Function(x) (Not x.ComoRefuerzo)).clases)
                        Else
                            Return Nothing
                        End If
                    End If
                Else
                    ' Fallback when no preferred matricula exists: any matricula of that year
                    ' counts, including withdrawn ones and SUMMER courses, and the first in
                    ' collection order is used rather than the last. Example: previous-year
                    ' matriculas M1, withdrawn, and M2, a SUMMER course, both fail the first test,
                    ' so M1 is chosen here.
                    If Me.alumnos.matriculas.Any(Function(x) (x.cursos.CursoAcademico = lvstrCursoAcademicoAnterior)) Then
                        Dim lvoMatricula As matriculas = (Me.alumnos.matriculas.First(Function(x) (x.cursos.CursoAcademico = lvstrCursoAcademicoAnterior)))
                        ' The active-row preference is not applied in this branch; the first
                        ' non-reinforcement row is returned even if it has a FechaBaja.
                        If lvoMatricula.alumnosclases.Any(Function(x) (Not x.ComoRefuerzo)) Then
                            Return (lvoMatricula.alumnosclases.First(Function(x) (Not x.ComoRefuerzo)).clases)
                        Else
                            Return Nothing
                        End If
                    Else
                        Return Nothing
                    End If
                End If
            Catch ex As Exception
                ' Any exception, such as a missing navigation or a null Descripcion, gives the
                ' same Nothing as finding no class, so callers cannot distinguish the two.
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Counts every row the faltasasistencias collection holds, with no date filter.
    ''' </summary>
    Public ReadOnly Property TotalFaltasAsistencia As Integer
        Get
            Return Me.faltasasistencias.Count
        End Get
    End Property
    ''' <summary>
    ''' Counts absences dated in January of any year, so entries from two different years add
    ''' together. When every Fecha has a value, the twelve monthly counters sum to
    ''' TotalFaltasAsistencia, because each date falls in exactly one month. Each counter scans the
    ''' whole collection on its own.
    ''' </summary>
    Public ReadOnly Property FaltasAsistencia01 As Integer
        Get
            ' Fecha.Value throws InvalidOperationException for a row with no Fecha, and nothing in
            ' these counters catches it, unlike the two properties above.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 1)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia02 As Integer
        Get
            ' Same month filter for February; a single undated row makes every monthly counter
            ' throw, while the total still succeeds.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 2)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia03 As Integer
        Get
            ' March; the month test ignores the year and day entirely.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 3)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia04 As Integer
        Get
            ' April, counted the same way.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 4)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia05 As Integer
        Get
            ' May, counted the same way.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 5)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia06 As Integer
        Get
            ' June, counted the same way.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 6)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia07 As Integer
        Get
            ' July, counted the same way.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 7)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia08 As Integer
        Get
            ' August, counted the same way.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 8)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia09 As Integer
        Get
            ' September, counted the same way.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 9)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia10 As Integer
        Get
            ' October, counted the same way.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 10)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia11 As Integer
        Get
            ' November, counted the same way.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 11)).Count
        End Get
    End Property
    Public ReadOnly Property FaltasAsistencia12 As Integer
        Get
            ' December, the last of the twelve counters; reading all of them walks the collection
            ' twelve times.
            Return Me.faltasasistencias.Where(Function(x) (x.Fecha.Value.Month = 12)).Count
        End Get
    End Property


#End Region

End Class
