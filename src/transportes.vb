' Represents one transportes row of the calnoriaModel entity model as an Entity Framework
' EntityObject: a Hora, five weekday flags (Lunes to Viernes), optional dates and optional links
' to a group and a Lugar. Scalar setters send each write through ReportPropertyChanging,
' StructuralObject.SetValidValue and ReportPropertyChanged so that the object context's change
' tracking sees it. Navigation properties resolve through the RelationshipManager by relationship
' name. Ten alumnosclases collections, one per weekday in each of the E and R relationship
' families, get readable names from the transporteEntrega and transporteRecogida aliases at the
' end of the class. The counting properties read those aliases for each weekday, and
' NumeroAlumnos, NumeroAlumnosActuales, Dias and DescripcionDetallada combine the weekday flags
' with those counts into display strings.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.SqlClient
Imports System.Runtime.Serialization
Imports System.Windows.Controls
Imports System.Xml.Serialization



''' <summary>
''' There are no comments for telviRio.transportes in the schema.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="transportes")>
<DataContractAttribute(IsReference:=True)>
Public Class transportes
	Inherits EntityObject

	REM #Region "Factory Method"

	Public Shared Function Createtransportes(idTransporte As Integer, hora As TimeSpan, lunes As Boolean, martes As Boolean, miercoles As Boolean, jueves As Boolean, viernes As Boolean, idTipo As Integer) As transportes
		' Only the non-nullable columns are parameters. FechaBaja, idGrupoTransporte, FechaInicio,
		' FechaFin and idLugar stay Nothing and no related entities are attached, so callers set
		' those afterwards through the properties.
		Dim transportes As transportes = New transportes
		' The assignments go through the public setters rather than the backing fields, so a new
		' object takes the same SetValidValue and notification path as any later edit.
		transportes.idTransporte = idTransporte
		transportes.Hora = hora
		transportes.Lunes = lunes
		transportes.Martes = martes
		transportes.Miercoles = miercoles
		transportes.Jueves = jueves
		transportes.Viernes = viernes
		transportes.idTipo = idTipo
		Return transportes
	End Function

	REM #End Region
	REM #Region "Primitive Properties"

	Private _idTransporte As Integer
	''' <summary>
	''' This and the fields below back the scalar properties. The Nullable(Of ...) ones match the
	''' properties marked IsNullable:=True; the others hold 0, False or TimeSpan.Zero until they are
	''' set.
	''' </summary>
	Private _Hora As TimeSpan
	Private _Lunes As Boolean
	Private _Martes As Boolean
	Private _Miercoles As Boolean
	Private _Jueves As Boolean
	Private _Viernes As Boolean
	''' <summary>
	''' This is the transport's own FechaBaja. The count properties below filter on the FechaBaja of
	''' each alumnosclases row instead, and no count or description in this class reads this field.
	''' </summary>
	Private _FechaBaja As Nullable(Of Date)
	Private _idTipo As Integer
	''' <summary>
	''' DescripcionDetallada chooses its no-route text purely from whether this field is Nothing.
	''' </summary>
	Private _idGrupoTransporte As Nullable(Of Integer)
	Private _FechaInicio As Nullable(Of Date)
	Private _FechaFin As Nullable(Of Date)
	''' <summary>
	''' Lugar gets its text through the enumeraciones1 reference, not from this id.
	''' </summary>
	Private _idLugar As Nullable(Of Integer)

	''' <summary>
	''' There are no comments for Property idTransporte in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property idTransporte() As Integer
		Get
			Return _idTransporte
		End Get
		Set(value As Integer)
			' The equality guard makes assigning the current key a no-op, so the same value raises
			' no change notifications. Every other scalar setter reports a change on each
			' assignment.
			If (_idTransporte <> value) Then
				' The changing/changed pair brackets the write so the tracker can capture the
				' original value before it is replaced.
				ReportPropertyChanging("idTransporte")
				_idTransporte = StructuralObject.SetValidValue(value, "idTransporte")
				ReportPropertyChanged("idTransporte")
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property Hora in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property Hora() As TimeSpan
		Get
			Return _Hora
		End Get
		Set(value As TimeSpan)
			' With no equality guard, assigning the same Hora still reports a change to the
			' tracker.
			ReportPropertyChanging("Hora")
			_Hora = StructuralObject.SetValidValue(value, "Hora")
			ReportPropertyChanged("Hora")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property Lunes in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property Lunes() As Boolean
		Get
			Return _Lunes
		End Get
		Set(value As Boolean)
			' Each weekday flag decides whether that day appears in Dias, NumeroAlumnos and
			' NumeroAlumnosActuales. Clearing a flag hides that day's counts but leaves its
			' alumnosclases collections as they are.
			ReportPropertyChanging("Lunes")
			_Lunes = StructuralObject.SetValidValue(value, "Lunes")
			ReportPropertyChanged("Lunes")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property Martes in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property Martes() As Boolean
		Get
			Return _Martes
		End Get
		Set(value As Boolean)
			ReportPropertyChanging("Martes")
			_Martes = StructuralObject.SetValidValue(value, "Martes")
			ReportPropertyChanged("Martes")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property Miercoles in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property Miercoles() As Boolean
		Get
			Return _Miercoles
		End Get
		Set(value As Boolean)
			ReportPropertyChanging("Miercoles")
			_Miercoles = StructuralObject.SetValidValue(value, "Miercoles")
			ReportPropertyChanged("Miercoles")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property Jueves in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property Jueves() As Boolean
		Get
			Return _Jueves
		End Get
		Set(value As Boolean)
			ReportPropertyChanging("Jueves")
			_Jueves = StructuralObject.SetValidValue(value, "Jueves")
			ReportPropertyChanged("Jueves")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property Viernes in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property Viernes() As Boolean
		Get
			Return _Viernes
		End Get
		Set(value As Boolean)
			ReportPropertyChanging("Viernes")
			_Viernes = StructuralObject.SetValidValue(value, "Viernes")
			ReportPropertyChanged("Viernes")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property FechaBaja in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property FechaBaja() As Nullable(Of Date)
		Get
			Return _FechaBaja
		End Get
		Set(value As Nullable(Of Date))
			ReportPropertyChanging("FechaBaja")
			' Nothing is a valid value here because the attribute declares the column nullable.
			_FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
			ReportPropertyChanged("FechaBaja")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property idTipo in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
	<DataMemberAttribute()>
	Public Property idTipo() As Integer
		Get
			Return _idTipo
		End Get
		Set(value As Integer)
			ReportPropertyChanging("idTipo")
			' idTipo is non-nullable, which is why the factory requires it.
			_idTipo = StructuralObject.SetValidValue(value, "idTipo")
			ReportPropertyChanged("idTipo")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property idGrupoTransporte in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property idGrupoTransporte() As Nullable(Of Integer)
		Get
			Return _idGrupoTransporte
		End Get
		Set(value As Nullable(Of Integer))
			ReportPropertyChanging("idGrupoTransporte")
			' DescripcionDetallada decides its branch from this value alone, not from whether the
			' grupostransportes reference holds an entity.
			_idGrupoTransporte = StructuralObject.SetValidValue(value, "idGrupoTransporte")
			ReportPropertyChanged("idGrupoTransporte")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property FechaInicio in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property FechaInicio() As Nullable(Of Date)
		Get
			Return _FechaInicio
		End Get
		Set(value As Nullable(Of Date))
			ReportPropertyChanging("FechaInicio")
			' FechaInicio and FechaFin on the transport are separate from the course FechaFin used
			' by the current counts. Nothing in this class reads them.
			_FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
			ReportPropertyChanged("FechaInicio")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property FechaFin in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property FechaFin() As Nullable(Of Date)
		Get
			Return _FechaFin
		End Get
		Set(value As Nullable(Of Date))
			ReportPropertyChanging("FechaFin")
			_FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
			ReportPropertyChanged("FechaFin")
		End Set
	End Property

	''' <summary>
	''' There are no comments for Property idLugar in the schema.
	''' </summary>
	<EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
	<DataMemberAttribute()>
	Public Property idLugar() As Nullable(Of Integer)
		Get
			Return _idLugar
		End Get
		Set(value As Nullable(Of Integer))
			ReportPropertyChanging("idLugar")
			_idLugar = StructuralObject.SetValidValue(value, "idLugar")
			ReportPropertyChanged("idLugar")
		End Set
	End Property

	REM #End Region
	REM #Region "Navigation Properties"

	''' <summary>
	''' There are no comments for alumnosclases in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_E_jueves", "alumnosclases")>
	Public Property alumnosclases() As EntityCollection(Of alumnosclases)
		Get
			' GetRelatedCollection returns the collection that the RelationshipManager keeps for
			' the alumnosclases_E_jueves relationship. transporteEntregaJueves is the alias the
			' counts read.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_E_jueves", "alumnosclases")
		End Get
		Set(value As EntityCollection(Of alumnosclases))
			' A Nothing assignment is ignored. Any other collection is registered as this
			' relationship's end through InitializeRelatedCollection, which is how a deserialized
			' graph gets its collection back.
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_E_jueves", "alumnosclases", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for alumnosclases1 in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_E_lunes", "alumnosclases")>
	Public Property alumnosclases1() As EntityCollection(Of alumnosclases)
		Get
			' The numeric suffixes do not follow weekday order: 1 is E_lunes while the unsuffixed
			' property is E_jueves. Go by the relationship name, or use the alias properties.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_E_lunes", "alumnosclases")
		End Get
		Set(value As EntityCollection(Of alumnosclases))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_E_lunes", "alumnosclases", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for alumnosclases2 in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_E_martes", "alumnosclases")>
	Public Property alumnosclases2() As EntityCollection(Of alumnosclases)
		Get
			' E_martes collection, aliased as transporteEntregaMartes.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_E_martes", "alumnosclases")
		End Get
		Set(value As EntityCollection(Of alumnosclases))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_E_martes", "alumnosclases", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for alumnosclases3 in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_E_miercoles", "alumnosclases")>
	Public Property alumnosclases3() As EntityCollection(Of alumnosclases)
		Get
			' E_miercoles collection, aliased as transporteEntregaMiercoles.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_E_miercoles", "alumnosclases")
		End Get
		Set(value As EntityCollection(Of alumnosclases))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_E_miercoles", "alumnosclases", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for alumnosclases4 in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_E_viernes", "alumnosclases")>
	Public Property alumnosclases4() As EntityCollection(Of alumnosclases)
		Get
			' E_viernes collection, aliased as transporteEntregaViernes.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_E_viernes", "alumnosclases")
		End Get
		Set(value As EntityCollection(Of alumnosclases))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_E_viernes", "alumnosclases", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for alumnosclases5 in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_R_jueves", "alumnosclases")>
	Public Property alumnosclases5() As EntityCollection(Of alumnosclases)
		Get
			' Collections 5 through 9 repeat the E family's day order (Jueves, Lunes, Martes,
			' Miercoles, Viernes) for the R relationships.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_R_jueves", "alumnosclases")
		End Get
		Set(value As EntityCollection(Of alumnosclases))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_R_jueves", "alumnosclases", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for alumnosclases6 in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_R_lunes", "alumnosclases")>
	Public Property alumnosclases6() As EntityCollection(Of alumnosclases)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_R_lunes", "alumnosclases")
		End Get
		Set(value As EntityCollection(Of alumnosclases))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_R_lunes", "alumnosclases", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for alumnosclases7 in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_R_martes", "alumnosclases")>
	Public Property alumnosclases7() As EntityCollection(Of alumnosclases)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_R_martes", "alumnosclases")
		End Get
		Set(value As EntityCollection(Of alumnosclases))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_R_martes", "alumnosclases", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for alumnosclases8 in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_R_miercoles", "alumnosclases")>
	Public Property alumnosclases8() As EntityCollection(Of alumnosclases)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_R_miercoles", "alumnosclases")
		End Get
		Set(value As EntityCollection(Of alumnosclases))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_R_miercoles", "alumnosclases", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for alumnosclases9 in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosclases_R_viernes", "alumnosclases")>
	Public Property alumnosclases9() As EntityCollection(Of alumnosclases)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_R_viernes", "alumnosclases")
		End Get
		Set(value As EntityCollection(Of alumnosclases))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_R_viernes", "alumnosclases", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for enumeraciones in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "transportes_01_tipo", "enumeraciones")>
	Public Property enumeraciones() As enumeraciones
		Get
			' Value is Nothing when the reference holds no related entity. Callers must check for
			' that before dereferencing.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.transportes_01_tipo", "enumeraciones").Value
		End Get
		Set(value As enumeraciones)
			' Assigning Nothing clears the link; assigning an entity replaces any previous one.
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.transportes_01_tipo", "enumeraciones").Value = value
		End Set
	End Property

	''' <summary>
	''' Hidden from designers. The EntityReference form gives access to Load and EntityKey, which
	''' the plain enumeraciones property does not expose.
	''' </summary>
	<BrowsableAttribute(False)>
	<DataMemberAttribute()>
	Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.transportes_01_tipo", "enumeraciones")
		End Get
		Set(value As EntityReference(Of enumeraciones))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.transportes_01_tipo", "enumeraciones", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for enumeraciones1 in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "transportes_02_Lugar", "enumeraciones")>
	Public Property enumeraciones1() As enumeraciones
		Get
			' This is the transportes_02_Lugar link that the Lugar property reads its Descripcion
			' from.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.transportes_02_Lugar", "enumeraciones").Value
		End Get
		Set(value As enumeraciones)
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.transportes_02_Lugar", "enumeraciones").Value = value
		End Set
	End Property

	<BrowsableAttribute(False)>
	<DataMemberAttribute()>
	Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.transportes_02_Lugar", "enumeraciones")
		End Get
		Set(value As EntityReference(Of enumeraciones))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.transportes_02_Lugar", "enumeraciones", value)
			End If
		End Set
	End Property

	''' <summary>
	''' There are no comments for grupostransportes in the schema.
	''' </summary>
	<XmlIgnoreAttribute()>
	<SoapIgnoreAttribute()>
	<DataMemberAttribute()>
	<EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "transportes_grupostransportes", "grupostransportes")>
	Public Property grupostransportes() As grupostransportes
		Get
			' DescripcionDetallada reads NumeroAlumnosActuales through this reference when
			' idGrupoTransporte is set.
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupostransportes)("calnoriaModel.transportes_grupostransportes", "grupostransportes").Value
		End Get
		Set(value As grupostransportes)
			CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupostransportes)("calnoriaModel.transportes_grupostransportes", "grupostransportes").Value = value
		End Set
	End Property

	<BrowsableAttribute(False)>
	<DataMemberAttribute()>
	Public Property grupostransportesReference() As EntityReference(Of grupostransportes)
		Get
			Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of grupostransportes)("calnoriaModel.transportes_grupostransportes", "grupostransportes")
		End Get
		Set(value As EntityReference(Of grupostransportes))
			If (Not value Is Nothing) Then
				CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of grupostransportes)("calnoriaModel.transportes_grupostransportes", "grupostransportes", value)
			End If
		End Set
	End Property

	REM #End Region
	REM #Region "MyRegion"

	ReadOnly Property Lugar As String
		Get
			' Falls back to the empty string when no enumeraciones1 entity is present, so the
			' concatenations in DescripcionDetallada never meet Nothing here.
			If Not enumeraciones1 Is Nothing Then
				Return enumeraciones1.Descripcion
			Else
				Return ""
			End If
		End Get
	End Property

	''' <summary>
	''' Declared without As, so the property is typed Object.
	''' </summary>
	ReadOnly Property DescripcionDetallada
		Get
			' Hora.ToString gives hh:mm:ss for a non-negative span under one day, so Substring(0,
			' 5) keeps hh:mm. For example, 08:30:00 with Lugar "X" gives "08:30 X (Ruta No
			' definida)". Spans with a day part or a sign change that format.
			If Me.idGrupoTransporte Is Nothing Then Return Me.Hora.ToString.Substring(0, 5) + " " + Me.Lugar + " (Ruta No definida)"
			' With a group id set, the text appends the group's NumeroAlumnosActuales read through
			' the grupostransportes reference, so that related entity has to be present.
			Return Me.Hora.ToString.Substring(0, 5) + " " + Me.Lugar + " (Nº Alumnos Ruta: " + Me.grupostransportes.NumeroAlumnosActuales + ")"
		End Get
	End Property

	ReadOnly Property Dias() As String
		Get
			' Builds a comma-separated list of the days whose flags are set, in Lunes-to-Viernes
			' order.
			Dim dia As String = ""
			' Comparing a Boolean with vbTrue works because VB converts True to -1, the value of
			' vbTrue. Lunes uses = rather than += because it is always the first candidate.
			If Lunes = vbTrue Then dia = "Lunes, "
			If Martes = vbTrue Then dia += "Martes, "
			If Miercoles = vbTrue Then dia += "Miercoles, "
			If Jueves = vbTrue Then dia += "Jueves, "
			If Viernes = vbTrue Then dia += "Viernes, "
			' Removes the trailing ", " left after the last day. Lunes and Miercoles give "Lunes,
			' Miercoles, ", which ends as "Lunes, Miercoles".
			If Not dia = "" Then dia = dia.Substring(0, dia.Length - 2)

			' With no day flag set, the marker text is returned, including its leading space.
			If dia = "" Then Return " ** NO ASIGNADA **"

			Return dia
		End Get
	End Property

	ReadOnly Property NumeroAlumnos() As String
		Get
			' Each day after Lunes is prefixed with a space, and Trim removes the leading one when
			' Lunes is off. Martes and Jueves with counts 2 and 5 give "M=2 J=5". No flags give an
			' empty string.
			Dim dia As String = ""
			' A day's count property is only evaluated when that day's flag is set.
			If Lunes = vbTrue Then dia = "L=" & NumeroAlumnosLunes
			If Martes = vbTrue Then dia = dia & " M=" & NumeroAlumnosMartes
			If Miercoles = vbTrue Then dia = dia & " X=" & NumeroAlumnosMiercoles
			If Jueves = vbTrue Then dia = dia & " J=" & NumeroAlumnosJueves
			If Viernes = vbTrue Then dia = dia & " V=" & NumeroAlumnosViernes

			Return dia.Trim
		End Get
	End Property

	ReadOnly Property NumeroAlumnosActuales() As String
		Get
			' Same layout as NumeroAlumnos, but with the Actuales counts, which also drop rows
			' whose course has ended.
			Dim dia As String = ""
			If Lunes = vbTrue Then dia = "L=" & NumeroAlumnosActualesLunes
			If Martes = vbTrue Then dia = dia & " M=" & NumeroAlumnosActualesMartes
			If Miercoles = vbTrue Then dia = dia & " X=" & NumeroAlumnosActualesMiercoles
			If Jueves = vbTrue Then dia = dia & " J=" & NumeroAlumnosActualesJueves
			If Viernes = vbTrue Then dia = dia & " V=" & NumeroAlumnosActualesViernes

			Return dia.Trim
		End Get
	End Property

	''' <summary>
	''' Adds the matching rows of the Lunes Entrega and Recogida collections. A row present in both
	''' collections counts once in each.
	''' </summary>
	ReadOnly Property NumeroAlumnosActualesLunes() As Integer
		Get
			' Now is read once, so every row in both collections is compared against the same
			' instant.
			Dim hoy = Now
			' A row counts when its own FechaBaja is Nothing and its course has either no FechaFin
			' or one at or after now. Example: Entrega holds one withdrawn row, one row whose
			' course ended yesterday and one with no end date; Recogida holds two active rows
			' ending next month. The result is 1 + 2 = 3. Every row must reach clases.cursos for
			' this test.
			Return transporteEntregaLunes.Where(Function(x) If(x.FechaBaja Is Nothing, If(x.clases.cursos.FechaFin Is Nothing, True, x.clases.cursos.FechaFin >= hoy), False)).Count _
				   + transporteRecogidaLunes.Where(Function(x) If(x.FechaBaja Is Nothing, If(x.clases.cursos.FechaFin Is Nothing, True, x.clases.cursos.FechaFin >= hoy), False)).Count
		End Get
	End Property

	ReadOnly Property NumeroAlumnosLunes() As Integer
		Get
			' Counts every row without a FechaBaja, whatever its course dates. With the Lunes
			' example above, this gives 2 + 2 = 4, against 3 from NumeroAlumnosActualesLunes.
			Return transporteEntregaLunes.Where(Function(x) x.FechaBaja Is Nothing).Count + transporteRecogidaLunes.Where(Function(x) x.FechaBaja Is Nothing).Count
		End Get
	End Property

	ReadOnly Property NumeroAlumnosActualesMartes() As Integer
		Get
			' Same rule as the Lunes version, applied to the Martes Entrega and Recogida
			' collections.
			Dim hoy = Now
			Return transporteEntregaMartes.Where(Function(x) If(x.FechaBaja Is Nothing, If(x.clases.cursos.FechaFin Is Nothing, True, x.clases.cursos.FechaFin >= hoy), False)).Count _
				   + transporteRecogidaMartes.Where(Function(x) If(x.FechaBaja Is Nothing, If(x.clases.cursos.FechaFin Is Nothing, True, x.clases.cursos.FechaFin >= hoy), False)).Count
		End Get
	End Property

	ReadOnly Property NumeroAlumnosMartes() As Integer
		Get
			' Martes rows without a FechaBaja, from both collections.
			Return transporteEntregaMartes.Where(Function(x) x.FechaBaja Is Nothing).Count + transporteRecogidaMartes.Where(Function(x) x.FechaBaja Is Nothing).Count
		End Get
	End Property

	ReadOnly Property NumeroAlumnosActualesMiercoles() As Integer
		Get
			' The single Now reading keeps both collections on the same cutoff.
			Dim hoy = Now
			' The conditions are written in inverted form: a present FechaBaja yields False first,
			' and the FechaFin test has its branches swapped. It accepts exactly the same rows as
			' the other weekdays.
			Return transporteEntregaMiercoles.Where(Function(x) If(((x.FechaBaja Is Nothing) = False), False, If((Not x.clases.cursos.FechaFin Is Nothing), (x.clases.cursos.FechaFin >= hoy), True))).Count _
				   + transporteRecogidaMiercoles.Where(Function(x) If(((x.FechaBaja Is Nothing) = False), False, If((Not x.clases.cursos.FechaFin Is Nothing), (x.clases.cursos.FechaFin >= hoy), True))).Count
		End Get
	End Property

	ReadOnly Property NumeroAlumnosMiercoles() As Integer
		Get
			' Miercoles rows without a FechaBaja, from both collections.
			Return transporteEntregaMiercoles.Where(Function(x) x.FechaBaja Is Nothing).Count + transporteRecogidaMiercoles.Where(Function(x) x.FechaBaja Is Nothing).Count
		End Get
	End Property

	ReadOnly Property NumeroAlumnosActualesJueves() As Integer
		Get
			' Same rule as the Lunes version, applied to the Jueves collections.
			Dim hoy = Now
			Return transporteEntregaJueves.Where(Function(x) If(x.FechaBaja Is Nothing, If(x.clases.cursos.FechaFin Is Nothing, True, x.clases.cursos.FechaFin >= hoy), False)).Count _
				   + transporteRecogidaJueves.Where(Function(x) If(x.FechaBaja Is Nothing, If(x.clases.cursos.FechaFin Is Nothing, True, x.clases.cursos.FechaFin >= hoy), False)).Count
		End Get
	End Property

	ReadOnly Property NumeroAlumnosJueves() As Integer
		Get
			' Jueves rows without a FechaBaja, from both collections.
			Return transporteEntregaJueves.Where(Function(x) x.FechaBaja Is Nothing).Count + transporteRecogidaJueves.Where(Function(x) x.FechaBaja Is Nothing).Count
		End Get
	End Property

	ReadOnly Property NumeroAlumnosActualesViernes() As Integer
		Get
			' Same rule as the Lunes version, applied to the Viernes collections.
			Dim hoy = Now
			Return transporteEntregaViernes.Where(Function(x) If(x.FechaBaja Is Nothing, If(x.clases.cursos.FechaFin Is Nothing, True, x.clases.cursos.FechaFin >= hoy), False)).Count _
				   + transporteRecogidaViernes.Where(Function(x) If(x.FechaBaja Is Nothing, If(x.clases.cursos.FechaFin Is Nothing, True, x.clases.cursos.FechaFin >= hoy), False)).Count
		End Get
	End Property

	ReadOnly Property NumeroAlumnosViernes() As Integer
		Get
			' Viernes rows without a FechaBaja, from both collections.
			Return transporteEntregaViernes.Where(Function(x) x.FechaBaja Is Nothing).Count + transporteRecogidaViernes.Where(Function(x) x.FechaBaja Is Nothing).Count
		End Get
	End Property

	''' <summary>
	''' The aliases give the numbered navigation properties readable names. Entrega maps to the E
	''' relationship and Recogida to the R relationship for the same weekday. This one returns the
	''' unsuffixed alumnosclases (E_jueves).
	''' </summary>
	ReadOnly Property transporteEntregaJueves() As EntityCollection(Of alumnosclases)
		Get
			Return Me.alumnosclases
		End Get
	End Property

	ReadOnly Property transporteEntregaLunes() As EntityCollection(Of alumnosclases)
		Get
			' alumnosclases1 is E_lunes.
			Return alumnosclases1
		End Get
	End Property

	ReadOnly Property transporteEntregaMartes() As EntityCollection(Of alumnosclases)
		Get
			Return alumnosclases2
		End Get
	End Property

	ReadOnly Property transporteEntregaMiercoles() As EntityCollection(Of alumnosclases)
		Get
			Return alumnosclases3
		End Get
	End Property

	ReadOnly Property transporteEntregaViernes() As EntityCollection(Of alumnosclases)
		Get
			Return alumnosclases4
		End Get
	End Property

	''' <summary>
	''' The Recogida aliases map 5 to R_jueves, 6 to R_lunes, 7 to R_martes, 8 to R_miercoles and 9
	''' to R_viernes.
	''' </summary>
	ReadOnly Property transporteRecogidaJueves() As EntityCollection(Of alumnosclases)
		Get
			Return alumnosclases5
		End Get
	End Property

	ReadOnly Property transporteRecogidaLunes() As EntityCollection(Of alumnosclases)
		Get
			Return alumnosclases6
		End Get
	End Property

	ReadOnly Property transporteRecogidaMartes() As EntityCollection(Of alumnosclases)
		Get
			Return alumnosclases7
		End Get
	End Property

	ReadOnly Property transporteRecogidaMiercoles() As EntityCollection(Of alumnosclases)
		Get
			Return alumnosclases8
		End Get
	End Property

	ReadOnly Property transporteRecogidaViernes() As EntityCollection(Of alumnosclases)
		Get
			' alumnosclases9 is R_viernes, the last of the ten collections the counts read.
			Return alumnosclases9
		End Get
	End Property

	REM #End Region
End Class
