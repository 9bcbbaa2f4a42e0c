' Maps one centrosescolares entity of the calnoriaModel conceptual model onto an Entity Framework
' EntityObject, so that an object context can track, query and save it. Each scalar setter wraps
' its write in ReportPropertyChanging and ReportPropertyChanged, and that is how the change
' tracker learns the entity has been modified. Navigation properties keep no fields of their own.
' Each one asks the entity's RelationshipManager for the collection or reference stored under a
' named association and role, so both ends of a link share one tracked state.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference on the data contract makes serialization keep object identity, so an entity reached
''' through several navigation paths is written once rather than duplicated or followed in a loop.
''' </summary>
<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="centrosescolares")>  _
Public Class centrosescolares
	Inherits EntityObject
	
	''' <summary>
	''' The factory sets only the key. Nombre, idCentroAcademico and idEnumeracion start as Nothing,
	''' which the model allows because all three are marked nullable.
	''' </summary>
	Public Shared Function Createcentrosescolares(ByVal idCentrosEscolar As Integer) As centrosescolares
		Dim centrosescolares As centrosescolares = New centrosescolares()
		centrosescolares.idCentrosEscolar = idCentrosEscolar
		Return centrosescolares
	End Function
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
	 DataMemberAttribute()>  _
	Public Property idCentrosEscolar() As Integer
		Get
			Return Me._idCentrosEscolar
		End Get
		Set
			' The key setter raises notifications only when the value actually differs, so
			' assigning the same key again does not mark the entity modified.
			If (Me._idCentrosEscolar <> value) Then
				Me.ReportPropertyChanging("idCentrosEscolar")
				Me._idCentrosEscolar = StructuralObject.SetValidValue(value, "idCentrosEscolar")
				Me.ReportPropertyChanged("idCentrosEscolar")
			End If
		End Set
	End Property
	Private _idCentrosEscolar As Integer
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property Nombre() As String
		Get
			Return Me._Nombre
		End Get
		Set
			' Unlike the key setter, this one raises both notifications on every assignment, even
			' when the value is equal, so the tracker sees each write.
			Me.ReportPropertyChanging("Nombre")
			' The true argument permits Nothing, so a null name is stored rather than rejected.
			Me._Nombre = StructuralObject.SetValidValue(value, true, "Nombre")
			Me.ReportPropertyChanged("Nombre")
		End Set
	End Property
	Private _Nombre As String
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property idCentroAcademico() As System.Nullable(Of Integer)
		Get
			Return Me._idCentroAcademico
		End Get
		Set
			Me.ReportPropertyChanging("idCentroAcademico")
			' Nothing is a valid value here, and SetValidValue returns nullable integers as given.
			Me._idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
			Me.ReportPropertyChanged("idCentroAcademico")
		End Set
	End Property
	Private _idCentroAcademico As System.Nullable(Of Integer)
	
	<EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
	 DataMemberAttribute()>  _
	Public Property idEnumeracion() As System.Nullable(Of Integer)
		Get
			Return Me._idEnumeracion
		End Get
		Set
			Me.ReportPropertyChanging("idEnumeracion")
			Me._idEnumeracion = StructuralObject.SetValidValue(value, "idEnumeracion")
			Me.ReportPropertyChanged("idEnumeracion")
		End Set
	End Property
	Private _idEnumeracion As System.Nullable(Of Integer)
	
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_centrosescolares", "alumnos")>  _
	Public Property alumnos() As EntityCollection(Of telviRio.alumnos)
		Get
			' Each get goes back to the RelationshipManager by association name and role, so the
			' returned collection is the one the context keeps in step with the opposite end.
			' These strings must match the names declared in the model.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of telviRio.alumnos)("calnoriaModel.alumnos_centrosescolares", "alumnos")
		End Get
		Set
			' Assigning Nothing is ignored and leaves the current collection in place; only a
			' non-null collection is passed on for initialization.
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of telviRio.alumnos)("calnoriaModel.alumnos_centrosescolares", "alumnos", value)
			End If
		End Set
	End Property
	
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnoslistaespera_centrosescolares", "alumnoslistaespera")>  _
	Public Property alumnoslistaespera() As EntityCollection(Of telviRio.alumnoslistaespera)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of telviRio.alumnoslistaespera)("calnoriaModel.alumnoslistaespera_centrosescolares", "alumnoslistaespera")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of telviRio.alumnoslistaespera)("calnoriaModel.alumnoslistaespera_centrosescolares", "alumnoslistaespera", value)
			End If
		End Set
	End Property
	
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "fk_centrosescolares_centrosacademico", "centrosacademicos")>  _
	Public Property centrosacademicos() As telviRio.centrosacademicos
		Get
			' Returns the entity at the other end of the reference, or Nothing when no related
			' centrosacademicos is linked or loaded.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of telviRio.centrosacademicos)("calnoriaModel.fk_centrosescolares_centrosacademico", "centrosacademicos").Value
		End Get
		Set
			' This setter has no Nothing check, so assigning Nothing clears the link through the
			' reference's Value.
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of telviRio.centrosacademicos)("calnoriaModel.fk_centrosescolares_centrosacademico", "centrosacademicos").Value = value
		End Set
	End Property
	
	''' <summary>
	''' Exposes the EntityReference itself, so callers can load it or read its key without touching
	''' the related entity. Browsable(false) hides it from designers.
	''' </summary>
	<BrowsableAttribute(false),  _
	 DataMemberAttribute()>  _
	Public Property centrosacademicosReference() As EntityReference(Of telviRio.centrosacademicos)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of telviRio.centrosacademicos)("calnoriaModel.fk_centrosescolares_centrosacademico", "centrosacademicos")
		End Get
		Set
			' As with the collections, a null reference is ignored instead of replacing the
			' existing one.
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of telviRio.centrosacademicos)("calnoriaModel.fk_centrosescolares_centrosacademico", "centrosacademicos", value)
			End If
		End Set
	End Property
	
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_centrosestudios", "matriculas")>  _
	Public Property matriculas() As EntityCollection(Of telviRio.matriculas)
		Get
			' The association name matriculas_centrosestudios differs from this type's name and
			' must stay exactly as spelled to match the model.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of telviRio.matriculas)("calnoriaModel.matriculas_centrosestudios", "matriculas")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of telviRio.matriculas)("calnoriaModel.matriculas_centrosestudios", "matriculas", value)
			End If
		End Set
	End Property
	
	<XmlIgnoreAttribute(),  _
	 SoapIgnoreAttribute(),  _
	 DataMemberAttribute(),  _
	 EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "PreparacionesExamenes_centrosescolares", "preparacionesexamenes")>  _
	Public Property preparacionesexamenes() As EntityCollection(Of telviRio.preparacionesexamenes)
		Get
			' The association's casing, PreparacionesExamenes, must match the model exactly.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of telviRio.preparacionesexamenes)("calnoriaModel.PreparacionesExamenes_centrosescolares", "preparacionesexamenes")
		End Get
		Set
			If (Not (value) Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of telviRio.preparacionesexamenes)("calnoriaModel.PreparacionesExamenes_centrosescolares", "preparacionesexamenes", value)
			End If
		End Set
	End Property
	
End Class
