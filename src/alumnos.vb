' Models a student row of the calnoriaModel entity model as an Entity Framework EntityObject, and
' adds unmapped read-only properties that turn its columns and related rows into display values.
' Mapped column setters pass each new value through StructuralObject.SetValidValue between
' ReportPropertyChanging and ReportPropertyChanged, and navigation properties resolve related rows
' through the RelationshipManager by relationship and role name. The derived properties read those
' navigation properties, and several store their result in private fields on first read and never
' clear them, so later edits to the underlying columns are not reflected. ClaseActual is the one
' routine that fills the current and previous class, enrollment, NivelTrinity and course fields,
' and each getter for those values calls it first while _ClaseActualEstablecida is False.
' RellenaPropiedadesSL reads every read-only property of each student in a list so these stored
' values are filled in one pass.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5.Extensiones

''' <summary>
''' The entity is mapped to type alumnos of calnoriaModel. DataContract with IsReference True lets a
''' serialized graph that reaches the same student twice, for example through a related row pointing
''' back to it, keep one shared instance instead of failing on the cycle. Members without
''' DataMember, including every computed property and cache field, are left out of DataContract
''' serialization.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="alumnos")>
<DataContractAttribute(IsReference:=True)>
Public Class alumnos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject


#Region "Primitive Properties"

    ''' <summary>
    ''' Cache for NombreCompleto. It stays Nothing until the first read and is never reset, so a
    ''' later change to Apellidos or Nombre keeps the old text.
    ''' </summary>
    Private _NombreCompleto As String
    ''' <summary>
    ''' Becomes True only after ClaseActual finishes its lookup without an exception. While it is
    ''' False, every getter that depends on the fields below calls ClaseActual first, and nothing
    ''' sets it back to False.
    ''' </summary>
    Private _ClaseActualEstablecida As Boolean = False
    ''' <summary>
    ''' This field and the ones through _MatriculaAnterior are written only by ClaseActual and stay
    ''' Nothing when no row qualifies for them.
    ''' </summary>
    Private _ClaseActual As clases
    Private _NivelTrinityClaseActual As String
    Private _MatriculaActual As matriculas
    ''' <summary>
    ''' Filled only on the current-class branch of ClaseActual, so it stays Nothing for a student
    ''' without a current class.
    ''' </summary>
    Private _Curso As String
    Private _ClaseAnterior As alumnosclases
    Private _NivelTrinityClaseAnterior As String
    Private _MatriculaAnterior As matriculas
    ''' <summary>
    ''' Cache for CentroAcademico. An empty string, not Nothing, marks a student with no related
    ''' centre, so the lookup is not repeated.
    ''' </summary>
    Private _CentroAcademico As String
    ''' <summary>
    ''' Nullable so that Nothing can mean not yet computed. Once ImportePendiente stores a sum,
    ''' including 0, it is never recalculated.
    ''' </summary>
    Private _ImportePendiente? As Double
    Private _NombreCompletoMayusculas As String
    ''' <summary>
    ''' Seleccionado and the plain properties down to NumeroAlumnos have no EDM mapping and no
    ''' change reporting, so the change tracker never hears of them. Because they all have setters,
    ''' RellenaPropiedadesSL skips them.
    ''' </summary>
    Private _Seleccionado As Boolean = False
    Public Property Seleccionado As Boolean
        Get
            Return _Seleccionado
        End Get
        Set(value As Boolean)
            _Seleccionado = value
        End Set
    End Property

    Private _id As Integer
    ''' <summary>
    ''' id is independent of the key idAlumno, and nothing in this class copies one into the other.
    ''' </summary>
    Public Property id As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            _id = value
        End Set
    End Property

    Private _idClaseActual As Integer?
    ''' <summary>
    ''' idClaseActual and NombreClaseActual are filled only by callers; ClaseActual does not set
    ''' them.
    ''' </summary>
    Public Property idClaseActual As Integer?
        Get
            Return _idClaseActual
        End Get
        Set(value As Integer?)
            _idClaseActual = value
        End Set
    End Property

    Private _NombreClaseActual As String
    Public Property NombreClaseActual As String
        Get
            Return _NombreClaseActual
        End Get
        Set(value As String)
            _NombreClaseActual = value
        End Set
    End Property

    Private _idClaseOriginal As Integer?
    ''' <summary>
    ''' Also filled only by callers, with no link to the lookup in ClaseActual.
    ''' </summary>
    Public Property idClaseOriginal As Integer?
        Get
            Return _idClaseOriginal
        End Get
        Set(value As Integer?)
            _idClaseOriginal = value
        End Set
    End Property

    Private _NumeroAlumnos As Integer = 0
    ''' <summary>
    ''' Starts at 0 and changes only when a caller assigns it.
    ''' </summary>
    Public Property NumeroAlumnos As Integer
        Get
            Return _NumeroAlumnos
        End Get
        Set(value As Integer)
            _NumeroAlumnos = value
        End Set
    End Property

    Public ReadOnly Property DireccionCompleta As String
        Get
            ' Rebuilt on every read by joining Direccion and CodigoPostal with a space, then
            ' appending " - municipality" and " (province)" when those related rows are present.
            ' Example: Direccion "C/ A 1", CodigoPostal "12345", municipality "M" and province "P"
            ' give "C/ A 1 12345 - M (P)".
            Dim _DireccionCompleta As String = Direccion.NothingAVacio & " " & CodigoPostal.NothingAVacio

            ' Uses the municipality of the alumnos_municipios relationship, not the billing one in
            ' municipios1. When it is Nothing, the province is skipped as well.
            If municipios IsNot Nothing Then
                _DireccionCompleta &= " - " & municipios.Nombre

                If municipios.provincias IsNot Nothing Then
                    ' municipios() with parentheses reads the same property as municipios.
                    _DireccionCompleta &= " (" & municipios().provincias.Nombre & ")"
                End If
            End If

            ' Not cached, so it follows any change to the address columns or related rows.
            Return _DireccionCompleta
        End Get
    End Property

    Public ReadOnly Property NombreCompleto As String
        Get
            ' Built once and cached in _NombreCompleto.
            If _NombreCompleto Is Nothing Then
                Dim Nombre As String = ""
                ' Lowercases "Apellidos, Nombre" and splits it on single spaces, so the comma
                ' stays attached to the last surname word. Example: Apellidos "ABC  DEF" and
                ' Nombre "GHI" give "abc  def, ghi" and the pieces "abc", "", "def," and "ghi".
                Dim _Lista = (Apellidos.NothingAVacio & ", " & Me.Nombre.NothingAVacio).ToLower.Split(" "c)

                ' Skips the empty pieces left by repeated spaces, which also keeps First from
                ' throwing on an empty string.
                For Each _Palabra As String In _Lista.Where(Function(x) x <> "")
                    ' Uppercases the first character, keeps the rest lowercase and adds one space
                    ' after each word, so the example becomes "Abc Def, Ghi ". ToLower and ToUpper
                    ' follow the current culture.
                    Nombre &= _Palabra.First.ToString.ToUpper & String.Join("", _Palabra.Skip(1)) & " "
                Next

                ' Trim drops the final space, which gives "Abc Def, Ghi".
                _NombreCompleto = Nombre.Trim
            End If

            Return _NombreCompleto
        End Get
    End Property

    Public ReadOnly Property NombreCompletoMayusculas As String
        Get
            ' Unlike NombreCompleto, this keeps the original case and is rebuilt on each read
            ' without being stored, so it tracks edits to Apellidos and Nombre while
            ' _NombreCompletoMayusculas is Nothing. Example: Apellidos "ABC DEF" and Nombre "GHI"
            ' give "ABC DEF, GHI".
            If _NombreCompletoMayusculas Is Nothing Then
                Return Apellidos.NothingAVacio & ", " & Me.Nombre.NothingAVacio
            Else
                Return _NombreCompletoMayusculas
            End If
        End Get
    End Property

    ''' <summary>
    ''' Devuelve un objeto clases, que contiene la clase a la que está asignado actualmente el alumno
    ''' </summary>
    Public ReadOnly Property ClaseActual As clases
        Get
            ' Any exception in the lookup, such as a class row whose enrollment or course is
            ' Nothing, ends in the Catch and returns Nothing.
            Try
                If _ClaseActualEstablecida = False Then
                    ' Only rows with no FechaBaja, not ComoRefuerzo and a course description
                    ' without "SUMMER" count. String.Contains compares ordinally, so "Summer" or
                    ' "summer" is not excluded. Rows are sorted by newest course start first, then
                    ' latest FechaInscripcion, so two rows in the same course resolve to the most
                    ' recent sign-up. AndAlso stops at the first failing test, so a row that
                    ' already has a FechaBaja never reads its matriculas or cursos.
                    Dim _Clases = alumnosclases _
                        .Where(Function(x) x.FechaBaja Is Nothing AndAlso x.ComoRefuerzo = False AndAlso Not x.matriculas.cursos.Descripcion.Contains("SUMMER")) _
                        .OrderByDescending(Function(x) x.matriculas.cursos.FechaInicio) _
                        .ThenByDescending(Function(x) x.FechaInscripcion)

                    ' _Clases is a query, not a list, so each Count, index and First call below
                    ' runs the filter and sort again over alumnosclases. Indexing it with (0) or
                    ' (1) reads the element at that position in the sorted order.
                    If _Clases.Count > 0 Then
                        ' Compares the course end with the current date and time. If FechaFin is
                        ' Nothing, the comparison gives Nothing, which If treats as False, so that
                        ' row goes to the previous-class branch.
                        If _Clases(0).matriculas.cursos.FechaFin >= Now Then
                            ' The newest qualifying row counts as current only while its course
                            ' has not ended. Its enrollment and class are stored.
                            _MatriculaActual = _Clases.First.matriculas
                            _ClaseActual = _Clases.First().clases
                            ' Reads the NivelTrinity description only when the class has
                            ' idNivelTrinity; otherwise the field stays Nothing.
                            If _ClaseActual.idNivelTrinity IsNot Nothing Then
                                _NivelTrinityClaseActual = _ClaseActual.nivelestrinity.Descripcion
                            End If
                            ' The course name comes from the class's own cursos row, which may
                            ' differ from the enrollment course used in the date test above.
                            _Curso = _ClaseActual.cursos.Descripcion
                        Else
                            ' When even the newest row's course has ended, the student has no
                            ' current class. That row is recorded as the previous one, and older
                            ' rows are ignored.
                            _ClaseAnterior = _Clases(0)
                            _MatriculaAnterior = _ClaseAnterior.matriculas
                            If _ClaseAnterior.clases.idNivelTrinity IsNot Nothing Then
                                _NivelTrinityClaseAnterior = _ClaseAnterior.clases.nivelestrinity.Descripcion
                            End If
                        End If
                    End If

                    ' When there is a current class, the second row in the same order becomes the
                    ' previous class. Example: row A in a course ending in the future and row B in
                    ' an older course give current A and previous B. If A's course had already
                    ' ended, A would be previous and B would be ignored.
                    If _Clases.Count > 1 AndAlso _Clases(0).matriculas.cursos.FechaFin >= Now Then
                        _ClaseAnterior = _Clases(1)
                        _MatriculaAnterior = _ClaseAnterior.matriculas
                        If _ClaseAnterior.clases.idNivelTrinity IsNot Nothing Then
                            _NivelTrinityClaseAnterior = _ClaseAnterior.clases.nivelestrinity.Descripcion
                        End If
                    End If

                    ' Fallback for a student with no current class: an enrollment still counts
                    ' when its course ends now or later and it has no FechaBaja. GetValueOrDefault
                    ' turns a missing FechaFin into Date.MinValue, so such enrollments never
                    ' qualify. MatriculaActual can therefore be set while ClaseActual is Nothing.
                    If _MatriculaActual Is Nothing Then
                        ' Any only checks that a match exists; the same filter then runs again to
                        ' pick one.
                        If matriculas.Any(Function(x) x.cursos.FechaFin.GetValueOrDefault >= Now And x.FechaBaja Is Nothing) Then
                            ' Among the qualifying enrollments, the one with the latest Fecha
                            ' wins.
                            _MatriculaActual = matriculas _
                              .Where(Function(x) x.cursos.FechaFin.GetValueOrDefault >= Now And x.FechaBaja Is Nothing) _
                              .OrderByDescending(Function(x) x.Fecha).First
                        End If
                    End If

                    ' Set last, so a failure anywhere above leaves the flag False and the next
                    ' read repeats the lookup. Fields assigned before the failure keep their
                    ' values.
                    _ClaseActualEstablecida = True
                End If

                ' Later reads return the stored class without running the lookup again.
                Return _ClaseActual
            Catch ex As Exception
                ' Callers cannot tell a failed lookup from a student without a current class,
                ' because both return Nothing.
                Return Nothing
            End Try
        End Get
    End Property

    Public ReadOnly Property MatriculaActual As matriculas
        Get
            ' ClaseActual is read only to fill _MatriculaActual and the other stored fields; the
            ' class it returns is discarded.
            If _ClaseActualEstablecida = False Then
                Dim Dummy = ClaseActual
            End If

            ' May hold the fallback enrollment from ClaseActual even when there is no current
            ' class.
            Return _MatriculaActual
        End Get
    End Property

    Public ReadOnly Property MatriculaAnterior As matriculas
        Get
            ' Uses the same trigger as MatriculaActual and returns the enrollment of the previous
            ' class row, or Nothing.
            If _ClaseActualEstablecida = False Then
                Dim Dummy = ClaseActual
            End If

            Return _MatriculaAnterior
        End Get
    End Property

    Public ReadOnly Property ClaseAnterior As alumnosclases
        Get
            ' Returns the whole alumnosclases row of the previous class, not only its clases
            ' entity.
            If _ClaseActualEstablecida = False Then
                Dim Dummy = ClaseActual
            End If

            Return _ClaseAnterior
        End Get
    End Property

    Public ReadOnly Property Edad As Integer?
        Get
            If FechaNacimiento IsNot Nothing Then
                ' Counts whole years by dividing days by 365.25 and rounding down. Example: 3652
                ' days gives 9.998 and so 9, and 3653 days gives 10.001 and so 10. Not cached, so
                ' it moves with today's date, and a future birth date gives a negative age.
                Return CInt(Math.Floor(Date.Today.Subtract(FechaNacimiento.Value).TotalDays / 365.25))
            Else
                ' A student without FechaNacimiento has no age, rather than 0.
                Return Nothing
            End If
        End Get
    End Property

    Public ReadOnly Property NivelTrinityClaseActual As String
        Get
            ' Filled only when ClaseActual found a current class whose idNivelTrinity is set.
            If _ClaseActualEstablecida = False Then
                Dim Dummy = ClaseActual
            End If

            Return _NivelTrinityClaseActual
        End Get
    End Property

    Public ReadOnly Property NivelTrinityClaseAnterior As String
        Get
            ' Read from the previous class row's clases entity, not from idNivelTrinityAnt.
            If _ClaseActualEstablecida = False Then
                Dim Dummy = ClaseActual
            End If

            Return _NivelTrinityClaseAnterior
        End Get
    End Property

    Public ReadOnly Property CentroAcademico As String
        Get
            ' Stored on first read, so a centre linked afterwards is not picked up once the empty
            ' string has been cached.
            If _CentroAcademico Is Nothing Then
                If centrosacademicos IsNot Nothing Then
                    _CentroAcademico = Me.centrosacademicos.Descripcion
                Else
                    _CentroAcademico = ""
                End If
            End If

            Return _CentroAcademico
        End Get
    End Property

    Public ReadOnly Property Curso As String
        Get
            ' Nothing when ClaseActual found no current class, even if its fallback found an
            ' enrollment.
            If _ClaseActualEstablecida = False Then
                Dim Dummy = ClaseActual
            End If

            Return _Curso
        End Get
    End Property

    Public ReadOnly Property ImportePendiente As Double?
        Get
            If _ImportePendiente Is Nothing Then

                ' Adds up ImportePendiente over the student's invoices, and skipping zeros does
                ' not change the total. Example: pending amounts 50, 0 and -20 give 30. With no
                ' invoices, Sum returns 0, which is cached like any other total.
                _ImportePendiente = facturas _
                    .Where(Function(x) x.ImportePendiente <> 0) _
                    .Sum(Function(x) x.ImportePendiente)
            End If

            Return _ImportePendiente
        End Get
    End Property

    Public ReadOnly Property AñoAlta As Integer?
        Get
            ' A missing FechaAlta gives 0, not Nothing, even though the type allows Nothing.
            If FechaAlta IsNot Nothing Then
                Return FechaAlta.Value.Year
            Else
                Return 0
            End If
        End Get
    End Property

    Public Shared Sub RellenaPropiedadesSL(Query As List(Of alumnos))
        ' Reads every read-only property of each student in the list so that the cached values
        ' above are stored on each object, including names, class lookup, centre and pending
        ' amount. The values read are thrown away.
        Try
            If Query.Count > 0 Then
                ' The property list comes from the first element's runtime type and is reused for
                ' all elements. GetProperties returns public instance properties, including
                ' read-only ones inherited from the base type.
                Dim Propiedades = Query.First.GetType.GetProperties

                For Each _Elemento As alumnos In Query
                    ' Reads only properties without a setter. Seleccionado, the mapped columns and
                    ' the navigation properties all have setters, so they are skipped.
                    For Each _Propiedad In Propiedades.Where(Function(x) x.CanWrite = False)
                        ' Looks up each property again by name on the element's own type and reads
                        ' it, discarding the value.
                        _Elemento.GetType.GetProperty(_Propiedad.Name).GetValue(_Elemento)
                    Next
                Next
            End If
        Catch ex As Exception
            ' Any exception, including one from a Nothing list, ends the whole loop and leaves
            ' later students unfilled. Only the message goes to the debug output.
            Debug.Write(ex.Message)
        End Try
    End Sub

    Public ReadOnly Property SexoIngles As String
        Get
            ' Or evaluates every comparison. Visual Basic compares Nothing with a string as an
            ' empty string, so no exception occurs. Nothing, an empty string and "HOMBRE" give
            ' "MALE", and any other value gives "FEMALE".
            If Sexo Is Nothing Or Sexo = "HOMBRE" Or Sexo = "" Then
                Return "MALE"
            Else
                Return "FEMALE"
            End If

        End Get
    End Property

    Public ReadOnly Property RefuerzosPendientes As List(Of clasesrefuerzo)
        Get
            ' Uses today at midnight, so sessions dated earlier today still count as pending.
            Dim d As Date = Now.Date
            ' Keeps links without FechaBaja whose session is today or later, and drops sessions
            ' whose type Codigo is "TIPREF.REFUERZO"; sessions with no type are kept. The If
            ' operator reads enumeraciones only when idTipoRefuerzo is set, while And evaluates
            ' the other conditions for every row. A new list is built on each read.
            Return alumnosrefuerzos _
                .Where(Function(x) x.clasesrefuerzo.Fecha >= d And x.FechaBaja Is Nothing And
                    If(x.clasesrefuerzo.idTipoRefuerzo IsNot Nothing, x.clasesrefuerzo.enumeraciones.Codigo <> "TIPREF.REFUERZO", True)) _
                .Select(Function(x) x.clasesrefuerzo).ToList
        End Get
    End Property

