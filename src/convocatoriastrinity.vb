' Defines an Entity Framework EntityObject for the calnoriaModel entity convocatoriastrinity. Its
' scalar properties report every write to the object context's change tracker, and its navigation
' properties go through the RelationshipManager to reach the related centre,
' expedientesconvocatorias and matriculas. The Resultados indexer takes a calnoriaEntities context
' and resolves four grade codes to enumeration ids there. It then walks the matriculas collection
' in memory to build per-level counts and percentages. Descripcion, NumeroAlumnos and
' DescripcionTipo derive display values from the loaded relations and from Tipo.
Imports tsl5
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' DataContract with IsReference set to True makes the data-contract serializer keep object
''' identity, so the back-references reached through the navigation properties can be serialized
''' without looping.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="convocatoriastrinity")>
<DataContractAttribute(IsReference:=True)>
Public Class convocatoriastrinity
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key; the setter below is the only one that compares before
    ''' writing.
    ''' </summary>
    Private _idConvocatoria As Integer
    ''' <summary>
    ''' The three date fields are nullable to match their IsNullable model mapping. FechaBaja is the
    ''' value NumeroAlumnos tests to tell active enrolments from withdrawn ones.
    ''' </summary>
    Private _FechaExamenOral As Nullable(Of DateTime)
    Private _FechaExamenEscrito As Nullable(Of DateTime)
    Private _Anno As Integer
    Private _Mes As Integer
    Private _idCentroAcademico As Integer
    Private _FechaBaja As Nullable(Of DateTime)
    Private _Tipo As Integer

    ''' <summary>
    ''' A public parameterless constructor lets Entity Framework materialize rows and lets the
    ''' serializers create instances before the properties are filled.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Only the non-nullable scalars are set here, so both exam dates and FechaBaja start as
    ''' Nothing. The new object is not attached to any context; the caller must add it for it to be
    ''' saved.
    ''' </summary>
    Public Shared Function Createconvocatoriastrinity(ByVal idConvocatoria As Integer, ByVal anno As Integer, ByVal mes As Integer, ByVal idCentroAcademico As Integer, ByVal tipo As Integer) As convocatoriastrinity
        Dim convocatoria As New convocatoriastrinity
        convocatoria.idConvocatoria = idConvocatoria
        convocatoria.Anno = anno
        convocatoria.Mes = mes
        convocatoria.idCentroAcademico = idCentroAcademico
        convocatoria.Tipo = tipo
        Return convocatoria
    End Function

    ''' <summary>
    ''' Marked as the entity key. Because of the inequality check, assigning the current key again
    ''' raises no change notifications at all.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idConvocatoria As Integer
        Get
            Return _idConvocatoria
        End Get
        Set(ByVal value As Integer)
            ' Every other scalar setter reports a change even when the new value equals the old
            ' one, so the property is still reported as changed; only the key skips that.
            If (_idConvocatoria <> value) Then
                ReportPropertyChanging("idConvocatoria")
                _idConvocatoria = StructuralObject.SetValidValue(value, "idConvocatoria")
                ReportPropertyChanged("idConvocatoria")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable dates pass through SetValidValue unchanged, so Nothing is stored as is.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaExamenOral As Nullable(Of DateTime)
        Get
            Return _FechaExamenOral
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ' ReportPropertyChanging must run before the field is written, so the change tracker
            ' can capture the original value; ReportPropertyChanged afterwards marks the property
            ' modified. Reordering these calls would lose the original value.
            ReportPropertyChanging("FechaExamenOral")
            _FechaExamenOral = StructuralObject.SetValidValue(value, "FechaExamenOral")
            ReportPropertyChanged("FechaExamenOral")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaExamenEscrito As Nullable(Of DateTime)
        Get
            Return _FechaExamenEscrito
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaExamenEscrito")
            _FechaExamenEscrito = StructuralObject.SetValidValue(value, "FechaExamenEscrito")
            ReportPropertyChanged("FechaExamenEscrito")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Anno As Integer
        Get
            Return _Anno
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Anno")
            _Anno = StructuralObject.SetValidValue(value, "Anno")
            ReportPropertyChanged("Anno")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Mes As Integer
        Get
            Return _Mes
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Mes")
            _Mes = StructuralObject.SetValidValue(value, "Mes")
            ReportPropertyChanged("Mes")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCentroAcademico As Integer
        Get
            Return _idCentroAcademico
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idCentroAcademico")
            _idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Tipo As Integer
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    ''' <summary>
    ''' Single-valued navigation to the academic centre. XmlIgnore and SoapIgnore keep the XML and
    ''' SOAP serializers from following the relationship, while DataMember still includes it for
    ''' data-contract serialization.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "convocatoriastrinity_centrosacademicos", "centrosacademicos")>
    Public Property centrosacademicos As centrosacademicos
        Get
            ' The association and role names are passed as strings and must match the model
            ' exactly. Value is Nothing when no centre is set or the reference has not been
            ' loaded, and Descripcion then throws.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.convocatoriastrinity_centrosacademicos", "centrosacademicos").Value
        End Get
        Set(ByVal value As centrosacademicos)
            ' Assigning Value changes the relationship itself; assigning Nothing removes the link
            ' to the centre.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.convocatoriastrinity_centrosacademicos", "centrosacademicos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference object so callers can call Load or read the related key.
    ''' Browsable False hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property centrosacademicosReference As EntityReference(Of centrosacademicos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.convocatoriastrinity_centrosacademicos", "centrosacademicos")
        End Get
        Set(ByVal value As EntityReference(Of centrosacademicos))
            ' InitializeRelatedReference attaches an existing reference object, as happens after
            ' deserialization; a Nothing value is ignored rather than clearing the relationship.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.convocatoriastrinity_centrosacademicos", "centrosacademicos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' One-to-many navigation to the expediente links. The getter always returns a collection
    ''' object, which may be empty if nothing has been loaded.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "expedientes_convocatoriastrinity", "expedientesconvocatorias")>
    Public Property expedientesconvocatorias As EntityCollection(Of expedientesconvocatorias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientesconvocatorias)("calnoriaModel.expedientes_convocatoriastrinity", "expedientesconvocatorias")
        End Get
        Set(ByVal value As EntityCollection(Of expedientesconvocatorias))
            ' As with the reference above, the setter only initializes from a non-Nothing
            ' collection and is otherwise a no-op.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientesconvocatorias)("calnoriaModel.expedientes_convocatoriastrinity", "expedientesconvocatorias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Enrolments of this convocation. Both Resultados and NumeroAlumnos read this collection in
    ''' memory, so whatever is loaded at call time decides their results.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "matriculas_convocatoriastrinity", "matriculas")>
    Public Property matriculas As EntityCollection(Of matriculas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of matriculas)("calnoriaModel.matriculas_convocatoriastrinity", "matriculas")
        End Get
        Set(ByVal value As EntityCollection(Of matriculas))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of matriculas)("calnoriaModel.matriculas_convocatoriastrinity", "matriculas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Resultados por Convocatoria
    ''' </summary>
    Default ReadOnly Property Resultados(ByVal bd As calnoriaEntities) As List(Of Resultado)
        Get
            ' Builds one Resultado row per GESE level and up to six rows per ISE level, in that
            ' order. Any exception, such as a missing grade code or an enrolment whose
            ' nivelestrinity is Nothing, discards the whole list, and the property returns
            ' Nothing, so callers must test for Nothing.
            Try
                Dim lista As New List(Of Resultado)

                ' Each lookup is a separate query against bd. First throws when no enumeration has
                ' that code, which the Catch turns into a Nothing result.
                Dim idEnumeracionRESTRIMERIT As Integer = (From X In bd.enumeraciones
                                                           Where X.Codigo = "RESTRI.MERIT"
                                                           Select X).First.idEnumeracion
                Dim idEnumeracionRESTRIPASS As Integer = (From X In bd.enumeraciones
                                                           Where X.Codigo = "RESTRI.PASS"
                                                           Select X).First.idEnumeracion
                Dim idEnumeracionRESTRIDISTINCTION As Integer = (From X In bd.enumeraciones
                                                           Where X.Codigo = "RESTRI.DISTINCTION"
                                                           Select X).First.idEnumeracion
                Dim idEnumeracionRESTRIFAIL As Integer = (From X In bd.enumeraciones
                                                           Where X.Codigo = "RESTRI.FAIL"
                                                           Select X).First.idEnumeracion

                ' Unlike NumeroAlumnos, this does not filter on FechaBaja, so withdrawn enrolments
                ' are counted too. StartsWith runs in memory and is case-sensitive. Levels whose
                ' description begins with neither GESE nor ISE appear in no row.
                Dim NivelesGESE = Me.matriculas.Where(Function(x) x.nivelestrinity.Descripcion.StartsWith("GESE")).GroupBy(Function(x) x.idNivelTrinity)

                For Each Level In NivelesGESE
                    Dim RM As New Resultado
                    ' A group from GroupBy always has at least one element, so First is safe here
                    ' and all members share the same level id.
                    RM.Descripcion = Level.First.nivelestrinity.Descripcion
                    ' For GESE the denominator is every enrolment in the level, whatever its exam
                    ' flags, and only the listening-and-speaking grade is counted.
                    RM.NumeroAlumnos = Level.Count
                    ' A missing grade matches none of the four codes, because Equals on a grade
                    ' that is Nothing gives False. Such an enrolment is counted only in
                    ' SinCalificar.
                    RM.Merit = Level.Where(Function(x As matriculas) x.idNotaListeningAndSpeaking.Equals(idEnumeracionRESTRIMERIT)).Count
                    RM.Pass = Level.Where(Function(x As matriculas) x.idNotaListeningAndSpeaking.Equals(idEnumeracionRESTRIPASS)).Count
                    RM.Distinction = Level.Where(Function(x As matriculas) x.idNotaListeningAndSpeaking.Equals(idEnumeracionRESTRIDISTINCTION)).Count
                    RM.Fail = Level.Where(Function(x As matriculas) x.idNotaListeningAndSpeaking.Equals(idEnumeracionRESTRIFAIL)).Count
                    ' Ungraded means the grade has no value at all, which is exactly the case the
                    ' four Equals counts above never match.
                    RM.SinCalificar = Level.Where(Function(x As matriculas) Not x.idNotaListeningAndSpeaking.HasValue).Count

                    ' Division with / on Integers gives a Double in Visual Basic. For example, 3
                    ' Distinction out of 8 students gives 100 * 3 / 8 = 37.5. Since a group is
                    ' never empty, NumeroAlumnos is at least 1 here.
                    RM.PorcentajeDistinction = 100 * RM.Distinction / RM.NumeroAlumnos
                    RM.PorcentajeMerit = 100 * RM.Merit / RM.NumeroAlumnos
                    RM.PorcentajePass = 100 * RM.Pass / RM.NumeroAlumnos
                    RM.PorcentajeFail = 100 * RM.Fail / RM.NumeroAlumnos
                    RM.PorcentajeSinCalificar = 100 * RM.SinCalificar / RM.NumeroAlumnos
                    lista.Add(RM)
                Next

                ' Each ISE level yields a written-combined row, a Reading row and a Writing row
                ' based on RealizaExamenEscrito, and three oral rows based on RealizaExamenOral.
                Dim NivelesISE = Me.matriculas.Where(Function(x) x.nivelestrinity.Descripcion.StartsWith("ISE")).GroupBy(Function(x) x.idNivelTrinity)

                For Each Level In NivelesISE
                    Dim RM As New Resultado
                    RM.Descripcion = Level.First.nivelestrinity.Descripcion & " Reading and Writing"
                    ' The denominator counts only enrolments that sit the written exam. The grade
                    ' counts below consider every enrolment in the level, and only SinCalificar is
                    ' limited by the flag.
                    RM.NumeroAlumnos = Level.Where(Function(X) X.RealizaExamenEscrito).Count
                    ' A row is added only when someone sits this exam. A level with no written
                    ' candidates therefore contributes no written rows, and no zero denominator
                    ' reaches the list.
                    If RM.NumeroAlumnos > 0 Then
                        RM.Merit = Level.Where(Function(x As matriculas) x.idNotaWritingAndReading.Equals(idEnumeracionRESTRIMERIT)).Count
                        RM.Pass = Level.Where(Function(x As matriculas) x.idNotaWritingAndReading.Equals(idEnumeracionRESTRIPASS)).Count
                        RM.Distinction = Level.Where(Function(x As matriculas) x.idNotaWritingAndReading.Equals(idEnumeracionRESTRIDISTINCTION)).Count
                        RM.Fail = Level.Where(Function(x As matriculas) x.idNotaWritingAndReading.Equals(idEnumeracionRESTRIFAIL)).Count
                        ' Both operands are Boolean, so And gives the logical conjunction.
                        ' Example: with 5 written candidates of whom 1 has no grade, SinCalificar
                        ' is 1 and PorcentajeSinCalificar is 20.
                        RM.SinCalificar = Level.Where(Function(x As matriculas) x.RealizaExamenEscrito And Not x.idNotaWritingAndReading.HasValue).Count

                        RM.PorcentajeDistinction = 100 * RM.Distinction / RM.NumeroAlumnos
                        RM.PorcentajeMerit = 100 * RM.Merit / RM.NumeroAlumnos
                        RM.PorcentajePass = 100 * RM.Pass / RM.NumeroAlumnos
                        RM.PorcentajeFail = 100 * RM.Fail / RM.NumeroAlumnos
                        RM.PorcentajeSinCalificar = 100 * RM.SinCalificar / RM.NumeroAlumnos
                        lista.Add(RM)
                    End If

                    ' A fresh Resultado is created so that the row already added to lista is not
                    ' overwritten by the next part's values.
                    RM = New Resultado
                    RM.Descripcion = Level.First.nivelestrinity.Descripcion & " Reading"
                    ' Reading and Writing reuse the same written-candidate denominator as the
                    ' combined written row.
                    RM.NumeroAlumnos = Level.Where(Function(X) X.RealizaExamenEscrito).Count
                    If RM.NumeroAlumnos > 0 Then
                        RM.Merit = Level.Where(Function(x As matriculas) x.idNotaReading.Equals(idEnumeracionRESTRIMERIT)).Count
                        RM.Pass = Level.Where(Function(x As matriculas) x.idNotaReading.Equals(idEnumeracionRESTRIPASS)).Count
                        RM.Distinction = Level.Where(Function(x As matriculas) x.idNotaReading.Equals(idEnumeracionRESTRIDISTINCTION)).Count
                        RM.Fail = Level.Where(Function(x As matriculas) x.idNotaReading.Equals(idEnumeracionRESTRIFAIL)).Count
                        RM.SinCalificar = Level.Where(Function(x As matriculas) x.RealizaExamenEscrito And Not x.idNotaReading.HasValue).Count

                        RM.PorcentajeDistinction = 100 * RM.Distinction / RM.NumeroAlumnos
                        RM.PorcentajeMerit = 100 * RM.Merit / RM.NumeroAlumnos
                        RM.PorcentajePass = 100 * RM.Pass / RM.NumeroAlumnos
                        RM.PorcentajeFail = 100 * RM.Fail / RM.NumeroAlumnos
                        RM.PorcentajeSinCalificar = 100 * RM.SinCalificar / RM.NumeroAlumnos
                        lista.Add(RM)
                    End If

                    RM = New Resultado
                    RM.Descripcion = Level.First.nivelestrinity.Descripcion & " Writing"
                    RM.NumeroAlumnos = Level.Where(Function(X) X.RealizaExamenEscrito).Count
                    If RM.NumeroAlumnos > 0 Then
                        RM.Merit = Level.Where(Function(x As matriculas) x.idNotaWriting.Equals(idEnumeracionRESTRIMERIT)).Count
                        RM.Pass = Level.Where(Function(x As matriculas) x.idNotaWriting.Equals(idEnumeracionRESTRIPASS)).Count
                        RM.Distinction = Level.Where(Function(x As matriculas) x.idNotaWriting.Equals(idEnumeracionRESTRIDISTINCTION)).Count
                        RM.Fail = Level.Where(Function(x As matriculas) x.idNotaWriting.Equals(idEnumeracionRESTRIFAIL)).Count
                        RM.SinCalificar = Level.Where(Function(x As matriculas) x.RealizaExamenEscrito And Not x.idNotaWriting.HasValue).Count

                        RM.PorcentajeDistinction = 100 * RM.Distinction / RM.NumeroAlumnos
                        RM.PorcentajeMerit = 100 * RM.Merit / RM.NumeroAlumnos
                        RM.PorcentajePass = 100 * RM.Pass / RM.NumeroAlumnos
                        RM.PorcentajeFail = 100 * RM.Fail / RM.NumeroAlumnos
                        RM.PorcentajeSinCalificar = 100 * RM.SinCalificar / RM.NumeroAlumnos
                        lista.Add(RM)
                    End If


                    RM = New Resultado
                    RM.Descripcion = Level.First.nivelestrinity.Descripcion & " Listening and Speaking"
                    ' The oral rows use RealizaExamenOral as their denominator, so a level can
                    ' produce oral rows without written ones, or the reverse.
                    RM.NumeroAlumnos = Level.Where(Function(X) X.RealizaExamenOral).Count
                    If RM.NumeroAlumnos > 0 Then
                        RM.Merit = Level.Where(Function(x As matriculas) x.idNotaListeningAndSpeaking.Equals(idEnumeracionRESTRIMERIT)).Count
                        RM.Pass = Level.Where(Function(x As matriculas) x.idNotaListeningAndSpeaking.Equals(idEnumeracionRESTRIPASS)).Count
                        RM.Distinction = Level.Where(Function(x As matriculas) x.idNotaListeningAndSpeaking.Equals(idEnumeracionRESTRIDISTINCTION)).Count
                        RM.Fail = Level.Where(Function(x As matriculas) x.idNotaListeningAndSpeaking.Equals(idEnumeracionRESTRIFAIL)).Count
                        ' The same flag limits SinCalificar here, while the Merit, Pass,
                        ' Distinction and Fail counts again range over the whole level.
                        RM.SinCalificar = Level.Where(Function(x As matriculas) x.RealizaExamenOral And Not x.idNotaListeningAndSpeaking.HasValue).Count

                        RM.PorcentajeDistinction = 100 * RM.Distinction / RM.NumeroAlumnos
                        RM.PorcentajeMerit = 100 * RM.Merit / RM.NumeroAlumnos
                        RM.PorcentajePass = 100 * RM.Pass / RM.NumeroAlumnos
                        RM.PorcentajeFail = 100 * RM.Fail / RM.NumeroAlumnos
                        RM.PorcentajeSinCalificar = 100 * RM.SinCalificar / RM.NumeroAlumnos
                        lista.Add(RM)
                    End If

                    RM = New Resultado
                    RM.Descripcion = Level.First.nivelestrinity.Descripcion & " Listening"
                    RM.NumeroAlumnos = Level.Where(Function(X) X.RealizaExamenOral).Count
                    If RM.NumeroAlumnos > 0 Then
                        RM.Merit = Level.Where(Function(x As matriculas) x.idNotaListening.Equals(idEnumeracionRESTRIMERIT)).Count
                        RM.Pass = Level.Where(Function(x As matriculas) x.idNotaListening.Equals(idEnumeracionRESTRIPASS)).Count
                        RM.Distinction = Level.Where(Function(x As matriculas) x.idNotaListening.Equals(idEnumeracionRESTRIDISTINCTION)).Count
                        RM.Fail = Level.Where(Function(x As matriculas) x.idNotaListening.Equals(idEnumeracionRESTRIFAIL)).Count
                        RM.SinCalificar = Level.Where(Function(x As matriculas) x.RealizaExamenOral And Not x.idNotaListening.HasValue).Count

                        RM.PorcentajeDistinction = 100 * RM.Distinction / RM.NumeroAlumnos
                        RM.PorcentajeMerit = 100 * RM.Merit / RM.NumeroAlumnos
                        RM.PorcentajePass = 100 * RM.Pass / RM.NumeroAlumnos
                        RM.PorcentajeFail = 100 * RM.Fail / RM.NumeroAlumnos
                        RM.PorcentajeSinCalificar = 100 * RM.SinCalificar / RM.NumeroAlumnos
                        lista.Add(RM)
                    End If

                    RM = New Resultado
                    RM.Descripcion = Level.First.nivelestrinity.Descripcion & " Speaking"
                    RM.NumeroAlumnos = Level.Where(Function(X) X.RealizaExamenOral).Count
                    If RM.NumeroAlumnos > 0 Then
                        RM.Merit = Level.Where(Function(x As matriculas) x.idNotaSpeaking.Equals(idEnumeracionRESTRIMERIT)).Count
                        RM.Pass = Level.Where(Function(x As matriculas) x.idNotaSpeaking.Equals(idEnumeracionRESTRIPASS)).Count
                        RM.Distinction = Level.Where(Function(x As matriculas) x.idNotaSpeaking.Equals(idEnumeracionRESTRIDISTINCTION)).Count
                        RM.Fail = Level.Where(Function(x As matriculas) x.idNotaSpeaking.Equals(idEnumeracionRESTRIFAIL)).Count
                        RM.SinCalificar = Level.Where(Function(x As matriculas) x.RealizaExamenOral And Not x.idNotaSpeaking.HasValue).Count

                        RM.PorcentajeDistinction = 100 * RM.Distinction / RM.NumeroAlumnos
                        RM.PorcentajeMerit = 100 * RM.Merit / RM.NumeroAlumnos
                        RM.PorcentajePass = 100 * RM.Pass / RM.NumeroAlumnos
                        RM.PorcentajeFail = 100 * RM.Fail / RM.NumeroAlumnos
                        RM.PorcentajeSinCalificar = 100 * RM.SinCalificar / RM.NumeroAlumnos
                        lista.Add(RM)
                    End If
                Next
                ' Groups appear in the order their first enrolment occurs in matriculas, because
                ' in-memory GroupBy keeps first-occurrence order.
                Return lista
            Catch ex As Exception
                ' Debug.Write is compiled only when the DEBUG symbol is defined, so in other
                ' builds the failure leaves no trace beyond the Nothing result.
                Debug.Write(ex.Message)
                Return Nothing
            End Try


        End Get
    End Property
    Public ReadOnly Property Descripcion As String
        Get
            ' Throws when centrosacademicos is Nothing. The label is the year, the month name from
            ' tsl5.Utilidades.MesCastellano and the centre description, separated by single spaces.
            Dim q = Me.Anno.ToString + " " + tsl5.Utilidades.MesCastellano(Me.Mes) + " " + Me.centrosacademicos.Descripcion
            Return q
        End Get
    End Property
    ''' <summary>
    ''' Counts only enrolments with no FechaBaja. For example, 10 enrolments of which 2 have a
    ''' FechaBaja give 8.
    ''' </summary>
    Public ReadOnly Property NumeroAlumnos As Integer
        Get
            Return Me.matriculas.Where(Function(x) IsNothing(x.FechaBaja)).Count
        End Get
    End Property
    Public ReadOnly Property DescripcionTipo As String
        Get
            ' Converts Tipo to the enum and uses the member name, with every underscore turned
            ' into a space. A Tipo that matches no member gives its number as text.
            Dim q = CType(Me.Tipo, TipoConvocatoriaEnum).ToString.Replace("_", " ")
            Return q
        End Get
    End Property


End Class
