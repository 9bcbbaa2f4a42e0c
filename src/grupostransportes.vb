' Maps the grupostransportes entity, which has a key, five weekday flags for Monday to Friday, a
' type id, and optional start and end dates and times. It also has one enumeraciones reference and
' a collection of transportes. The generated members track edits through ReportPropertyChanging
' and ReportPropertyChanged and resolve navigations through the RelationshipManager. The
' hand-written read-only properties build display text from these values: Descripcion joins the
' enabled day letters, the time window and Lugares, and NumeroAlumnos and NumeroAlumnosActuales
' list per-day totals summed over the related transportes. None of these derived values are
' stored, so every get re-reads the flags and the collection.
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.ComponentModel
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="grupostransportes"),  _
 DataContractAttribute(IsReference:=True)>  _
Public Class grupostransportes
    Inherits EntityObject
    #Region "Factory Method"
    
    ''' <summary>
    ''' Create a new grupostransportes object.
    ''' </summary>
    ''' <param name="idGrupo">Initial value of the idGrupo property.</param>
    ''' <param name="lunes">Initial value of the Lunes property.</param>
    ''' <param name="martes">Initial value of the Martes property.</param>
    ''' <param name="miercoles">Initial value of the Miercoles property.</param>
    ''' <param name="jueves">Initial value of the Jueves property.</param>
    ''' <param name="viernes">Initial value of the Viernes property.</param>
    ''' <param name="idTipo">Initial value of the idTipo property.</param>
    Public Shared Function Creategrupostransportes(ByVal idGrupo As Integer, ByVal lunes As Boolean, ByVal martes As Boolean, ByVal miercoles As Boolean, ByVal jueves As Boolean, ByVal viernes As Boolean, ByVal idTipo As Integer) As grupostransportes
        ' Sets every non-nullable scalar; FechaInicio, FechaFin, HoraInicio and HoraFin are left
        ' as Nothing.
        Dim grupostransportes As New grupostransportes()
        grupostransportes.idGrupo = idGrupo
        grupostransportes.Lunes = lunes
        grupostransportes.Martes = martes
        grupostransportes.Miercoles = miercoles
        grupostransportes.Jueves = jueves
        grupostransportes.Viernes = viernes
        grupostransportes.idTipo = idTipo
        Return grupostransportes
    End Function

    #End Region
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idGrupo() As Integer
        Get
            Return Me._idGrupo
        End Get
        Set
            ' Only a differing key is reported and stored, so assigning the same id again raises
            ' no notifications.
            If (Me._idGrupo <> value) Then
                Me.ReportPropertyChanging("idGrupo")
                Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
                Me.ReportPropertyChanged("idGrupo")
            End If
        End Set
    End Property
    Private _idGrupo As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Lunes() As Boolean
        Get
            Return Me._Lunes
        End Get
        Set
            ' Unlike the key, the weekday setters report a change even when the new value equals
            ' the old one.
            Me.ReportPropertyChanging("Lunes")
            Me._Lunes = StructuralObject.SetValidValue(value, "Lunes")
            Me.ReportPropertyChanged("Lunes")
        End Set
    End Property
    Private _Lunes As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Martes() As Boolean
        Get
            Return Me._Martes
        End Get
        Set
            Me.ReportPropertyChanging("Martes")
            Me._Martes = StructuralObject.SetValidValue(value, "Martes")
            Me.ReportPropertyChanged("Martes")
        End Set
    End Property
    Private _Martes As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Miercoles() As Boolean
        Get
            Return Me._Miercoles
        End Get
        Set
            Me.ReportPropertyChanging("Miercoles")
            Me._Miercoles = StructuralObject.SetValidValue(value, "Miercoles")
            Me.ReportPropertyChanged("Miercoles")
        End Set
    End Property
    Private _Miercoles As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Jueves() As Boolean
        Get
            Return Me._Jueves
        End Get
        Set
            Me.ReportPropertyChanging("Jueves")
            Me._Jueves = StructuralObject.SetValidValue(value, "Jueves")
            Me.ReportPropertyChanged("Jueves")
        End Set
    End Property
    Private _Jueves As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Viernes() As Boolean
        Get
            Return Me._Viernes
        End Get
        Set
            Me.ReportPropertyChanging("Viernes")
            Me._Viernes = StructuralObject.SetValidValue(value, "Viernes")
            Me.ReportPropertyChanged("Viernes")
        End Set
    End Property
    Private _Viernes As Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipo() As Integer
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaInicio() As System.Nullable(Of Date)
        Get
            Return Me._FechaInicio
        End Get
        Set
            Me.ReportPropertyChanging("FechaInicio")
            Me._FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            Me.ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFin() As System.Nullable(Of Date)
        Get
            Return Me._FechaFin
        End Get
        Set
            Me.ReportPropertyChanging("FechaFin")
            Me._FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            Me.ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As System.Nullable(Of Date)
    
    ''' <summary>
    ''' HoraInicio is a nullable TimeSpan; Descripcion shows only the first five characters of its
    ''' text, which is the hh:mm part of the default hh:mm:ss form.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HoraInicio() As System.Nullable(Of TimeSpan)
        Get
            Return Me._HoraInicio
        End Get
        Set
            Me.ReportPropertyChanging("HoraInicio")
            Me._HoraInicio = StructuralObject.SetValidValue(value, "HoraInicio")
            Me.ReportPropertyChanged("HoraInicio")
        End Set
    End Property
    Private _HoraInicio As System.Nullable(Of TimeSpan)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HoraFin() As System.Nullable(Of TimeSpan)
        Get
            Return Me._HoraFin
        End Get
        Set
            Me.ReportPropertyChanging("HoraFin")
            Me._HoraFin = StructuralObject.SetValidValue(value, "HoraFin")
            Me.ReportPropertyChanged("HoraFin")
        End Set
    End Property
    Private _HoraFin As System.Nullable(Of TimeSpan)

    #End Region
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "grupostransportes_tipo", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Returns the single related enumeraciones through the EntityReference's Value, which
            ' is Nothing when no related entity is attached or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.grupostransportes_tipo", "enumeraciones").Value
        End Get
        Set
            ' Assigning here, Nothing included, changes the relationship itself, whereas the
            ' enumeracionesReference setter skips Nothing.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.grupostransportes_tipo", "enumeraciones").Value = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes the EntityReference wrapper itself, for example to reach its Load method;
    ''' Browsable(false) hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.grupostransportes_tipo", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.grupostransportes_tipo", "enumeraciones", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "transportes_grupostransportes", "transportes")>  _
    Public Property transportes() As EntityCollection(Of transportes)
        Get
            ' The transportes collection feeds Lugares and every per-day student total below.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of transportes)("calnoriaModel.transportes_grupostransportes", "transportes")
        End Get
        Set
            ' A Nothing value is ignored, so the related collection already in place is kept.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of transportes)("calnoriaModel.transportes_grupostransportes", "transportes", value)
            End If
        End Set
    End Property

    #End Region