#End Region


#Region "Factory Method"

    ''' <summary>
    ''' Sets only the key and the other non-nullable column. Every remaining property keeps its
    ''' default until assigned.
    ''' </summary>
    Public Shared Function Createalumnos(idAlumno As Integer, omitirMensajesMoviles As Boolean) As alumnos
        Dim _Alumno As alumnos = New alumnos
        ' Goes through the key setter, which reports a change only when the value differs from the
        ' initial 0.
        _Alumno.idAlumno = idAlumno
        _Alumno.OmitirMensajesMoviles = omitirMensajesMoviles
        Return _Alumno
    End Function

#End Region


#Region "Scalar Properties"

    Private _idAlumno As Integer
    ''' <summary>
    ''' Marked as the entity key and not nullable in the model.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAlumno As Integer
        Get
            Return _idAlumno
        End Get
        Set
            ' Unlike the other column setters, this one skips change reporting when the value is
            ' unchanged.
            If _idAlumno <> Value Then
                ReportPropertyChanging("idAlumno")
                ' SetValidValue returns the value to store, wrapped in the same changing and
                ' changed notifications as the other columns.
                _idAlumno = StructuralObject.SetValidValue(Value, "idAlumno")
                ReportPropertyChanged("idAlumno")
            End If
        End Set
    End Property

    Private _FechaAlta As Date?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAlta As Date?
        Get
            Return _FechaAlta
        End Get
        Set
            ' Reports a change on every assignment, even when the new value equals the stored one.
            ' AñoAlta reads this column.
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(Value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    Private _FechaBaja As Date?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja As Date?
        Get
            Return _FechaBaja
        End Get
        Set
            ' This is the student's own FechaBaja. ClaseActual filters on the FechaBaja of each
            ' class row and enrollment instead.
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(Value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    Private _FechaNacimiento As Date?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaNacimiento As Date?
        Get
            Return _FechaNacimiento
        End Get
        Set
            ' Edad reads this value again on each call.
            ReportPropertyChanging("FechaNacimiento")
            _FechaNacimiento = StructuralObject.SetValidValue(Value, "FechaNacimiento")
            ReportPropertyChanged("FechaNacimiento")
        End Set
    End Property

    Private _ObservacionesBaja As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ObservacionesBaja As String
        Get
            Return _ObservacionesBaja
        End Get
        Set
            ReportPropertyChanging("ObservacionesBaja")
            ' The True argument passes isNullable, matching IsNullable:=True in the attribute, so
            ' Nothing is stored as given.
            _ObservacionesBaja = StructuralObject.SetValidValue(Value, True, "ObservacionesBaja")
            ReportPropertyChanged("ObservacionesBaja")
        End Set
    End Property

    Private _DocumentoIdentidad As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentoIdentidad As String
        Get
            Return _DocumentoIdentidad
        End Get
        Set
            ReportPropertyChanging("DocumentoIdentidad")
            _DocumentoIdentidad = StructuralObject.SetValidValue(Value, True, "DocumentoIdentidad")
            ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property

    Private _Apellidos As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Apellidos As String
        Get
            Return _Apellidos
        End Get
        Set
            ' Apellidos feeds NombreCompleto, which is cached on first read, and
            ' NombreCompletoMayusculas, which is rebuilt each time.
            ReportPropertyChanging("Apellidos")
            _Apellidos = StructuralObject.SetValidValue(Value, True, "Apellidos")
            ReportPropertyChanged("Apellidos")
        End Set
    End Property

    Private _Nombre As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre As String
        Get
            Return _Nombre
        End Get
        Set
            ' Same as Apellidos: a change here after NombreCompleto was first read does not reach
            ' that cached text.
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(Value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    Private _Sexo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Sexo As String
        Get
            Return _Sexo
        End Get
        Set
            ' SexoIngles maps this text to MALE or FEMALE.
            ReportPropertyChanging("Sexo")
            _Sexo = StructuralObject.SetValidValue(Value, True, "Sexo")
            ReportPropertyChanged("Sexo")
        End Set
    End Property

    Private _Direccion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Direccion As String
        Get
            Return _Direccion
        End Get
        Set
            ' DireccionCompleta combines this column with CodigoPostal.
            ReportPropertyChanging("Direccion")
            _Direccion = StructuralObject.SetValidValue(Value, True, "Direccion")
            ReportPropertyChanged("Direccion")
        End Set
    End Property

    Private _CodigoMunicipio As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipio As String
        Get
            Return _CodigoMunicipio
        End Get
        Set
            ' A plain column. DireccionCompleta uses the municipios navigation property, not this
            ' code.
            ReportPropertyChanging("CodigoMunicipio")
            _CodigoMunicipio = StructuralObject.SetValidValue(Value, True, "CodigoMunicipio")
            ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property

    Private _CodigoPostal As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostal As String
        Get
            Return _CodigoPostal
        End Get
        Set
            ReportPropertyChanging("CodigoPostal")
            _CodigoPostal = StructuralObject.SetValidValue(Value, True, "CodigoPostal")
            ReportPropertyChanged("CodigoPostal")
        End Set
    End Property

    Private _Tlf1 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tlf1 As String
        Get
            Return _Tlf1
        End Get
        Set
            ' Tlf1 to Tlf3, email1 and email2 are independent columns, and nothing in this class
            ' chooses between them.
            ReportPropertyChanging("Tlf1")
            _Tlf1 = StructuralObject.SetValidValue(Value, True, "Tlf1")
            ReportPropertyChanged("Tlf1")
        End Set
    End Property

    Private _Tlf2 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tlf2 As String
        Get
            Return _Tlf2
        End Get
        Set
            ReportPropertyChanging("Tlf2")
            _Tlf2 = StructuralObject.SetValidValue(Value, True, "Tlf2")
            ReportPropertyChanged("Tlf2")
        End Set
    End Property

    Private _Tlf3 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tlf3 As String
        Get
            Return _Tlf3
        End Get
        Set
            ReportPropertyChanging("Tlf3")
            _Tlf3 = StructuralObject.SetValidValue(Value, True, "Tlf3")
            ReportPropertyChanged("Tlf3")
        End Set
    End Property

    Private _email1 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email1 As String
        Get
            Return _email1
        End Get
        Set
            ReportPropertyChanging("email1")
            _email1 = StructuralObject.SetValidValue(Value, True, "email1")
            ReportPropertyChanged("email1")
        End Set
    End Property

    Private _email2 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property email2 As String
        Get
            Return _email2
        End Get
        Set
            ReportPropertyChanging("email2")
            _email2 = StructuralObject.SetValidValue(Value, True, "email2")
            ReportPropertyChanged("email2")
        End Set
    End Property

    Private _IBAN As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBAN As String
        Get
            Return _IBAN
        End Get
        Set
            ReportPropertyChanging("IBAN")
            _IBAN = StructuralObject.SetValidValue(Value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property

    Private _TitularCuentaBancaria As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TitularCuentaBancaria As String
        Get
            Return _TitularCuentaBancaria
        End Get
        Set
            ReportPropertyChanging("TitularCuentaBancaria")
            _TitularCuentaBancaria = StructuralObject.SetValidValue(Value, True, "TitularCuentaBancaria")
            ReportPropertyChanged("TitularCuentaBancaria")
        End Set
    End Property

    Private _FechaCreacion As Date?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCreacion As Date?
        Get
            Return _FechaCreacion
        End Get
        Set
            ' FechaCreacion, FechaModificacion, idUsuarioCreador and idUsuarioModificador are
            ' assigned only by callers. The usuarios and usuarios1 navigation properties are
            ' resolved separately.
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(Value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    Private _FechaModificacion As Date?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaModificacion As Date?
        Get
            Return _FechaModificacion
        End Get
        Set
            ReportPropertyChanging("FechaModificacion")
            _FechaModificacion = StructuralObject.SetValidValue(Value, "FechaModificacion")
            ReportPropertyChanged("FechaModificacion")
        End Set
    End Property

    Private _idCausaBaja As Integer?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaBaja As Integer?
        Get
            Return _idCausaBaja
        End Get
        Set
            ' Sits beside the enumeraciones navigation of the alumnos_causabaja relationship, and
            ' this class keeps no link between the two.
            ReportPropertyChanging("idCausaBaja")
            _idCausaBaja = StructuralObject.SetValidValue(Value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property

    Private _NombrePadre As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombrePadre As String
        Get
            Return _NombrePadre
        End Get
        Set
            ReportPropertyChanging("NombrePadre")
            _NombrePadre = StructuralObject.SetValidValue(Value, True, "NombrePadre")
            ReportPropertyChanged("NombrePadre")
        End Set
    End Property

    Private _NombreMadre As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreMadre As String
        Get
            Return _NombreMadre
        End Get
        Set
            ReportPropertyChanging("NombreMadre")
            _NombreMadre = StructuralObject.SetValidValue(Value, True, "NombreMadre")
            ReportPropertyChanged("NombreMadre")
        End Set
    End Property

    Private _idCentroAcademico As Integer?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroAcademico As Integer?
        Get
            Return _idCentroAcademico
        End Get
        Set
            ' CentroAcademico reads the centrosacademicos navigation property, not this id.
            ReportPropertyChanging("idCentroAcademico")
            _idCentroAcademico = StructuralObject.SetValidValue(Value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property

    Private _idUsuarioCreador As Integer?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador As Integer?
        Get
            Return _idUsuarioCreador
        End Get
        Set
            ReportPropertyChanging("idUsuarioCreador")
            _idUsuarioCreador = StructuralObject.SetValidValue(Value, "idUsuarioCreador")
            ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property

    Private _idUsuarioModificador As Integer?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador As Integer?
        Get
            Return _idUsuarioModificador
        End Get
        Set
            ReportPropertyChanging("idUsuarioModificador")
            _idUsuarioModificador = StructuralObject.SetValidValue(Value, "idUsuarioModificador")
            ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property

    Private _DocumentoIdentidadFacturacion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DocumentoIdentidadFacturacion As String
        Get
            Return _DocumentoIdentidadFacturacion
        End Get
        Set
            ' The Facturacion columns are kept apart from the home address, and DireccionCompleta
            ' uses only the home address.
            ReportPropertyChanging("DocumentoIdentidadFacturacion")
            _DocumentoIdentidadFacturacion = StructuralObject.SetValidValue(Value, True, "DocumentoIdentidadFacturacion")
            ReportPropertyChanged("DocumentoIdentidadFacturacion")
        End Set
    End Property

    Private _RazonSocialFacturacion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RazonSocialFacturacion As String
        Get
            Return _RazonSocialFacturacion
        End Get
        Set
            ReportPropertyChanging("RazonSocialFacturacion")
            _RazonSocialFacturacion = StructuralObject.SetValidValue(Value, True, "RazonSocialFacturacion")
            ReportPropertyChanged("RazonSocialFacturacion")
        End Set
    End Property

    Private _DireccionFacturacion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DireccionFacturacion As String
        Get
            Return _DireccionFacturacion
        End Get
        Set
            ReportPropertyChanging("DireccionFacturacion")
            _DireccionFacturacion = StructuralObject.SetValidValue(Value, True, "DireccionFacturacion")
            ReportPropertyChanged("DireccionFacturacion")
        End Set
    End Property

    Private _CodigoMunicipioFacturacion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoMunicipioFacturacion As String
        Get
            Return _CodigoMunicipioFacturacion
        End Get
        Set
            ' Billing municipality code. municipios1 is the navigation property of the billing
            ' relationship.
            ReportPropertyChanging("CodigoMunicipioFacturacion")
            _CodigoMunicipioFacturacion = StructuralObject.SetValidValue(Value, True, "CodigoMunicipioFacturacion")
            ReportPropertyChanged("CodigoMunicipioFacturacion")
        End Set
    End Property

    Private _CodigoPostalFacturacion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostalFacturacion As String
        Get
            Return _CodigoPostalFacturacion
        End Get
        Set
            ReportPropertyChanging("CodigoPostalFacturacion")
            _CodigoPostalFacturacion = StructuralObject.SetValidValue(Value, True, "CodigoPostalFacturacion")
            ReportPropertyChanged("CodigoPostalFacturacion")
        End Set
    End Property

    Private _idCentroEstudiosActual As Integer?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroEstudiosActual As Integer?
        Get
            Return _idCentroEstudiosActual
        End Get
        Set
            ReportPropertyChanging("idCentroEstudiosActual")
            _idCentroEstudiosActual = StructuralObject.SetValidValue(Value, "idCentroEstudiosActual")
            ReportPropertyChanged("idCentroEstudiosActual")
        End Set
    End Property

    Private _CursoActual As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CursoActual As String
        Get
            Return _CursoActual
        End Get
        Set
            ReportPropertyChanging("CursoActual")
            _CursoActual = StructuralObject.SetValidValue(Value, True, "CursoActual")
            ReportPropertyChanged("CursoActual")
        End Set
    End Property

    Private _LetraCursoActual As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property LetraCursoActual As String
        Get
            Return _LetraCursoActual
        End Get
        Set
            ReportPropertyChanging("LetraCursoActual")
            _LetraCursoActual = StructuralObject.SetValidValue(Value, True, "LetraCursoActual")
            ReportPropertyChanged("LetraCursoActual")
        End Set
    End Property

    Private _idFormaPago As Integer?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFormaPago As Integer?
        Get
            Return _idFormaPago
        End Get
        Set
            ' idFormaPago and idTipoIRPF sit beside enumeraciones1 and enumeraciones2, which are
            ' resolved through their own relationships.
            ReportPropertyChanging("idFormaPago")
            _idFormaPago = StructuralObject.SetValidValue(Value, "idFormaPago")
            ReportPropertyChanged("idFormaPago")
        End Set
    End Property

    Private _idTipoIRPF As Integer?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoIRPF As Integer?
        Get
            Return _idTipoIRPF
        End Get
        Set
            ReportPropertyChanging("idTipoIRPF")
            _idTipoIRPF = StructuralObject.SetValidValue(Value, "idTipoIRPF")
            ReportPropertyChanged("idTipoIRPF")
        End Set
    End Property

    Private _FechaMandato As Date?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaMandato As Date?
        Get
            Return _FechaMandato
        End Get
        Set
            ReportPropertyChanging("FechaMandato")
            _FechaMandato = StructuralObject.SetValidValue(Value, "FechaMandato")
            ReportPropertyChanged("FechaMandato")
        End Set
    End Property

    Private _idFicheroFoto As Integer?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroFoto As Integer?
        Get
            Return _idFicheroFoto
        End Get
        Set
            ReportPropertyChanging("idFicheroFoto")
            _idFicheroFoto = StructuralObject.SetValidValue(Value, "idFicheroFoto")
            ReportPropertyChanged("idFicheroFoto")
        End Set
    End Property

    Private _idSerieFacturaEspecifica As Integer?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSerieFacturaEspecifica As Integer?
        Get
            Return _idSerieFacturaEspecifica
        End Get
        Set
            ReportPropertyChanging("idSerieFacturaEspecifica")
            _idSerieFacturaEspecifica = StructuralObject.SetValidValue(Value, "idSerieFacturaEspecifica")
            ReportPropertyChanged("idSerieFacturaEspecifica")
        End Set
    End Property

    Private _idNivelTrinityAnt As Integer?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idNivelTrinityAnt As Integer?
        Get
            Return _idNivelTrinityAnt
        End Get
        Set
            ' Independent of the level found by ClaseActual; neither one updates the other.
            ReportPropertyChanging("idNivelTrinityAnt")
            _idNivelTrinityAnt = StructuralObject.SetValidValue(Value, "idNivelTrinityAnt")
            ReportPropertyChanged("idNivelTrinityAnt")
        End Set
    End Property

    Private _Codigo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set
            ReportPropertyChanging("Codigo")
            _Codigo = StructuralObject.SetValidValue(Value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    Private _Pasaporte As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Pasaporte As String
        Get
            Return _Pasaporte
        End Get
        Set
            ReportPropertyChanging("Pasaporte")
            _Pasaporte = StructuralObject.SetValidValue(Value, True, "Pasaporte")
            ReportPropertyChanged("Pasaporte")
        End Set
    End Property

    Private _FechaCaducidadPasaporte As Date?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCaducidadPasaporte As Date?
        Get
            Return _FechaCaducidadPasaporte
        End Get
        Set
            ReportPropertyChanging("FechaCaducidadPasaporte")
            _FechaCaducidadPasaporte = StructuralObject.SetValidValue(Value, "FechaCaducidadPasaporte")
            ReportPropertyChanged("FechaCaducidadPasaporte")
        End Set
    End Property

    Private _FechaPrimeraMatricula As Date?
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPrimeraMatricula As Date?
        Get
            Return _FechaPrimeraMatricula
        End Get
        Set
            ReportPropertyChanging("FechaPrimeraMatricula")
            _FechaPrimeraMatricula = StructuralObject.SetValidValue(Value, "FechaPrimeraMatricula")
            ReportPropertyChanged("FechaPrimeraMatricula")
        End Set
    End Property

    Private _OmitirMensajesMoviles As Boolean
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property OmitirMensajesMoviles As Boolean
        Get
            Return _OmitirMensajesMoviles
        End Get
        Set
            ' Not nullable in the model. Createalumnos sets it together with the key.
            ReportPropertyChanging("OmitirMensajesMoviles")
            _OmitirMensajesMoviles = StructuralObject.SetValidValue(Value, "OmitirMensajesMoviles")
            ReportPropertyChanged("OmitirMensajesMoviles")
        End Set
    End Property

    Private _ObservacionesMedicas As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ObservacionesMedicas As String
        Get
            Return _ObservacionesMedicas
        End Get
        Set
            ReportPropertyChanging("ObservacionesMedicas")
            _ObservacionesMedicas = StructuralObject.SetValidValue(Value, True, "ObservacionesMedicas")
            ReportPropertyChanged("ObservacionesMedicas")
        End Set
    End Property

    Private _Codigo2 As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo2 As String
        Get
            Return _Codigo2
        End Get
        Set
            ReportPropertyChanging("Codigo2")
            _Codigo2 = StructuralObject.SetValidValue(Value, True, "Codigo2")
            ReportPropertyChanged("Codigo2")
        End Set
    End Property

    Private _EmailAlumno As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EmailAlumno As String
        Get
            Return _EmailAlumno
        End Get
        Set
            ReportPropertyChanging("EmailAlumno")
            _EmailAlumno = StructuralObject.SetValidValue(Value, True, "EmailAlumno")
            ReportPropertyChanged("EmailAlumno")
        End Set
    End Property

#End Region


#Region "Foreign Keys"

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_causabaja", "enumeraciones")>
    Public Property enumeraciones As enumeraciones
        Get
            ' Resolves the related row of relationship alumnos_causabaja in role enumeraciones.
            ' enumeraciones1 and enumeraciones2 return the same type through other relationships,
            ' so the relationship name, not the type, chooses the row.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_causabaja", "enumeraciones").Value
        End Get
        Set
            ' Assigning Value replaces the related row in this relationship, and assigning Nothing
            ' removes it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_causabaja", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable False hides the reference from property grids, and DataMember keeps it in
    ''' DataContract serialization.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property enumeracionesReference As EntityReference(Of enumeraciones)
        Get
            ' Returns the EntityReference itself, so callers can check IsLoaded or call Load on
            ' it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_causabaja", "enumeraciones")
        End Get
        Set
            ' A Nothing value is ignored and the current reference stays. Otherwise the given
            ' reference is attached to this entity for the same relationship and role.
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_causabaja", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_centroacademico", "centrosacademicos")>
    Public Property centrosacademicos As centrosacademicos
        Get
            ' CentroAcademico reads this property once and caches its description.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.alumnos_centroacademico", "centrosacademicos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.alumnos_centroacademico", "centrosacademicos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property centrosacademicosReference As EntityReference(Of centrosacademicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.alumnos_centroacademico", "centrosacademicos")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.alumnos_centroacademico", "centrosacademicos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_centrosescolares", "centrosescolares")>
    Public Property centrosescolares As centrosescolares
        Get
            ' Related centrosescolares row of this student; no computed property here reads it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.alumnos_centrosescolares", "centrosescolares").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.alumnos_centrosescolares", "centrosescolares").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property centrosescolaresReference As EntityReference(Of centrosescolares)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.alumnos_centrosescolares", "centrosescolares")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosescolares)("calnoriaModel.alumnos_centrosescolares", "centrosescolares", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_ficheros", "ficheros")>
    Public Property ficheros As ficheros
        Get
            ' Related ficheros row. idFicheroFoto is a separate column that this class does not
            ' tie to it.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.alumnos_ficheros", "ficheros").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.alumnos_ficheros", "ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property ficherosReference As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("calnoriaModel.alumnos_ficheros", "ficheros")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("calnoriaModel.alumnos_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_formapago", "enumeraciones")>
    Public Property enumeraciones1 As enumeraciones
        Get
            ' Same type as enumeraciones, but reached through alumnos_formapago.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_formapago", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_formapago", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property enumeraciones1Reference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_formapago", "enumeraciones")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_formapago", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_municipios", "municipios")>
    Public Property municipios As municipios
        Get
            ' Home-address municipality read by DireccionCompleta. municipios1 holds the billing
            ' one.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.alumnos_municipios", "municipios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.alumnos_municipios", "municipios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property municipiosReference As EntityReference(Of municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.alumnos_municipios", "municipios")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of municipios)("calnoriaModel.alumnos_municipios", "municipios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_municipiosfacturacion", "municipios")>
    Public Property municipios1 As municipios
        Get
            ' Billing municipality through alumnos_municipiosfacturacion; it shares its type with
            ' municipios.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.alumnos_municipiosfacturacion", "municipios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.alumnos_municipiosfacturacion", "municipios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property municipios1Reference As EntityReference(Of municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("calnoriaModel.alumnos_municipiosfacturacion", "municipios")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of municipios)("calnoriaModel.alumnos_municipiosfacturacion", "municipios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_seriesfacturas", "seriesfacturas")>
    Public Property seriesfacturas As seriesfacturas
        Get
            ' Related invoice series through alumnos_seriesfacturas.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.alumnos_seriesfacturas", "seriesfacturas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.alumnos_seriesfacturas", "seriesfacturas").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property seriesfacturasReference As EntityReference(Of seriesfacturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("calnoriaModel.alumnos_seriesfacturas", "seriesfacturas")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of seriesfacturas)("calnoriaModel.alumnos_seriesfacturas", "seriesfacturas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_tipoIRPF", "enumeraciones")>
    Public Property enumeraciones2 As enumeraciones
        Get
            ' The enumeraciones type again, this time through alumnos_tipoIRPF.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_tipoIRPF", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_tipoIRPF", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property enumeraciones2Reference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_tipoIRPF", "enumeraciones")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.alumnos_tipoIRPF", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_usuarioscreadores", "usuarios")>
    Public Property usuarios As usuarios
        Get
            ' usuarios follows alumnos_usuarioscreadores and usuarios1 follows
            ' alumnos_usuariosmodificadores; both return usuarios rows.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnos_usuarioscreadores", "usuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnos_usuarioscreadores", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnos_usuarioscreadores", "usuarios")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.alumnos_usuarioscreadores", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnos_usuariosmodificadores", "usuarios")>
    Public Property usuarios1 As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnos_usuariosmodificadores", "usuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnos_usuariosmodificadores", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property usuarios1Reference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("calnoriaModel.alumnos_usuariosmodificadores", "usuarios")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("calnoriaModel.alumnos_usuariosmodificadores", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnosclases_alumnos", "alumnosclases")>
    Public Property alumnosclases As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of alumnosclases)
        Get
            ' ClaseActual filters and sorts this collection, so its result depends on the rows the
            ' collection yields when enumerated.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_alumnos", "alumnosclases")
        End Get
        Set
            ' Like the reference setters, the collection setters ignore Nothing and otherwise
            ' attach the given collection for the relationship.
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosclases)("calnoriaModel.alumnosclases_alumnos", "alumnosclases", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnosdegrupos_alumnos", "alumnosdegrupos")>
    Public Property alumnosdegrupos As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of alumnosdegrupos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosdegrupos)("calnoriaModel.alumnosdegrupos_alumnos", "alumnosdegrupos")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosdegrupos)("calnoriaModel.alumnosdegrupos_alumnos", "alumnosdegrupos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnosgruporefuerzo_alumnos", "alumnosgruporefuerzo")>
    Public Property alumnosgruporefuerzo As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of alumnosgruporefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosgruporefuerzo)("calnoriaModel.alumnosgruporefuerzo_alumnos", "alumnosgruporefuerzo")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosgruporefuerzo)("calnoriaModel.alumnosgruporefuerzo_alumnos", "alumnosgruporefuerzo", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "alumnosrefuerzos_alumnos", "alumnosrefuerzos")>
    Public Property alumnosrefuerzos As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of alumnosrefuerzos)
        Get
            ' RefuerzosPendientes walks this collection and reads each item's clasesrefuerzo.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosrefuerzos)("calnoriaModel.alumnosrefuerzos_alumnos", "alumnosrefuerzos")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosrefuerzos)("calnoriaModel.alumnosrefuerzos_alumnos", "alumnosrefuerzos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "APE_alumnos", "alumnospreparacionesexamenes")>
    Public Property alumnospreparacionesexamenes As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of alumnospreparacionesexamenes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnospreparacionesexamenes)("calnoriaModel.APE_alumnos", "alumnospreparacionesexamenes")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnospreparacionesexamenes)("calnoriaModel.APE_alumnos", "alumnospreparacionesexamenes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "calificacionesobjetivosporalumno_alumnos", "calificacionesobjetivosporalumno")>
    Public Property calificacionesobjetivosporalumno As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of calificacionesobjetivosporalumno)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificacionesobjetivosporalumno)("calnoriaModel.calificacionesobjetivosporalumno_alumnos", "calificacionesobjetivosporalumno")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificacionesobjetivosporalumno)("calnoriaModel.calificacionesobjetivosporalumno_alumnos", "calificacionesobjetivosporalumno", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "correos_alumnos", "correos")>
    Public Property correos As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of correos)
        Get
            ' GetRelatedCollection returns the live EntityCollection, so adding a row to it links
            ' that row to this student.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of correos)("calnoriaModel.correos_alumnos", "correos")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of correos)("calnoriaModel.correos_alumnos", "correos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "expedientes_alumnos", "expedientes")>
    Public Property expedientes As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of expedientes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientes)("calnoriaModel.expedientes_alumnos", "expedientes")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientes)("calnoriaModel.expedientes_alumnos", "expedientes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "facturas_alumnos", "facturas")>
    Public Property facturas As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of facturas)
        Get
            ' ImportePendiente sums over this collection once and keeps the total.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturas)("calnoriaModel.facturas_alumnos", "facturas")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturas)("calnoriaModel.facturas_alumnos", "facturas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "informesacademicos_alumnos", "informesacademicos")>
    Public Property informesacademicos As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of informesacademicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of informesacademicos)("calnoriaModel.informesacademicos_alumnos", "informesacademicos")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of informesacademicos)("calnoriaModel.informesacademicos_alumnos", "informesacademicos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "matriculas_alumnos", "matriculas")>
    Public Property matriculas As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of matriculas)
        Get
            ' ClaseActual falls back to this collection when no class row is current.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_alumnos", "matriculas")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_alumnos", "matriculas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "mensajes_alumnos", "mensajes")>
    Public Property mensajes As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of mensajes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of mensajes)("calnoriaModel.mensajes_alumnos", "mensajes")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of mensajes)("calnoriaModel.mensajes_alumnos", "mensajes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There are no comments for Relationship in the schema.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationProperty("calnoriaModel", "objetivosporalumno_alumnos", "objetivosporalumno_obsoleto")>
    Public Property objetivosporalumno_obsoleto As Data.Entity.Core.Objects.DataClasses.EntityCollection(Of objetivosporalumno_obsoleto)
        Get
            ' Related objetivosporalumno_obsoleto rows; no computed property in this class reads
            ' them.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of objetivosporalumno_obsoleto)("calnoriaModel.objetivosporalumno_alumnos", "objetivosporalumno_obsoleto")
        End Get
        Set
            If Value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of objetivosporalumno_obsoleto)("calnoriaModel.objetivosporalumno_alumnos", "objetivosporalumno_obsoleto", value)
            End If
        End Set
    End Property

#End Region
End Class
