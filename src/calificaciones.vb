' Defines the calificaciones entity of an Entity Framework ObjectContext model in the
' calnoriaModel namespace. Each instance holds one row of grade text tied to an alumnosclases
' record and an evaluaciones record. It has many nullable string columns in a plain group and a
' parallel Asistente group, plus dates, remarks and a large set of Ex-prefixed columns. Each
' scalar setter surrounds its field write with ReportPropertyChanging and ReportPropertyChanged,
' so the EntityObject change tracker and PropertyChanged listeners see every write, and it passes
' the value through StructuralObject.SetValidValue. Relationships are kept in the
' RelationshipManager rather than in fields, and are found by relationship and role name. Two
' computed read-only properties follow those relationships to count absences since the previous
' evaluation of the same type and to report whether the student has left.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

'''<summary>
''' No Metadoc
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="calificaciones"), Serializable(), DataContractAttribute(IsReference:=True)>
Public Class calificaciones
    Inherits EntityObject

    '''<summary>
    ''' Create a new calificaciones object.
    '''</summary>
    '''<param name="idcalificacion">Initial value of the idcalificacion property.</param>
    '''<param name="idEvaluacion">Initial value of the idEvaluacion property.</param>
    Public Shared Function Createcalificaciones(ByVal idcalificacion As Global.System.Int32, ByVal idEvaluacion As Global.System.Int32) As calificaciones
        ' Builds a detached instance with only the two non-nullable scalars set. Every string
        ' grade, both dates and the nullable idAlumnosClases start as Nothing, and no relationship
        ' exists until a navigation property or reference is assigned.
        Dim calificaciones As New calificaciones
        ' This goes through the key setter, whose inequality guard means passing 0 leaves the
        ' default field as it is and raises no notifications. Any other value is reported as a
        ' change on an object that nothing tracks yet.
        calificaciones.idcalificacion = idcalificacion
        ' Set through the property rather than the field, so PropertyChanging and PropertyChanged
        ' fire here too, even though no listener can be attached to the new object yet.
        calificaciones.idEvaluacion = idEvaluacion
        ' The returned object is not attached to any context; it has to be added to an object set
        ' before SaveChanges will insert it.
        Return calificaciones
    End Function


#Region "Primitive Properties"

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), DataMemberAttribute()>
    Public Property idcalificacion() As Global.System.Int32
        Get
            ' Entity key value. The attribute marks it as the key and as non-nullable, so the
            ' mapping layer uses it to identify the row.
            Return _idcalificacion
        End Get
        Set(ByVal value As Global.System.Int32)
            ' Only a real change goes through the notification pair, so reassigning the current
            ' key does nothing. This matters because reporting a change to a key member of a
            ' tracked entity makes the change tracker throw.
            If (_idcalificacion <> value) Then
                ' This must run before the field is overwritten so the tracker can capture the
                ' original value. The tracker also expects this call before the matching
                ' ReportPropertyChanged, with the same member name.
                ReportPropertyChanging("idcalificacion")
                ' The Int32 overload of SetValidValue does no range check and returns the value
                ' unchanged, so any integer, including 0 or a negative number, reaches the field.
                _idcalificacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idcalificacion")
                ' Completes the pair with the same name literal as the changing call. The tracker
                ' matches the two calls by member name, so the literal has to equal the model's
                ' property name exactly.
                ReportPropertyChanged("idcalificacion")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; it reads 0 until something assigns it.
    ''' </summary>
    Private _idcalificacion As Global.System.Int32

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Fecha() As Global.System.Nullable(Of Date)
        Get
            ' Returns Nothing when no date was set, so any caller that compares or formats it must
            ' handle the empty case.
            Return _Fecha
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ' Unlike the key setter, there is no equality check here, so assigning the current
            ' date again still raises both change notifications.
            ReportPropertyChanging("Fecha")
            ' The Nullable(Of Date) overload of SetValidValue accepts Nothing, which agrees with
            ' IsNullable:=True in the attribute above.
            _Fecha = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Fecha")
            ' Same literal as the changing call just before it; the tracker pairs the two calls by
            ' this name.
            ReportPropertyChanged("Fecha")
        End Set
    End Property
    ''' <summary>
    ''' Nullable backing field, so a grade row can exist without a date.
    ''' </summary>
    Private _Fecha As Global.System.Nullable(Of Date)

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property idAlumnosClases() As Global.System.Nullable(Of Integer)
        Get
            ' Nullable integer: a row may have no value here, while idEvaluacion below is
            ' required.
            Return _idAlumnosClases
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ' Reported before the write, as with every scalar in this class, so the tracker still
            ' holds the previous value at this point.
            ReportPropertyChanging("idAlumnosClases")
            ' The Nullable(Of Integer) overload returns its input unchanged, Nothing included.
            _idAlumnosClases = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAlumnosClases")
            ReportPropertyChanged("idAlumnosClases")
        End Set
    End Property
    ''' <summary>
    ''' Holds the scalar only; the related alumnosclases object is reached through the
    ''' RelationshipManager in the navigation region, not through this field.
    ''' </summary>
    Private _idAlumnosClases As Global.System.Nullable(Of Integer)

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False), DataMemberAttribute()>
    Public Property idEvaluacion() As Global.System.Int32
        Get
            ' Required integer. The attribute's IsNullable:=False agrees with the non-nullable
            ' Int32 type, so the value reads 0 until it is assigned.
            Return _idEvaluacion
        End Get
        Set(ByVal value As Global.System.Int32)
            ' There is no guard against equal values here, so the factory's assignment always
            ' reports a change, even when it passes 0.
            ReportPropertyChanging("idEvaluacion")
            ' Uses the same pass-through Int32 overload as the key.
            _idEvaluacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idEvaluacion")
            ReportPropertyChanged("idEvaluacion")
        End Set
    End Property
    ''' <summary>
    ''' Kept apart from the evaluaciones relationship. FaltasTrimestrales reads the evaluation
    ''' through that relationship, not through this number.
    ''' </summary>
    Private _idEvaluacion As Global.System.Int32

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaAttitude() As Global.System.String
        Get
            ' Returns whatever string was stored, including Nothing; this class applies no
            ' trimming or format check anywhere.
            Return _NotaAttitude
        End Get
        Set(ByVal value As Global.System.String)
            ' String grades follow the same sequence as every other scalar: report changing,
            ' assign the checked value, report changed.
            ReportPropertyChanging("NotaAttitude")
            ' The True argument tells SetValidValue the column is nullable, so Nothing is
            ' accepted. With False, a null string would raise a constraint exception instead of
            ' being stored.
            _NotaAttitude = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaAttitude")
            ReportPropertyChanged("NotaAttitude")
        End Set
    End Property
    ''' <summary>
    ''' Grades are stored as free text rather than numbers, so any arithmetic or ranking over them
    ''' is left to callers.
    ''' </summary>
    Private _NotaAttitude As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaGrammar() As Global.System.String
        Get
            Return _NotaGrammar
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaGrammar")
            ' Same nullable-string pattern as NotaAttitude. The name literal appears twice in this
            ' setter besides the property itself, and all three must change together if the
            ' property is renamed.
            _NotaGrammar = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaGrammar")
            ReportPropertyChanged("NotaGrammar")
        End Set
    End Property
    Private _NotaGrammar As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaListening() As Global.System.String
        Get
            Return _NotaListening
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaListening")
            ' Stored exactly as given; an empty string and Nothing are both accepted and stay
            ' distinct to callers.
            _NotaListening = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaListening")
            ReportPropertyChanged("NotaListening")
        End Set
    End Property
    Private _NotaListening As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaReading() As Global.System.String
        Get
            Return _NotaReading
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaReading")
            ' Paired with NotaReadingAsistente further down. They are independent fields, and
            ' setting one never touches the other.
            _NotaReading = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaReading")
            ReportPropertyChanged("NotaReading")
        End Set
    End Property
    Private _NotaReading As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaSpeaking() As Global.System.String
        Get
            Return _NotaSpeaking
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaSpeaking")
            ' PropertyChanging handlers still see the old value when they run, and PropertyChanged
            ' handlers see the new one, because the write sits between the two calls.
            _NotaSpeaking = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaSpeaking")
            ReportPropertyChanged("NotaSpeaking")
        End Set
    End Property
    Private _NotaSpeaking As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaWriting() As Global.System.String
        Get
            Return _NotaWriting
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaWriting")
            ' SetValidValue checks only nullability here, not length, so a string of any size
            ' reaches the field.
            _NotaWriting = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaWriting")
            ReportPropertyChanged("NotaWriting")
        End Set
    End Property
    Private _NotaWriting As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaLanguageFunctions() As Global.System.String
        Get
            Return _NotaLanguageFunctions
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaLanguageFunctions")
            ' Part of the plain grade group; its Asistente twin is NotaLanguageFunctionsAsistente.
            _NotaLanguageFunctions = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaLanguageFunctions")
            ReportPropertyChanged("NotaLanguageFunctions")
        End Set
    End Property
    Private _NotaLanguageFunctions As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaVocavulary() As Global.System.String
        Get
            Return _NotaVocavulary
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaVocavulary")
            ' The property, the field and the literals here all use the Vocavulary spelling, while
            ' the Ex columns mix Vocavulary and Vocabulary. Match each name exactly when referring
            ' to it.
            _NotaVocavulary = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaVocavulary")
            ReportPropertyChanged("NotaVocavulary")
        End Set
    End Property
    Private _NotaVocavulary As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaPronunciation() As Global.System.String
        Get
            Return _NotaPronunciation
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaPronunciation")
            ' Assigning the same text again still reports a change, because string setters have no
            ' equality check.
            _NotaPronunciation = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaPronunciation")
            ReportPropertyChanged("NotaPronunciation")
        End Set
    End Property
    Private _NotaPronunciation As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaConversation() As Global.System.String
        Get
            Return _NotaConversation
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaConversation")
            ' Because the property carries DataMemberAttribute, DataContractSerializer reads and
            ' writes it through this setter, so deserialization also raises the change
            ' notifications.
            _NotaConversation = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaConversation")
            ReportPropertyChanged("NotaConversation")
        End Set
    End Property
    Private _NotaConversation As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaTopic() As Global.System.String
        Get
            Return _NotaTopic
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaTopic")
            ' Plain nullable grade, distinct from ExTopicTask, which is a separate column with no
            ' Asistente twin.
            _NotaTopic = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaTopic")
            ReportPropertyChanged("NotaTopic")
        End Set
    End Property
    Private _NotaTopic As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaPortfolio() As Global.System.String
        Get
            Return _NotaPortfolio
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaPortfolio")
            ' Nullable text grade. Its value is kept in the field only until the context saves it;
            ' nothing else in this class reads it.
            _NotaPortfolio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaPortfolio")
            ReportPropertyChanged("NotaPortfolio")
        End Set
    End Property
    Private _NotaPortfolio As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaCommands() As Global.System.String
        Get
            Return _NotaCommands
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaCommands")
            ' Follows the same notification sequence as its neighbours; its twin is
            ' NotaCommandsAsistente.
            _NotaCommands = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaCommands")
            ReportPropertyChanged("NotaCommands")
        End Set
    End Property
    Private _NotaCommands As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaSongs() As Global.System.String
        Get
            Return _NotaSongs
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaSongs")
            ' Free-text grade. Nothing is stored until SetValidValue has accepted the value, and
            ' with the True flag that check never rejects.
            _NotaSongs = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaSongs")
            ReportPropertyChanged("NotaSongs")
        End Set
    End Property
    Private _NotaSongs As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaDrama() As Global.System.String
        Get
            Return _NotaDrama
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaDrama")
            ' Independent grade column; nothing in this class derives it from or copies it to
            ' NotaDramaAsistente.
            _NotaDrama = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaDrama")
            ReportPropertyChanged("NotaDrama")
        End Set
    End Property
    Private _NotaDrama As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaPoems() As Global.System.String
        Get
            Return _NotaPoems
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaPoems")
            ' Nullable string grade; clearing it with Nothing is allowed and is reported as a
            ' change like any other value.
            _NotaPoems = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaPoems")
            ReportPropertyChanged("NotaPoems")
        End Set
    End Property
    Private _NotaPoems As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaInteractiveTasks() As Global.System.String
        Get
            Return _NotaInteractiveTasks
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaInteractiveTasks")
            ' Last grade of the plain Nota group, which is mirrored one for one by the Asistente
            ' group that follows Observaciones.
            _NotaInteractiveTasks = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaInteractiveTasks")
            ReportPropertyChanged("NotaInteractiveTasks")
        End Set
    End Property
    Private _NotaInteractiveTasks As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property Observaciones() As Global.System.String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("Observaciones")
            ' A remark field rather than a grade, stored with the same nullable-string check and
            ' notified like the grades.
            _Observaciones = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaAttitudeAsistente() As Global.System.String
        Get
            Return _NotaAttitudeAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaAttitudeAsistente")
            ' First of the Asistente group, which repeats the plain Nota grades as separate
            ' columns; writing here leaves NotaAttitude untouched.
            _NotaAttitudeAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaAttitudeAsistente")
            ReportPropertyChanged("NotaAttitudeAsistente")
        End Set
    End Property
    Private _NotaAttitudeAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaGrammarAsistente() As Global.System.String
        Get
            Return _NotaGrammarAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaGrammarAsistente")
            ' Nullable like its plain twin NotaGrammar, so a row may hold one, both or neither.
            _NotaGrammarAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaGrammarAsistente")
            ReportPropertyChanged("NotaGrammarAsistente")
        End Set
    End Property
    Private _NotaGrammarAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaListeningAsistente() As Global.System.String
        Get
            Return _NotaListeningAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaListeningAsistente")
            ' The notification literal is the full name including the Asistente suffix. A setter
            ' copied from the plain twin would need all three name occurrences updated.
            _NotaListeningAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaListeningAsistente")
            ReportPropertyChanged("NotaListeningAsistente")
        End Set
    End Property
    Private _NotaListeningAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaReadingAsistente() As Global.System.String
        Get
            Return _NotaReadingAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaReadingAsistente")
            ' Independent of NotaReading; nothing in this class copies or compares the two.
            _NotaReadingAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaReadingAsistente")
            ReportPropertyChanged("NotaReadingAsistente")
        End Set
    End Property
    Private _NotaReadingAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaSpeakingAsistente() As Global.System.String
        Get
            Return _NotaSpeakingAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaSpeakingAsistente")
            ' Uses the same True nullability flag as every string scalar here, so the Asistente
            ' grade can be cleared with Nothing.
            _NotaSpeakingAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaSpeakingAsistente")
            ReportPropertyChanged("NotaSpeakingAsistente")
        End Set
    End Property
    Private _NotaSpeakingAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaWritingAsistente() As Global.System.String
        Get
            Return _NotaWritingAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaWritingAsistente")
            ' Stored as given, with no trimming or case change.
            _NotaWritingAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaWritingAsistente")
            ReportPropertyChanged("NotaWritingAsistente")
        End Set
    End Property
    Private _NotaWritingAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaLanguageFunctionsAsistente() As Global.System.String
        Get
            Return _NotaLanguageFunctionsAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaLanguageFunctionsAsistente")
            ' Twin of NotaLanguageFunctions. The Ex group later has the singular
            ' ExLanguageFunctionAsistente, which is a different column.
            _NotaLanguageFunctionsAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaLanguageFunctionsAsistente")
            ReportPropertyChanged("NotaLanguageFunctionsAsistente")
        End Set
    End Property
    Private _NotaLanguageFunctionsAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaVocavularyAsistente() As Global.System.String
        Get
            Return _NotaVocavularyAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaVocavularyAsistente")
            ' Keeps the Vocavulary spelling of its twin; the property, the field and the literals
            ' all agree on it.
            _NotaVocavularyAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaVocavularyAsistente")
            ReportPropertyChanged("NotaVocavularyAsistente")
        End Set
    End Property
    Private _NotaVocavularyAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaPronunciationAsistente() As Global.System.String
        Get
            Return _NotaPronunciationAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaPronunciationAsistente")
            ' A column of its own, unrelated in code to ExPronunciationAsistente or
            ' ExSpeakingPronunciation.
            _NotaPronunciationAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaPronunciationAsistente")
            ReportPropertyChanged("NotaPronunciationAsistente")
        End Set
    End Property
    Private _NotaPronunciationAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaConversationAsistente() As Global.System.String
        Get
            Return _NotaConversationAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaConversationAsistente")
            ' Like every DataMember scalar here, it round-trips through DataContractSerializer by
            ' property name.
            _NotaConversationAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaConversationAsistente")
            ReportPropertyChanged("NotaConversationAsistente")
        End Set
    End Property
    Private _NotaConversationAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaTopicAsistente() As Global.System.String
        Get
            Return _NotaTopicAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaTopicAsistente")
            ' Asistente counterpart of NotaTopic; assigning it reports a change even when the text
            ' is unchanged.
            _NotaTopicAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaTopicAsistente")
            ReportPropertyChanged("NotaTopicAsistente")
        End Set
    End Property
    Private _NotaTopicAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaPortfolioAsistente() As Global.System.String
        Get
            Return _NotaPortfolioAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaPortfolioAsistente")
            ' Nullable text with no format rule; any string, empty or not, is kept.
            _NotaPortfolioAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaPortfolioAsistente")
            ReportPropertyChanged("NotaPortfolioAsistente")
        End Set
    End Property
    Private _NotaPortfolioAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaCommandsAsistente() As Global.System.String
        Get
            Return _NotaCommandsAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaCommandsAsistente")
            ' Twin of NotaCommands, with its own backing field and its own change notifications.
            _NotaCommandsAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaCommandsAsistente")
            ReportPropertyChanged("NotaCommandsAsistente")
        End Set
    End Property
    Private _NotaCommandsAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaSongsAsistente() As Global.System.String
        Get
            Return _NotaSongsAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaSongsAsistente")
            ' Accepts Nothing through the True flag, like the rest of the group.
            _NotaSongsAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaSongsAsistente")
            ReportPropertyChanged("NotaSongsAsistente")
        End Set
    End Property
    Private _NotaSongsAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaDramaAsistente() As Global.System.String
        Get
            Return _NotaDramaAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaDramaAsistente")
            ' Counterpart of NotaDrama; the two are saved as separate columns.
            _NotaDramaAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaDramaAsistente")
            ReportPropertyChanged("NotaDramaAsistente")
        End Set
    End Property
    Private _NotaDramaAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaPoemsAsistente() As Global.System.String
        Get
            Return _NotaPoemsAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaPoemsAsistente")
            ' Free-text grade in the Asistente group; nothing in this class validates it against
            ' NotaPoems.
            _NotaPoemsAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaPoemsAsistente")
            ReportPropertyChanged("NotaPoemsAsistente")
        End Set
    End Property
    Private _NotaPoemsAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property NotaInteractiveTasksAsistente() As Global.System.String
        Get
            Return _NotaInteractiveTasksAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("NotaInteractiveTasksAsistente")
            ' Last grade of the Asistente group that mirrors the plain Nota set;
            ' ObservacionesAsistente follows as that group's remark field.
            _NotaInteractiveTasksAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NotaInteractiveTasksAsistente")
            ReportPropertyChanged("NotaInteractiveTasksAsistente")
        End Set
    End Property
    Private _NotaInteractiveTasksAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ObservacionesAsistente() As Global.System.String
        Get
            Return _ObservacionesAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ObservacionesAsistente")
            ' Remark text for the Asistente group, kept apart from Observaciones.
            _ObservacionesAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ObservacionesAsistente")
            ReportPropertyChanged("ObservacionesAsistente")
        End Set
    End Property
    Private _ObservacionesAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property FechaEvaluacionAsistente() As Global.System.Nullable(Of Date)
        Get
            ' Reads Nothing when unset; no code in this class fills it from Fecha or from the
            ' evaluation.
            Return _FechaEvaluacionAsistente
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ReportPropertyChanging("FechaEvaluacionAsistente")
            ' Uses the nullable-date overload, which takes no nullability flag, unlike the string
            ' scalars.
            _FechaEvaluacionAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaEvaluacionAsistente")
            ReportPropertyChanged("FechaEvaluacionAsistente")
        End Set
    End Property
    Private _FechaEvaluacionAsistente As Global.System.Nullable(Of Date)

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExVocabularyPronunciation() As Global.System.String
        Get
            Return _ExVocabularyPronunciation
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExVocabularyPronunciation")
            ' Start of the Ex columns, where each plain member is usually followed directly by an
            ' Asistente twin; this one's twin comes next.
            _ExVocabularyPronunciation = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExVocabularyPronunciation")
            ReportPropertyChanged("ExVocabularyPronunciation")
        End Set
    End Property
    Private _ExVocabularyPronunciation As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExVocabularyPronunciationAsistente() As Global.System.String
        Get
            Return _ExVocabularyPronunciationAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExVocabularyPronunciationAsistente")
            ' Twin of ExVocabularyPronunciation. The change is reported under this full name, not
            ' under the plain one.
            _ExVocabularyPronunciationAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExVocabularyPronunciationAsistente")
            ReportPropertyChanged("ExVocabularyPronunciationAsistente")
        End Set
    End Property
    Private _ExVocabularyPronunciationAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExVocavularySpelling() As Global.System.String
        Get
            Return _ExVocavularySpelling
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExVocavularySpelling")
            ' Spelled Vocavulary, unlike ExVocabularyPronunciation just above; use the exact
            ' spelling in queries and bindings.
            _ExVocavularySpelling = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExVocavularySpelling")
            ReportPropertyChanged("ExVocavularySpelling")
        End Set
    End Property
    Private _ExVocavularySpelling As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExVocavularySpellingAsistente() As Global.System.String
        Get
            Return _ExVocavularySpellingAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExVocavularySpellingAsistente")
            ' Asistente twin of ExVocavularySpelling, with the same odd spelling in the field and
            ' in the literals.
            _ExVocavularySpellingAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExVocavularySpellingAsistente")
            ReportPropertyChanged("ExVocavularySpellingAsistente")
        End Set
    End Property
    Private _ExVocavularySpellingAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExVocavularyMemory() As Global.System.String
        Get
            Return _ExVocavularyMemory
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExVocavularyMemory")
            ' Nullable text; setting it never affects the spelling or pronunciation columns beside
            ' it.
            _ExVocavularyMemory = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExVocavularyMemory")
            ReportPropertyChanged("ExVocavularyMemory")
        End Set
    End Property
    Private _ExVocavularyMemory As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExVocavularyMemoryAsistente() As Global.System.String
        Get
            Return _ExVocavularyMemoryAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExVocavularyMemoryAsistente")
            ' Counterpart of ExVocavularyMemory, validated and notified the same way.
            _ExVocavularyMemoryAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExVocavularyMemoryAsistente")
            ReportPropertyChanged("ExVocavularyMemoryAsistente")
        End Set
    End Property
    Private _ExVocavularyMemoryAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExGrammarRule() As Global.System.String
        Get
            Return _ExGrammarRule
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExGrammarRule")
            ' A grammar column separate from NotaGrammar and from ExGrammarUnderstandingOfTheRule.
            _ExGrammarRule = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExGrammarRule")
            ReportPropertyChanged("ExGrammarRule")
        End Set
    End Property
    Private _ExGrammarRule As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExGrammarRuleAsistente() As Global.System.String
        Get
            Return _ExGrammarRuleAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExGrammarRuleAsistente")
            ' Asistente twin of ExGrammarRule; Nothing is allowed.
            _ExGrammarRuleAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExGrammarRuleAsistente")
            ReportPropertyChanged("ExGrammarRuleAsistente")
        End Set
    End Property
    Private _ExGrammarRuleAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExGrammarUseOfRule() As Global.System.String
        Get
            Return _ExGrammarUseOfRule
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExGrammarUseOfRule")
            ' Stored as free text; any string reaches the field.
            _ExGrammarUseOfRule = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExGrammarUseOfRule")
            ReportPropertyChanged("ExGrammarUseOfRule")
        End Set
    End Property
    Private _ExGrammarUseOfRule As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExGrammarUseOfRuleAsistente() As Global.System.String
        Get
            Return _ExGrammarUseOfRuleAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExGrammarUseOfRuleAsistente")
            ' Counterpart of ExGrammarUseOfRule, tracked under its own name.
            _ExGrammarUseOfRuleAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExGrammarUseOfRuleAsistente")
            ReportPropertyChanged("ExGrammarUseOfRuleAsistente")
        End Set
    End Property
    Private _ExGrammarUseOfRuleAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExPhonicsSound() As Global.System.String
        Get
            Return _ExPhonicsSound
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExPhonicsSound")
            ' Plain nullable column with an Asistente twin directly after it.
            _ExPhonicsSound = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExPhonicsSound")
            ReportPropertyChanged("ExPhonicsSound")
        End Set
    End Property
    Private _ExPhonicsSound As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExPhonicsSoundAsistente() As Global.System.String
        Get
            Return _ExPhonicsSoundAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExPhonicsSoundAsistente")
            ' Twin of ExPhonicsSound. Assigning the same value again still notifies.
            _ExPhonicsSoundAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExPhonicsSoundAsistente")
            ReportPropertyChanged("ExPhonicsSoundAsistente")
        End Set
    End Property
    Private _ExPhonicsSoundAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSkillsListening() As Global.System.String
        Get
            Return _ExSkillsListening
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSkillsListening")
            ' A separate column from NotaListening, ExListening1 and ExListening2; nothing in this
            ' class links them.
            _ExSkillsListening = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSkillsListening")
            ReportPropertyChanged("ExSkillsListening")
        End Set
    End Property
    Private _ExSkillsListening As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSkillsListeningAsistente() As Global.System.String
        Get
            Return _ExSkillsListeningAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSkillsListeningAsistente")
            ' Asistente twin of ExSkillsListening.
            _ExSkillsListeningAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSkillsListeningAsistente")
            ReportPropertyChanged("ExSkillsListeningAsistente")
        End Set
    End Property
    Private _ExSkillsListeningAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSkillsSpeaking() As Global.System.String
        Get
            Return _ExSkillsSpeaking
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSkillsSpeaking")
            ' Nullable skill column; its twin follows.
            _ExSkillsSpeaking = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSkillsSpeaking")
            ReportPropertyChanged("ExSkillsSpeaking")
        End Set
    End Property
    Private _ExSkillsSpeaking As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSkillsSpeakingAsistente() As Global.System.String
        Get
            Return _ExSkillsSpeakingAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSkillsSpeakingAsistente")
            ' Counterpart of ExSkillsSpeaking, separate from NotaSpeakingAsistente.
            _ExSkillsSpeakingAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSkillsSpeakingAsistente")
            ReportPropertyChanged("ExSkillsSpeakingAsistente")
        End Set
    End Property
    Private _ExSkillsSpeakingAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSkillsReading() As Global.System.String
        Get
            Return _ExSkillsReading
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSkillsReading")
            ' Independent of ExReading1, ExReading2 and NotaReading.
            _ExSkillsReading = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSkillsReading")
            ReportPropertyChanged("ExSkillsReading")
        End Set
    End Property
    Private _ExSkillsReading As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSkillsReadingAsistente() As Global.System.String
        Get
            Return _ExSkillsReadingAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSkillsReadingAsistente")
            ' Asistente twin of ExSkillsReading, with the same True nullability flag.
            _ExSkillsReadingAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSkillsReadingAsistente")
            ReportPropertyChanged("ExSkillsReadingAsistente")
        End Set
    End Property
    Private _ExSkillsReadingAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSkillsWriting() As Global.System.String
        Get
            Return _ExSkillsWriting
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSkillsWriting")
            ' Nullable text; no length or content check is applied.
            _ExSkillsWriting = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSkillsWriting")
            ReportPropertyChanged("ExSkillsWriting")
        End Set
    End Property
    Private _ExSkillsWriting As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSkillsWritingAsistente() As Global.System.String
        Get
            Return _ExSkillsWritingAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSkillsWritingAsistente")
            ' Counterpart of ExSkillsWriting, tracked under its own member name.
            _ExSkillsWritingAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSkillsWritingAsistente")
            ReportPropertyChanged("ExSkillsWritingAsistente")
        End Set
    End Property
    Private _ExSkillsWritingAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExStoryPronunciation() As Global.System.String
        Get
            Return _ExStoryPronunciation
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExStoryPronunciation")
            ' First of three Story columns, each with an Asistente twin.
            _ExStoryPronunciation = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExStoryPronunciation")
            ReportPropertyChanged("ExStoryPronunciation")
        End Set
    End Property
    Private _ExStoryPronunciation As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExStoryPronunciationAsistente() As Global.System.String
        Get
            Return _ExStoryPronunciationAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExStoryPronunciationAsistente")
            ' Twin of ExStoryPronunciation.
            _ExStoryPronunciationAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExStoryPronunciationAsistente")
            ReportPropertyChanged("ExStoryPronunciationAsistente")
        End Set
    End Property
    Private _ExStoryPronunciationAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExStoryNewVocabulary() As Global.System.String
        Get
            Return _ExStoryNewVocabulary
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExStoryNewVocabulary")
            ' Spelled Vocabulary here, unlike the Vocavulary columns higher up.
            _ExStoryNewVocabulary = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExStoryNewVocabulary")
            ReportPropertyChanged("ExStoryNewVocabulary")
        End Set
    End Property
    Private _ExStoryNewVocabulary As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExStoryNewVocabularyAsistente() As Global.System.String
        Get
            Return _ExStoryNewVocabularyAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExStoryNewVocabularyAsistente")
            ' Asistente twin of ExStoryNewVocabulary.
            _ExStoryNewVocabularyAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExStoryNewVocabularyAsistente")
            ReportPropertyChanged("ExStoryNewVocabularyAsistente")
        End Set
    End Property
    Private _ExStoryNewVocabularyAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExStoryUseOfStructures() As Global.System.String
        Get
            Return _ExStoryUseOfStructures
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExStoryUseOfStructures")
            ' Last Story column; nullable free text.
            _ExStoryUseOfStructures = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExStoryUseOfStructures")
            ReportPropertyChanged("ExStoryUseOfStructures")
        End Set
    End Property
    Private _ExStoryUseOfStructures As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExStoryUseOfStructuresAsistente() As Global.System.String
        Get
            Return _ExStoryUseOfStructuresAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExStoryUseOfStructuresAsistente")
            ' Counterpart of ExStoryUseOfStructures.
            _ExStoryUseOfStructuresAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExStoryUseOfStructuresAsistente")
            ReportPropertyChanged("ExStoryUseOfStructuresAsistente")
        End Set
    End Property
    Private _ExStoryUseOfStructuresAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSongPronunciation() As Global.System.String
        Get
            Return _ExSongPronunciation
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSongPronunciation")
            ' One of the Song pair columns; its twin follows immediately.
            _ExSongPronunciation = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSongPronunciation")
            ReportPropertyChanged("ExSongPronunciation")
        End Set
    End Property
    Private _ExSongPronunciation As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSongPronunciationAsistente() As Global.System.String
        Get
            Return _ExSongPronunciationAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSongPronunciationAsistente")
            ' Twin of ExSongPronunciation, set independently.
            _ExSongPronunciationAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSongPronunciationAsistente")
            ReportPropertyChanged("ExSongPronunciationAsistente")
        End Set
    End Property
    Private _ExSongPronunciationAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSongMemory() As Global.System.String
        Get
            Return _ExSongMemory
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSongMemory")
            ' Nullable text with no equality guard, so rewriting it always notifies.
            _ExSongMemory = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSongMemory")
            ReportPropertyChanged("ExSongMemory")
        End Set
    End Property
    Private _ExSongMemory As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSongMemoryAsistente() As Global.System.String
        Get
            Return _ExSongMemoryAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSongMemoryAsistente")
            ' Asistente twin of ExSongMemory.
            _ExSongMemoryAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSongMemoryAsistente")
            ReportPropertyChanged("ExSongMemoryAsistente")
        End Set
    End Property
    Private _ExSongMemoryAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExChantPronunciation() As Global.System.String
        Get
            Return _ExChantPronunciation
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExChantPronunciation")
            ' The Chant columns repeat the Song layout: pronunciation and memory, each with a
            ' twin.
            _ExChantPronunciation = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExChantPronunciation")
            ReportPropertyChanged("ExChantPronunciation")
        End Set
    End Property
    Private _ExChantPronunciation As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExChantPronunciationAsistente() As Global.System.String
        Get
            Return _ExChantPronunciationAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExChantPronunciationAsistente")
            ' Counterpart of ExChantPronunciation.
            _ExChantPronunciationAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExChantPronunciationAsistente")
            ReportPropertyChanged("ExChantPronunciationAsistente")
        End Set
    End Property
    Private _ExChantPronunciationAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExChantMemory() As Global.System.String
        Get
            Return _ExChantMemory
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExChantMemory")
            ' Free-text memory grade for the Chant group.
            _ExChantMemory = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExChantMemory")
            ReportPropertyChanged("ExChantMemory")
        End Set
    End Property
    Private _ExChantMemory As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExChantMemoryAsistente() As Global.System.String
        Get
            Return _ExChantMemoryAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExChantMemoryAsistente")
            ' Asistente twin of ExChantMemory.
            _ExChantMemoryAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExChantMemoryAsistente")
            ReportPropertyChanged("ExChantMemoryAsistente")
        End Set
    End Property
    Private _ExChantMemoryAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExUnderstandingDVDBook() As Global.System.String
        Get
            Return _ExUnderstandingDVDBook
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExUnderstandingDVDBook")
            ' Nullable column; the name string must match the model exactly, including the
            ' capitalised DVD.
            _ExUnderstandingDVDBook = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExUnderstandingDVDBook")
            ReportPropertyChanged("ExUnderstandingDVDBook")
        End Set
    End Property
    Private _ExUnderstandingDVDBook As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExUnderstandingDVDBookAsistente() As Global.System.String
        Get
            Return _ExUnderstandingDVDBookAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExUnderstandingDVDBookAsistente")
            ' Twin of ExUnderstandingDVDBook.
            _ExUnderstandingDVDBookAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExUnderstandingDVDBookAsistente")
            ReportPropertyChanged("ExUnderstandingDVDBookAsistente")
        End Set
    End Property
    Private _ExUnderstandingDVDBookAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExUseLanguageRealisticSituation() As Global.System.String
        Get
            Return _ExUseLanguageRealisticSituation
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExUseLanguageRealisticSituation")
            ' Long member name that is repeated in both notification literals; keep all three in
            ' step when renaming.
            _ExUseLanguageRealisticSituation = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExUseLanguageRealisticSituation")
            ReportPropertyChanged("ExUseLanguageRealisticSituation")
        End Set
    End Property
    Private _ExUseLanguageRealisticSituation As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExUseLanguageRealisticSituationAsistente() As Global.System.String
        Get
            Return _ExUseLanguageRealisticSituationAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExUseLanguageRealisticSituationAsistente")
            ' Asistente twin of ExUseLanguageRealisticSituation.
            _ExUseLanguageRealisticSituationAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExUseLanguageRealisticSituationAsistente")
            ReportPropertyChanged("ExUseLanguageRealisticSituationAsistente")
        End Set
    End Property
    Private _ExUseLanguageRealisticSituationAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExReadingBooks() As Global.System.String
        Get
            Return _ExReadingBooks
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExReadingBooks")
            ' Independent of ExReading1 and ExReading2.
            _ExReadingBooks = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExReadingBooks")
            ReportPropertyChanged("ExReadingBooks")
        End Set
    End Property
    Private _ExReadingBooks As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExReadingBooksAsistente() As Global.System.String
        Get
            Return _ExReadingBooksAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExReadingBooksAsistente")
            ' Counterpart of ExReadingBooks.
            _ExReadingBooksAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExReadingBooksAsistente")
            ReportPropertyChanged("ExReadingBooksAsistente")
        End Set
    End Property
    Private _ExReadingBooksAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExNewVocabulary() As Global.System.String
        Get
            Return _ExNewVocabulary
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExNewVocabulary")
            ' A different column from ExStoryNewVocabulary and ExUseOfVocabulary; nothing in this
            ' class merges them.
            _ExNewVocabulary = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExNewVocabulary")
            ReportPropertyChanged("ExNewVocabulary")
        End Set
    End Property
    Private _ExNewVocabulary As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExNewVocabularyAsistente() As Global.System.String
        Get
            Return _ExNewVocabularyAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExNewVocabularyAsistente")
            ' Asistente twin of ExNewVocabulary.
            _ExNewVocabularyAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExNewVocabularyAsistente")
            ReportPropertyChanged("ExNewVocabularyAsistente")
        End Set
    End Property
    Private _ExNewVocabularyAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExPronunciation() As Global.System.String
        Get
            Return _ExPronunciation
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExPronunciation")
            ' Separate from NotaPronunciation and from every other pronunciation column in this
            ' class.
            _ExPronunciation = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExPronunciation")
            ReportPropertyChanged("ExPronunciation")
        End Set
    End Property
    Private _ExPronunciation As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExPronunciationAsistente() As Global.System.String
        Get
            Return _ExPronunciationAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExPronunciationAsistente")
            ' Counterpart of ExPronunciation.
            _ExPronunciationAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExPronunciationAsistente")
            ReportPropertyChanged("ExPronunciationAsistente")
        End Set
    End Property
    Private _ExPronunciationAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExUseOfGrammar() As Global.System.String
        Get
            Return _ExUseOfGrammar
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExUseOfGrammar")
            ' Nullable text grade; its twin follows.
            _ExUseOfGrammar = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExUseOfGrammar")
            ReportPropertyChanged("ExUseOfGrammar")
        End Set
    End Property
    Private _ExUseOfGrammar As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExUseOfGrammarAsistente() As Global.System.String
        Get
            Return _ExUseOfGrammarAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExUseOfGrammarAsistente")
            ' Asistente twin of ExUseOfGrammar.
            _ExUseOfGrammarAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExUseOfGrammarAsistente")
            ReportPropertyChanged("ExUseOfGrammarAsistente")
        End Set
    End Property
    Private _ExUseOfGrammarAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExComprehension() As Global.System.String
        Get
            Return _ExComprehension
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExComprehension")
            ' Free-text comprehension grade; Nothing is allowed.
            _ExComprehension = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExComprehension")
            ReportPropertyChanged("ExComprehension")
        End Set
    End Property
    Private _ExComprehension As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExComprehensionAsistente() As Global.System.String
        Get
            Return _ExComprehensionAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExComprehensionAsistente")
            ' The last Asistente twin before a run of Ex columns that have no Asistente
            ' counterpart in this class.
            _ExComprehensionAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExComprehensionAsistente")
            ReportPropertyChanged("ExComprehensionAsistente")
        End Set
    End Property
    Private _ExComprehensionAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExTopicTask() As Global.System.String
        Get
            Return _ExTopicTask
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExTopicTask")
            ' Has no Asistente twin in this class; only this single value is stored.
            _ExTopicTask = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExTopicTask")
            ReportPropertyChanged("ExTopicTask")
        End Set
    End Property
    Private _ExTopicTask As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSubjectTask() As Global.System.String
        Get
            Return _ExSubjectTask
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSubjectTask")
            ' A single column with no Asistente variant.
            _ExSubjectTask = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSubjectTask")
            ReportPropertyChanged("ExSubjectTask")
        End Set
    End Property
    Private _ExSubjectTask As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExListening1() As Global.System.String
        Get
            Return _ExListening1
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExListening1")
            ' The first of a numbered pair; ExListening2 is a separate column, and neither has a
            ' twin.
            _ExListening1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExListening1")
            ReportPropertyChanged("ExListening1")
        End Set
    End Property
    Private _ExListening1 As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExListening2() As Global.System.String
        Get
            Return _ExListening2
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExListening2")
            ' Second listening column, independent of ExListening1.
            _ExListening2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExListening2")
            ReportPropertyChanged("ExListening2")
        End Set
    End Property
    Private _ExListening2 As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExReading1() As Global.System.String
        Get
            Return _ExReading1
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExReading1")
            ' The first of a numbered reading pair, with no Asistente variant.
            _ExReading1 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExReading1")
            ReportPropertyChanged("ExReading1")
        End Set
    End Property
    Private _ExReading1 As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExReading2() As Global.System.String
        Get
            Return _ExReading2
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExReading2")
            ' Second reading column; nothing in this class combines it with ExReading1.
            _ExReading2 = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExReading2")
            ReportPropertyChanged("ExReading2")
        End Set
    End Property
    Private _ExReading2 As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExReadingIntoWriting() As Global.System.String
        Get
            Return _ExReadingIntoWriting
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExReadingIntoWriting")
            ' A single nullable column without a twin.
            _ExReadingIntoWriting = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExReadingIntoWriting")
            ReportPropertyChanged("ExReadingIntoWriting")
        End Set
    End Property
    Private _ExReadingIntoWriting As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExExtendedWriting() As Global.System.String
        Get
            Return _ExExtendedWriting
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExExtendedWriting")
            ' Nullable writing column; stored verbatim.
            _ExExtendedWriting = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExExtendedWriting")
            ReportPropertyChanged("ExExtendedWriting")
        End Set
    End Property
    Private _ExExtendedWriting As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExUseOfVocabulary() As Global.System.String
        Get
            Return _ExUseOfVocabulary
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExUseOfVocabulary")
            ' Vocabulary spelling again, distinct from the Vocavulary columns.
            _ExUseOfVocabulary = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExUseOfVocabulary")
            ReportPropertyChanged("ExUseOfVocabulary")
        End Set
    End Property
    Private _ExUseOfVocabulary As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExGrammarUnderstandingOfTheRule() As Global.System.String
        Get
            Return _ExGrammarUnderstandingOfTheRule
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExGrammarUnderstandingOfTheRule")
            ' Separate from ExGrammarRule and ExGrammarUseOfRule.
            _ExGrammarUnderstandingOfTheRule = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExGrammarUnderstandingOfTheRule")
            ReportPropertyChanged("ExGrammarUnderstandingOfTheRule")
        End Set
    End Property
    Private _ExGrammarUnderstandingOfTheRule As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSpeakingPronunciation() As Global.System.String
        Get
            Return _ExSpeakingPronunciation
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSpeakingPronunciation")
            ' First of four Speaking columns, none of which has an Asistente twin.
            _ExSpeakingPronunciation = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSpeakingPronunciation")
            ReportPropertyChanged("ExSpeakingPronunciation")
        End Set
    End Property
    Private _ExSpeakingPronunciation As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSpeakingFluency() As Global.System.String
        Get
            Return _ExSpeakingFluency
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSpeakingFluency")
            ' Second Speaking column; nullable text.
            _ExSpeakingFluency = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSpeakingFluency")
            ReportPropertyChanged("ExSpeakingFluency")
        End Set
    End Property
    Private _ExSpeakingFluency As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSpeakingGrammar() As Global.System.String
        Get
            Return _ExSpeakingGrammar
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSpeakingGrammar")
            ' Third Speaking column, independent of ExUseOfGrammar.
            _ExSpeakingGrammar = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSpeakingGrammar")
            ReportPropertyChanged("ExSpeakingGrammar")
        End Set
    End Property
    Private _ExSpeakingGrammar As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExSpeakingUnderstanding() As Global.System.String
        Get
            Return _ExSpeakingUnderstanding
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExSpeakingUnderstanding")
            ' Fourth Speaking column.
            _ExSpeakingUnderstanding = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExSpeakingUnderstanding")
            ReportPropertyChanged("ExSpeakingUnderstanding")
        End Set
    End Property
    Private _ExSpeakingUnderstanding As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExWritingTaskFulfillment() As Global.System.String
        Get
            Return _ExWritingTaskFulfillment
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExWritingTaskFulfillment")
            ' First of two Writing columns that have no twins.
            _ExWritingTaskFulfillment = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExWritingTaskFulfillment")
            ReportPropertyChanged("ExWritingTaskFulfillment")
        End Set
    End Property
    Private _ExWritingTaskFulfillment As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExWritingOrganisationAndStructure() As Global.System.String
        Get
            Return _ExWritingOrganisationAndStructure
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExWritingOrganisationAndStructure")
            ' Second Writing column; the British spelling Organisation is part of the member name.
            _ExWritingOrganisationAndStructure = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExWritingOrganisationAndStructure")
            ReportPropertyChanged("ExWritingOrganisationAndStructure")
        End Set
    End Property
    Private _ExWritingOrganisationAndStructure As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExCollaborativeTask() As Global.System.String
        Get
            Return _ExCollaborativeTask
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExCollaborativeTask")
            ' A single column with no Asistente variant.
            _ExCollaborativeTask = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExCollaborativeTask")
            ReportPropertyChanged("ExCollaborativeTask")
        End Set
    End Property
    Private _ExCollaborativeTask As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExLanguageFunction() As Global.System.String
        Get
            Return _ExLanguageFunction
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExLanguageFunction")
            ' The four columns starting here get their Asistente twins as a separate block after
            ' ExUndestanding, not one by one.
            _ExLanguageFunction = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExLanguageFunction")
            ReportPropertyChanged("ExLanguageFunction")
        End Set
    End Property
    Private _ExLanguageFunction As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExLexi() As Global.System.String
        Get
            Return _ExLexi
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExLexi")
            ' Name used exactly as it stands in the model; nullable text.
            _ExLexi = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExLexi")
            ReportPropertyChanged("ExLexi")
        End Set
    End Property
    Private _ExLexi As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExIntonation() As Global.System.String
        Get
            Return _ExIntonation
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExIntonation")
            ' Nullable text with its twin further down.
            _ExIntonation = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExIntonation")
            ReportPropertyChanged("ExIntonation")
        End Set
    End Property
    Private _ExIntonation As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExUndestanding() As Global.System.String
        Get
            Return _ExUndestanding
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExUndestanding")
            ' The member name is spelled Undestanding, and the twin below matches that spelling.
            _ExUndestanding = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExUndestanding")
            ReportPropertyChanged("ExUndestanding")
        End Set
    End Property
    Private _ExUndestanding As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExLanguageFunctionAsistente() As Global.System.String
        Get
            Return _ExLanguageFunctionAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExLanguageFunctionAsistente")
            ' Twin of ExLanguageFunction, placed after the four plain columns rather than next to
            ' its own.
            _ExLanguageFunctionAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExLanguageFunctionAsistente")
            ReportPropertyChanged("ExLanguageFunctionAsistente")
        End Set
    End Property
    Private _ExLanguageFunctionAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExLexiAsistente() As Global.System.String
        Get
            Return _ExLexiAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExLexiAsistente")
            ' Twin of ExLexi.
            _ExLexiAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExLexiAsistente")
            ReportPropertyChanged("ExLexiAsistente")
        End Set
    End Property
    Private _ExLexiAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExIntonationAsistente() As Global.System.String
        Get
            Return _ExIntonationAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExIntonationAsistente")
            ' Twin of ExIntonation.
            _ExIntonationAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExIntonationAsistente")
            ReportPropertyChanged("ExIntonationAsistente")
        End Set
    End Property
    Private _ExIntonationAsistente As Global.System.String

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), DataMemberAttribute()>
    Public Property ExUndestandingAsistente() As Global.System.String
        Get
            Return _ExUndestandingAsistente
        End Get
        Set(ByVal value As Global.System.String)
            ReportPropertyChanging("ExUndestandingAsistente")
            ' Twin of ExUndestanding and the last scalar column of the entity.
            _ExUndestandingAsistente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "ExUndestandingAsistente")
            ReportPropertyChanged("ExUndestandingAsistente")
        End Set
    End Property
    Private _ExUndestandingAsistente As Global.System.String

#End Region

#Region "Navigation Properties"

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificaciones_alumnosclases", "alumnosclases")>
    Public Property alumnosclases() As alumnosclases
        Get
            ' Reads the related object from the RelationshipManager by qualified relationship name
            ' and role. Value is Nothing when no related entity is attached or loaded. The strings
            ' must match the attribute above, with the namespace added as a prefix.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.calificaciones_alumnosclases", "alumnosclases").Value
        End Get
        Set(ByVal value As alumnosclases)
            ' Assigning Value creates or replaces the link in the RelationshipManager; assigning
            ' Nothing removes it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.calificaciones_alumnosclases", "alumnosclases").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property alumnosclasesReference() As EntityReference(Of alumnosclases)
        Get
            ' Returns the EntityReference itself, so callers can call Load, check IsLoaded or work
            ' with EntityKey without reading Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.calificaciones_alumnosclases", "alumnosclases")
        End Get
        Set(ByVal value As EntityReference(Of alumnosclases))
            ' A Nothing reference is ignored rather than passed on, so setting this property to
            ' Nothing leaves the existing link in place.
            If value IsNot Nothing Then
                ' InitializeRelatedReference installs the given reference object for this role.
                ' This lets DataContractSerializer restore the reference, which is marked
                ' DataMember, during deserialization.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnosclases)("calnoriaModel.calificaciones_alumnosclases", "alumnosclases", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificaciones_evaluaciones", "evaluaciones")>
    Public Property evaluaciones() As evaluaciones
        Get
            ' Same lookup as alumnosclases but through the calificaciones_evaluaciones
            ' relationship. Nothing here means no evaluation is linked or loaded, which makes
            ' FaltasTrimestrales return 0.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluaciones)("calnoriaModel.calificaciones_evaluaciones", "evaluaciones").Value
        End Get
        Set(ByVal value As evaluaciones)
            ' Changing the evaluation through this setter relinks the relationship; the
            ' idEvaluacion scalar is a separate property of this class.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluaciones)("calnoriaModel.calificaciones_evaluaciones", "evaluaciones").Value = value
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property evaluacionesReference() As EntityReference(Of evaluaciones)
        Get
            ' Returns the reference object for evaluaciones. Calling Load on it is how the
            ' evaluation can be brought in when it was not fetched with the grade row.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluaciones)("calnoriaModel.calificaciones_evaluaciones", "evaluaciones")
        End Get
        Set(ByVal value As EntityReference(Of evaluaciones))
            ' Nothing is ignored, as for alumnosclasesReference.
            If value IsNot Nothing Then
                ' Replaces the reference object for the evaluaciones role with the given one,
                ' typically when it is restored by serialization.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of evaluaciones)("calnoriaModel.calificaciones_evaluaciones", "evaluaciones", value)
            End If
        End Set
    End Property

#End Region
    '''<summary>
    ''' Faltas de asistencia en el trimestre en el que se enmarca la nota actual
    '''</summary>
    Public ReadOnly Property FaltasTrimestrales As Integer
        Get
            ' Any failure in the walk below, such as a NullReferenceException from a missing
            ' enrolment or evaluation link, ends in the Catch and yields 0. Callers therefore
            ' cannot tell an error apart from a period with no absences.
            Try
                ' Dereferencing the enrolment here is the first point that throws when no
                ' alumnosclases is linked.
                Dim al As alumnos = Me.alumnosclases.alumnos
                ' The class is needed for its evaluations, which decide where the counting window
                ' starts.
                Dim cl As clases = Me.alumnosclases.clases
                ' The enrolment whose faltasasistencias are counted below.
                Dim ac As alumnosclases = Me.alumnosclases

                ' The evaluation this grade row belongs to; its Fecha is the inclusive upper bound
                ' of the window.
                Dim evl = Me.evaluaciones

                ' Only evaluations of this same type are used when looking back, so evaluations of
                ' other types dated in between do not shorten the window.
                Dim tipoEval As Integer = evl.idTipo
                Dim evlSiguiente As evaluaciones = Nothing

                ' If(condition, False) is the two-argument coalescing form: a comparison with a
                ' missing date gives Nothing, which becomes False, so undated evaluations are
                ' never chosen. Any guards the next line, because First throws when no element
                ' matches.
                If cl.evaluaciones.Any(Function(x) If(x.Fecha < evl.Fecha AndAlso x.idTipo = tipoEval, False)) Then
                    ' Sorting newest first and taking the first match gives the latest same-type
                    ' evaluation dated strictly before this one. Example: same-type evaluations at
                    ' day 100 and day 190 with the current one at day 190 give day 100; one at day
                    ' 250 is ignored because it is not earlier.
                    evlSiguiente = cl.evaluaciones.OrderByDescending(Function(x) x.Fecha).First(Function(x) If(x.Fecha < evl.Fecha AndAlso x.idTipo = tipoEval, False))
                End If

                ' With an earlier evaluation, the window excludes its own day and includes the
                ' current evaluation's day. Example: previous at day 100, current at day 190,
                ' absences at days 100, 150 and 190 give a count of 2.
                If evlSiguiente IsNot Nothing Then
                    Return ac.faltasasistencias.Where(Function(x) If(x.Fecha > evlSiguiente.Fecha AndAlso x.Fecha <= evl.Fecha, False)).Count
                Else
                    ' With no earlier same-type evaluation, the window runs from the beginning and
                    ' counts every absence up to and including this evaluation's date. Absences
                    ' without a date are skipped by the coalescing If, and if this evaluation has
                    ' no date, every comparison is Nothing and the count is 0.
                    Return ac.faltasasistencias.Where(Function(x) If(x.Fecha <= evl.Fecha, False)).Count
                End If
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property
    '''<summary>
    ''' Si el alumno al que está referenciada la nota está de baja en el CURSO ACTUAL!!!!
    '''</summary>
    Public ReadOnly Property AlumnoDeBaja As Boolean
        Get
            ' OrElse short-circuits, so the matriculas link is read only when the enrolment itself
            ' has no FechaBaja. Unlike FaltasTrimestrales there is no Try here, so a missing
            ' alumnosclases or matriculas link throws to the caller. Example: enrolment FechaBaja
            ' Nothing and matriculas FechaBaja set gives True.
            Return Me.alumnosclases.FechaBaja IsNot Nothing OrElse Me.alumnosclases.matriculas.FechaBaja IsNot Nothing
        End Get
    End Property
End Class