#Region "Propiedades Extendidas"

    ''' <summary>
    ''' Builds a text of the form "days (start -end) places". For example, with Lunes and Miercoles
    ''' set, HoraInicio 08:30 and HoraFin 09:15, it gives "L , X  (08:30 -09:15) " followed by
    ''' Lugares. With no days set, the text starts directly with " (".
    ''' </summary>
    Public ReadOnly Property Descripcion() As String
        Get
            Dim strFranjaHoraria As String = ""
            If Me.Lunes Then strFranjaHoraria = ", L "
            If Me.Martes Then strFranjaHoraria = strFranjaHoraria & ", M "
            If Me.Miercoles Then strFranjaHoraria = strFranjaHoraria & ", X "
            If Me.Jueves Then strFranjaHoraria = strFranjaHoraria & ", J "
            If Me.Viernes Then strFranjaHoraria = strFranjaHoraria & ", V "
            ' Each enabled day adds a ", X " chunk, and cutting the first two characters drops the
            ' leading comma and space, so ", L , X " becomes "L , X ".
            If (strFranjaHoraria <> "") Then strFranjaHoraria = strFranjaHoraria.Substring(2)

            If HoraInicio.HasValue Then
                ' A TimeSpan under one day prints as hh:mm:ss, so Substring(0, 5) keeps hh:mm; for
                ' example, 08:30:00 gives "08:30".
                strFranjaHoraria = strFranjaHoraria & " (" & Me.HoraInicio.Value.ToString.Substring(0, 5) & " -"
            Else
                ' A missing start time is shown as the XX:XX placeholder so the bracketed part is
                ' still present.
                strFranjaHoraria = strFranjaHoraria & " (XX:XX - "
            End If

            If HoraFin.HasValue Then
                strFranjaHoraria = strFranjaHoraria & Me.HoraFin.Value.ToString.Substring(0, 5) & ")"
            Else
                strFranjaHoraria = strFranjaHoraria & "XX:XX)"
            End If
            'AÑADIR lugares al transporte
            strFranjaHoraria = strFranjaHoraria & " " & Lugares
            Return strFranjaHoraria
        End Get
    End Property

    ''' <summary>
    ''' Joins the Lugar of each related transporte in ascending Hora order, adding a ", " before
    ''' every item and removing it once from the front at the end. For example, place A at 08:00 and
    ''' place B at 07:30 give "B, A". An empty collection returns an empty string.
    ''' </summary>
    Public ReadOnly Property Lugares() As String
        Get
            Dim strLugares As String = ""
            For Each transporte In (From p In Me.transportes Order By p.Hora).ToList
                strLugares = strLugares & ", " & transporte.Lugar
            Next
            If strLugares.Length > 0 Then strLugares = strLugares.Substring(2)
            Return strLugares
        End Get
    End Property

    ''' <summary>
    ''' Lists the summed student count for each enabled day; for example, Lunes and Miercoles with
    ''' totals 3 and 5 give "L=3 X=5". Lunes assigns instead of appending because it always comes
    ''' first. When Lunes is off, the first appended item starts with a space that Trim removes, and
    ''' with no days set the result is an empty string.
    ''' </summary>
    Public ReadOnly Property NumeroAlumnos() As String
        Get
            Dim strNumeroAlumnos As String = ""
            If Me.Lunes = True Then strNumeroAlumnos = "L=" & Me.NumeroAlumnosLunes
            If Me.Martes = True Then strNumeroAlumnos = strNumeroAlumnos & " M=" & Me.NumeroAlumnosMartes
            If Me.Miercoles = True Then strNumeroAlumnos = strNumeroAlumnos & " X=" & Me.NumeroAlumnosMiercoles
            If Me.Jueves = True Then strNumeroAlumnos = strNumeroAlumnos & " J=" & Me.NumeroAlumnosJueves
            If Me.Viernes = True Then strNumeroAlumnos = strNumeroAlumnos & " V=" & Me.NumeroAlumnosViernes
            Return strNumeroAlumnos.Trim
        End Get
    End Property

    'Número de alumnos actuales matriculados en el transporte
    Public ReadOnly Property NumeroAlumnosActuales() As String
        Get
            ' Uses the same day-letter layout and trimming as NumeroAlumnos but reads the
            ' NumeroAlumnosActuales per-day totals.
            Dim strNumeroAlumnosActuales As String = ""
            If Me.Lunes = True Then strNumeroAlumnosActuales = "L=" & Me.NumeroAlumnosActualesLunes
            If Me.Martes = True Then strNumeroAlumnosActuales = strNumeroAlumnosActuales & " M=" & Me.NumeroAlumnosActualesMartes
            If Me.Miercoles = True Then strNumeroAlumnosActuales = strNumeroAlumnosActuales & " X=" & Me.NumeroAlumnosActualesMiercoles
            If Me.Jueves = True Then strNumeroAlumnosActuales = strNumeroAlumnosActuales & " J=" & Me.NumeroAlumnosActualesJueves
            If Me.Viernes = True Then strNumeroAlumnosActuales = strNumeroAlumnosActuales & " V=" & Me.NumeroAlumnosActualesViernes
            Return strNumeroAlumnosActuales.Trim
        End Get
    End Property
    ''' <summary>
    ''' Each per-day total sums the matching property over the related transportes and re-enumerates
    ''' the collection on every read; Sum returns 0 when there are none.
    ''' </summary>
    Public ReadOnly Property NumeroAlumnosLunes() As Integer
        Get
            Return Me.transportes.Sum(Function(x) x.NumeroAlumnosLunes)
        End Get
    End Property
    Public ReadOnly Property NumeroAlumnosMartes() As Integer
        Get
            Return Me.transportes.Sum(Function(x) x.NumeroAlumnosMartes)
        End Get
    End Property
    Public ReadOnly Property NumeroAlumnosMiercoles() As Integer
        Get
            Return Me.transportes.Sum(Function(x) x.NumeroAlumnosMiercoles)
        End Get
    End Property
    Public ReadOnly Property NumeroAlumnosJueves() As Integer
        Get
            Return Me.transportes.Sum(Function(x) x.NumeroAlumnosJueves)
        End Get
    End Property
    Public ReadOnly Property NumeroAlumnosViernes() As Integer
        Get
            Return Me.transportes.Sum(Function(x) x.NumeroAlumnosViernes)
        End Get
    End Property

    ''' <summary>
    ''' Applies the same summation to each transporte's current-enrolment count for the day.
    ''' </summary>
    Public ReadOnly Property NumeroAlumnosActualesLunes() As Integer
        Get
            Return Me.transportes.Sum(Function(x) x.NumeroAlumnosActualesLunes)
        End Get
    End Property
    Public ReadOnly Property NumeroAlumnosActualesMartes() As Integer
        Get
            Return Me.transportes.Sum(Function(x) x.NumeroAlumnosActualesMartes)
        End Get
    End Property
    Public ReadOnly Property NumeroAlumnosActualesMiercoles() As Integer
        Get
            Return Me.transportes.Sum(Function(x) x.NumeroAlumnosActualesMiercoles)
        End Get
    End Property
    Public ReadOnly Property NumeroAlumnosActualesJueves() As Integer
        Get
            Return Me.transportes.Sum(Function(x) x.NumeroAlumnosActualesJueves)
        End Get
    End Property
    Public ReadOnly Property NumeroAlumnosActualesViernes() As Integer
        Get
            Return Me.transportes.Sum(Function(x) x.NumeroAlumnosActualesViernes)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Full weekday names are each appended with a trailing ", ", and the last two characters are
    ''' then cut, so "Lunes, Jueves, " becomes "Lunes, Jueves". When no day is set, it returns the "
    ''' ** NO ASIGNADA **" marker, leading space included, instead of an empty string.
    ''' </summary>
    Public ReadOnly Property Dias() As String
        Get
            Dim strDias As String = ""
            If Me.Lunes Then strDias = "Lunes, "
            If Me.Martes Then strDias = strDias & "Martes, "
            If Me.Miercoles Then strDias = strDias & "Miercoles, "
            If Me.Jueves Then strDias = strDias & "Jueves, "
            If Me.Viernes Then strDias = strDias & "Viernes, "
            If (strDias <> "") Then strDias = strDias.Substring(0, strDias.Length - 2)
            If (strDias = "") Then Return " ** NO ASIGNADA **"
            Return strDias
        End Get
    End Property
End Class
