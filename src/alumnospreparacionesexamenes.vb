' Defines an Entity Framework entity in the calnoriaModel model that ties one alumnos row to one
' preparacionesexamenes row, with optional links to clases and matriculas, a set of contact
' strings and many nullable date stamps. Each scalar property keeps its value in a private backing
' field and wraps every write in ReportPropertyChanging and ReportPropertyChanged, so the
' ObjectContext change tracker sees each assignment. The navigation properties hold no field of
' their own; they reach related entities through the RelationshipManager, looked up by
' relationship name and role name. Three read-only properties at the top are computed in memory: a
' printable absence flag, and two checks that scan the related alumnos collections for records
' tagged with this row's preparation id. The shared Create method fills only the three
' non-nullable columns and leaves everything else unset.
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.ComponentModel
Imports System.Xml.Serialization


''' <summary>
''' IsReference:=true makes the data contract serializer keep object identity, so a related entity
''' that points back to this one is written as a reference instead of recursing without end.
''' Serializable also allows the EntityObject state to go through binary serialization.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="alumnospreparacionesexamenes"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class alumnospreparacionesexamenes
    Inherits EntityObject
    
    ''' <summary>
    ''' Display text only. It has no EdmScalarProperty or DataMember attribute, so it is not mapped
    ''' to a column, cannot appear inside a LINQ to Entities query, and is left out of data contract
    ''' serialization.
    ''' </summary>
    Public ReadOnly Property HaFaltadoImpresion As String
        Get
            ' GetValueOrDefault turns a Nothing HaFaltado into False, so the three states collapse
            ' to two outputs: True gives "Si", while False and Nothing both fall through to the
            ' Else branch.
            If Me.HaFaltado.GetValueOrDefault = True Then
                Return "Si"
            Else
                ' An empty string rather than Nothing, so printed or bound output gets a blank
                ' cell instead of a null.
                Return ""
            End If
        End Get
    End Property
    
    ''' <summary>
    ''' Unmapped and computed on every read. It needs the alumnos reference and its correos
    ''' collection to be loaded, or lazily loadable, and it walks that collection each time, so
    ''' reading it once per row in a list repeats the scan for every row.
    ''' </summary>
    Public ReadOnly Property CorreoEnviado As Boolean
        Get
            ' The match uses idPreparacionExamen, not this row's own key, and both conditions must
            ' hold. For example, a correo with idAplicacion 7 and Aplicacion "PREPARACION_EXAMEN"
            ' counts for a row whose idPreparacionExamen is 7, while the same id under a different
            ' Aplicacion tag does not.
            Return Me.alumnos.correos.Any(function(x) x.idAplicacion = Me.idPreparacionExamen AndAlso x.Aplicacion = "PREPARACION_EXAMEN")
        End Get
    End Property
    
    ''' <summary>
    ''' Same unmapped, computed-on-read pattern as CorreoEnviado, but it scans the mensajes
    ''' collection of the related alumnos, so that collection must be available when this is read.
    ''' </summary>
    Public ReadOnly Property MensajeEnviado As Boolean
        Get
            ' Uses the same id and tag test as CorreoEnviado. Any record for the same alumno and
            ' the same preparation makes this True, whichever row of this entity it came from.
            Return Me.alumnos.mensajes.Any(function(x) x.idAplicacion = Me.idPreparacionExamen AndAlso x.Aplicacion = "PREPARACION_EXAMEN")
        End Get
    End Property
    
    '''<summary>
    '''Create a new alumnospreparacionesexamenes object.
    '''</summary>
    '''<param name="idAlumnoPreparacionExamen">Initial value of the idAlumnoPreparacionExamen property.</param>
    '''<param name="idAlumno">Initial value of the idAlumno property.</param>
    '''<param name="idPreparacionExamen">Initial value of the idPreparacionExamen property.</param>
    Public Shared Function Createalumnospreparacionesexamenes(ByVal idAlumnoPreparacionExamen As Integer, ByVal idAlumno As Integer, ByVal idPreparacionExamen As Integer) As alumnospreparacionesexamenes
        ' Only the three non-nullable columns are set. Every nullable date, string and link stays
        ' Nothing until it is assigned. The new object is not attached to any context until a
        ' caller adds it.
        Dim alumnospreparacionesexamenes As New alumnospreparacionesexamenes()
        ' The assignment goes through the key property's change guard. On a new instance the field
        ' starts at 0, so passing a key of 0 raises no change notification at all.
        alumnospreparacionesexamenes.idAlumnoPreparacionExamen = idAlumnoPreparacionExamen
        ' Written through the property rather than the field, so the same change notifications
        ' fire as for any later edit.
        alumnospreparacionesexamenes.idAlumno = idAlumno
        alumnospreparacionesexamenes.idPreparacionExamen = idPreparacionExamen
        Return alumnospreparacionesexamenes
    End Function
    
    '''<summary>
    '''There are no comments for Property idAlumnoPreparacionExamen in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAlumnoPreparacionExamen() As Integer
        Get
            Return Me._idAlumnoPreparacionExamen
        End Get
        Set
            ' Only the key setter compares before writing. Assigning the value it already holds
            ' skips both notifications. A real key change on an entity that the context is
            ' tracking is rejected by the change tracker when ReportPropertyChanging runs.
            If (Me._idAlumnoPreparacionExamen <> value) Then
                ' Changing must be reported before the field is overwritten so the tracker can
                ' capture the original value; Changed is reported afterwards, which marks the
                ' property as modified.
                Me.ReportPropertyChanging("idAlumnoPreparacionExamen")
                ' For a non-nullable value type, SetValidValue passes the value through unchanged.
                Me._idAlumnoPreparacionExamen = StructuralObject.SetValidValue(value, "idAlumnoPreparacionExamen")
                Me.ReportPropertyChanged("idAlumnoPreparacionExamen")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field of the entity key. It is 0 until Create, query materialization or the setter
    ''' assigns it.
    ''' </summary>
    Private _idAlumnoPreparacionExamen As Integer
    
    '''<summary>
    '''There are no comments for Property idAlumno in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idAlumno() As Integer
        Get
            Return Me._idAlumno
        End Get
        Set
            ' Unlike the key setter, this one reports a change on every assignment, even when the
            ' new value equals the old one, so writing the same idAlumno still reaches the change
            ' tracker.
            Me.ReportPropertyChanging("idAlumno")
            Me._idAlumno = StructuralObject.SetValidValue(value, "idAlumno")
            Me.ReportPropertyChanged("idAlumno")
        End Set
    End Property
    ''' <summary>
    ''' Plain column value. It is stored apart from the alumnos navigation property, and nothing in
    ''' this class keeps the two in step.
    ''' </summary>
    Private _idAlumno As Integer
    
    '''<summary>
    '''There are no comments for Property idPreparacionExamen in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPreparacionExamen() As Integer
        Get
            Return Me._idPreparacionExamen
        End Get
        Set
            ' Same unconditional notify-assign-notify sequence as idAlumno. The order of the three
            ' calls must stay as it is.
            Me.ReportPropertyChanging("idPreparacionExamen")
            Me._idPreparacionExamen = StructuralObject.SetValidValue(value, "idPreparacionExamen")
            Me.ReportPropertyChanged("idPreparacionExamen")
        End Set
    End Property
    ''' <summary>
    ''' CorreoEnviado and MensajeEnviado compare idAplicacion against this value, so changing it
    ''' changes what those two properties report.
    ''' </summary>
    Private _idPreparacionExamen As Integer
    
    '''<summary>
    '''There are no comments for Property Fecha in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            ' Every nullable setter below follows this shape: report Changing, store the validated
            ' value, then report Changed.
            Me.ReportPropertyChanging("Fecha")
            ' A Nullable(Of Date) accepts Nothing, which matches IsNullable:=true in the mapping
            ' attribute above.
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property Email1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Email1() As String
        Get
            Return Me._Email1
        End Get
        Set
            Me.ReportPropertyChanging("Email1")
            ' The middle argument true tells SetValidValue that Nothing is allowed, which matches
            ' IsNullable:=true. If it were false, assigning Nothing would raise an error at this
            ' point instead of at save time.
            Me._Email1 = StructuralObject.SetValidValue(value, true, "Email1")
            Me.ReportPropertyChanged("Email1")
        End Set
    End Property
    ''' <summary>
    ''' No length or format check happens in this class; any string, including an empty one, is
    ''' stored as given.
    ''' </summary>
    Private _Email1 As String
    
    '''<summary>
    '''There are no comments for Property Email2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Email2() As String
        Get
            Return Me._Email2
        End Get
        Set
            Me.ReportPropertyChanging("Email2")
            ' Same nullable-string rule as Email1, so Nothing is kept and later saved as a
            ' database null.
            Me._Email2 = StructuralObject.SetValidValue(value, true, "Email2")
            Me.ReportPropertyChanged("Email2")
        End Set
    End Property
    Private _Email2 As String
    
    '''<summary>
    '''There are no comments for Property Tlf1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tlf1() As String
        Get
            Return Me._Tlf1
        End Get
        Set
            Me.ReportPropertyChanging("Tlf1")
            ' Stored exactly as assigned, with no normalization of spaces or symbols before the
            ' change is reported.
            Me._Tlf1 = StructuralObject.SetValidValue(value, true, "Tlf1")
            Me.ReportPropertyChanged("Tlf1")
        End Set
    End Property
    Private _Tlf1 As String
    
    '''<summary>
    '''There are no comments for Property Tlf2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tlf2() As String
        Get
            Return Me._Tlf2
        End Get
        Set
            Me.ReportPropertyChanging("Tlf2")
            ' Uses the nullable overload like the other strings, so Tlf2 may be Nothing while Tlf1
            ' holds a value, or the other way round.
            Me._Tlf2 = StructuralObject.SetValidValue(value, true, "Tlf2")
            Me.ReportPropertyChanged("Tlf2")
        End Set
    End Property
    Private _Tlf2 As String
    
    '''<summary>
    '''There are no comments for Property FechaAvisoEmail1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoEmail1() As Nullable(Of Date)
        Get
            ' The FechaAviso, FechaUltimoIntento and FechaAnulacion properties come in parallel
            ' numbered pairs for Email and Mensaje. The class enforces no order among them, so an
            ' anulacion date can be set without any aviso date.
            Return Me._FechaAvisoEmail1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoEmail1")
            ' Nothing stays a valid value and means the date is not set. There is no separate flag
            ' column, so callers must test HasValue.
            Me._FechaAvisoEmail1 = StructuralObject.SetValidValue(value, "FechaAvisoEmail1")
            Me.ReportPropertyChanged("FechaAvisoEmail1")
        End Set
    End Property
    ''' <summary>
    ''' Each date field is independent; writing one never clears or updates a sibling field.
    ''' </summary>
    Private _FechaAvisoEmail1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAvisoEmail2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoEmail2() As Nullable(Of Date)
        Get
            Return Me._FechaAvisoEmail2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoEmail2")
            Me._FechaAvisoEmail2 = StructuralObject.SetValidValue(value, "FechaAvisoEmail2")
            Me.ReportPropertyChanged("FechaAvisoEmail2")
        End Set
    End Property
    Private _FechaAvisoEmail2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAvisoMensaje1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoMensaje1() As Nullable(Of Date)
        Get
            Return Me._FechaAvisoMensaje1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoMensaje1")
            Me._FechaAvisoMensaje1 = StructuralObject.SetValidValue(value, "FechaAvisoMensaje1")
            Me.ReportPropertyChanged("FechaAvisoMensaje1")
        End Set
    End Property
    Private _FechaAvisoMensaje1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAvisoMensaje2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoMensaje2() As Nullable(Of Date)
        Get
            Return Me._FechaAvisoMensaje2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoMensaje2")
            Me._FechaAvisoMensaje2 = StructuralObject.SetValidValue(value, "FechaAvisoMensaje2")
            Me.ReportPropertyChanged("FechaAvisoMensaje2")
        End Set
    End Property
    Private _FechaAvisoMensaje2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaUltimoIntentoEmail1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoEmail1() As Nullable(Of Date)
        Get
            ' Kept apart from FechaAvisoEmail1, so recording an attempt leaves the aviso date as
            ' it was, and the reverse is also true.
            Return Me._FechaUltimoIntentoEmail1
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoEmail1")
            ' Assigning the same date again still reports a change, because only the key setter
            ' compares values first.
            Me._FechaUltimoIntentoEmail1 = StructuralObject.SetValidValue(value, "FechaUltimoIntentoEmail1")
            Me.ReportPropertyChanged("FechaUltimoIntentoEmail1")
        End Set
    End Property
    Private _FechaUltimoIntentoEmail1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaUltimoIntentoEmail2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoEmail2() As Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntentoEmail2
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoEmail2")
            Me._FechaUltimoIntentoEmail2 = StructuralObject.SetValidValue(value, "FechaUltimoIntentoEmail2")
            Me.ReportPropertyChanged("FechaUltimoIntentoEmail2")
        End Set
    End Property
    Private _FechaUltimoIntentoEmail2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaUltimoIntentoMensaje1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoMensaje1() As Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntentoMensaje1
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoMensaje1")
            Me._FechaUltimoIntentoMensaje1 = StructuralObject.SetValidValue(value, "FechaUltimoIntentoMensaje1")
            Me.ReportPropertyChanged("FechaUltimoIntentoMensaje1")
        End Set
    End Property
    Private _FechaUltimoIntentoMensaje1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaUltimoIntentoMensaje2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoMensaje2() As Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntentoMensaje2
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoMensaje2")
            Me._FechaUltimoIntentoMensaje2 = StructuralObject.SetValidValue(value, "FechaUltimoIntentoMensaje2")
            Me.ReportPropertyChanged("FechaUltimoIntentoMensaje2")
        End Set
    End Property
    Private _FechaUltimoIntentoMensaje2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAnulacionEmail1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionEmail1() As Nullable(Of Date)
        Get
            ' Nothing means no anulacion date has been recorded. Nothing in this class checks that
            ' it falls after the aviso or intento dates of the same pair.
            Return Me._FechaAnulacionEmail1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionEmail1")
            Me._FechaAnulacionEmail1 = StructuralObject.SetValidValue(value, "FechaAnulacionEmail1")
            Me.ReportPropertyChanged("FechaAnulacionEmail1")
        End Set
    End Property
    Private _FechaAnulacionEmail1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAnulacionEmail2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionEmail2() As Nullable(Of Date)
        Get
            Return Me._FechaAnulacionEmail2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionEmail2")
            Me._FechaAnulacionEmail2 = StructuralObject.SetValidValue(value, "FechaAnulacionEmail2")
            Me.ReportPropertyChanged("FechaAnulacionEmail2")
        End Set
    End Property
    Private _FechaAnulacionEmail2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAnulacionMensaje1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionMensaje1() As Nullable(Of Date)
        Get
            Return Me._FechaAnulacionMensaje1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionMensaje1")
            Me._FechaAnulacionMensaje1 = StructuralObject.SetValidValue(value, "FechaAnulacionMensaje1")
            Me.ReportPropertyChanged("FechaAnulacionMensaje1")
        End Set
    End Property
    Private _FechaAnulacionMensaje1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAnulacionMensaje2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionMensaje2() As Nullable(Of Date)
        Get
            Return Me._FechaAnulacionMensaje2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionMensaje2")
            Me._FechaAnulacionMensaje2 = StructuralObject.SetValidValue(value, "FechaAnulacionMensaje2")
            Me.ReportPropertyChanged("FechaAnulacionMensaje2")
        End Set
    End Property
    Private _FechaAnulacionMensaje2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAvisoFaltaAsistenciaE1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoFaltaAsistenciaE1() As Nullable(Of Date)
        Get
            ' The FaltaAsistencia properties repeat the aviso, ultimo-intento and anulacion scheme
            ' with E1, E2, M1 and M2 suffixes. The FechaUltimoIntentoFAE/FAM and
            ' FechaAnulacionAvisoFaltaAsistencia properties below use the same suffixes.
            Return Me._FechaAvisoFaltaAsistenciaE1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoFaltaAsistenciaE1")
            Me._FechaAvisoFaltaAsistenciaE1 = StructuralObject.SetValidValue(value, "FechaAvisoFaltaAsistenciaE1")
            Me.ReportPropertyChanged("FechaAvisoFaltaAsistenciaE1")
        End Set
    End Property
    Private _FechaAvisoFaltaAsistenciaE1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAvisoFaltaAsistenciaE2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoFaltaAsistenciaE2() As Nullable(Of Date)
        Get
            Return Me._FechaAvisoFaltaAsistenciaE2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoFaltaAsistenciaE2")
            Me._FechaAvisoFaltaAsistenciaE2 = StructuralObject.SetValidValue(value, "FechaAvisoFaltaAsistenciaE2")
            Me.ReportPropertyChanged("FechaAvisoFaltaAsistenciaE2")
        End Set
    End Property
    Private _FechaAvisoFaltaAsistenciaE2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAvisoFaltaAsistenciaM1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoFaltaAsistenciaM1() As Nullable(Of Date)
        Get
            Return Me._FechaAvisoFaltaAsistenciaM1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoFaltaAsistenciaM1")
            Me._FechaAvisoFaltaAsistenciaM1 = StructuralObject.SetValidValue(value, "FechaAvisoFaltaAsistenciaM1")
            Me.ReportPropertyChanged("FechaAvisoFaltaAsistenciaM1")
        End Set
    End Property
    Private _FechaAvisoFaltaAsistenciaM1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAvisoFaltaAsistenciaM2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoFaltaAsistenciaM2() As Nullable(Of Date)
        Get
            Return Me._FechaAvisoFaltaAsistenciaM2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoFaltaAsistenciaM2")
            Me._FechaAvisoFaltaAsistenciaM2 = StructuralObject.SetValidValue(value, "FechaAvisoFaltaAsistenciaM2")
            Me.ReportPropertyChanged("FechaAvisoFaltaAsistenciaM2")
        End Set
    End Property
    Private _FechaAvisoFaltaAsistenciaM2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaUltimoIntentoFAE1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoFAE1() As Nullable(Of Date)
        Get
            ' Independent of FechaAvisoFaltaAsistenciaE1; the class does not derive one date from
            ' the other.
            Return Me._FechaUltimoIntentoFAE1
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoFAE1")
            Me._FechaUltimoIntentoFAE1 = StructuralObject.SetValidValue(value, "FechaUltimoIntentoFAE1")
            Me.ReportPropertyChanged("FechaUltimoIntentoFAE1")
        End Set
    End Property
    Private _FechaUltimoIntentoFAE1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaUltimoIntentoFAE2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoFAE2() As Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntentoFAE2
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoFAE2")
            Me._FechaUltimoIntentoFAE2 = StructuralObject.SetValidValue(value, "FechaUltimoIntentoFAE2")
            Me.ReportPropertyChanged("FechaUltimoIntentoFAE2")
        End Set
    End Property
    Private _FechaUltimoIntentoFAE2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaUltimoIntentoFAM1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoFAM1() As Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntentoFAM1
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoFAM1")
            Me._FechaUltimoIntentoFAM1 = StructuralObject.SetValidValue(value, "FechaUltimoIntentoFAM1")
            Me.ReportPropertyChanged("FechaUltimoIntentoFAM1")
        End Set
    End Property
    Private _FechaUltimoIntentoFAM1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaUltimoIntentoFAM2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoFAM2() As Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntentoFAM2
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoFAM2")
            Me._FechaUltimoIntentoFAM2 = StructuralObject.SetValidValue(value, "FechaUltimoIntentoFAM2")
            Me.ReportPropertyChanged("FechaUltimoIntentoFAM2")
        End Set
    End Property
    Private _FechaUltimoIntentoFAM2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAnulacionAvisoFaltaAsistenciaE1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionAvisoFaltaAsistenciaE1() As Nullable(Of Date)
        Get
            ' Same nullable-date setter shape; Nothing clears the stored date on the next save.
            Return Me._FechaAnulacionAvisoFaltaAsistenciaE1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionAvisoFaltaAsistenciaE1")
            Me._FechaAnulacionAvisoFaltaAsistenciaE1 = StructuralObject.SetValidValue(value, "FechaAnulacionAvisoFaltaAsistenciaE1")
            Me.ReportPropertyChanged("FechaAnulacionAvisoFaltaAsistenciaE1")
        End Set
    End Property
    Private _FechaAnulacionAvisoFaltaAsistenciaE1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAnulacionAvisoFaltaAsistenciaE2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionAvisoFaltaAsistenciaE2() As Nullable(Of Date)
        Get
            Return Me._FechaAnulacionAvisoFaltaAsistenciaE2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionAvisoFaltaAsistenciaE2")
            Me._FechaAnulacionAvisoFaltaAsistenciaE2 = StructuralObject.SetValidValue(value, "FechaAnulacionAvisoFaltaAsistenciaE2")
            Me.ReportPropertyChanged("FechaAnulacionAvisoFaltaAsistenciaE2")
        End Set
    End Property
    Private _FechaAnulacionAvisoFaltaAsistenciaE2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAnulacionAvisoFaltaAsistenciaM1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionAvisoFaltaAsistenciaM1() As Nullable(Of Date)
        Get
            Return Me._FechaAnulacionAvisoFaltaAsistenciaM1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionAvisoFaltaAsistenciaM1")
            Me._FechaAnulacionAvisoFaltaAsistenciaM1 = StructuralObject.SetValidValue(value, "FechaAnulacionAvisoFaltaAsistenciaM1")
            Me.ReportPropertyChanged("FechaAnulacionAvisoFaltaAsistenciaM1")
        End Set
    End Property
    Private _FechaAnulacionAvisoFaltaAsistenciaM1 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property FechaAnulacionAvisoFaltaAsistenciaM2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionAvisoFaltaAsistenciaM2() As Nullable(Of Date)
        Get
            Return Me._FechaAnulacionAvisoFaltaAsistenciaM2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionAvisoFaltaAsistenciaM2")
            Me._FechaAnulacionAvisoFaltaAsistenciaM2 = StructuralObject.SetValidValue(value, "FechaAnulacionAvisoFaltaAsistenciaM2")
            Me.ReportPropertyChanged("FechaAnulacionAvisoFaltaAsistenciaM2")
        End Set
    End Property
    Private _FechaAnulacionAvisoFaltaAsistenciaM2 As Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property HaFaltado in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HaFaltado() As Nullable(Of Boolean)
        Get
            ' Three states are possible: True, False and Nothing. HaFaltadoImpresion shows text
            ' only for True.
            Return Me._HaFaltado
        End Get
        Set
            Me.ReportPropertyChanging("HaFaltado")
            ' Writing Nothing is accepted and reported like any other value.
            Me._HaFaltado = StructuralObject.SetValidValue(value, "HaFaltado")
            Me.ReportPropertyChanged("HaFaltado")
        End Set
    End Property
    Private _HaFaltado As Nullable(Of Boolean)
    
    '''<summary>
    '''There are no comments for Property idClase in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idClase() As Nullable(Of Integer)
        Get
            ' Nullable, so Nothing is a valid state. It is stored separately from the clases
            ' navigation property further down.
            Return Me._idClase
        End Get
        Set
            Me.ReportPropertyChanging("idClase")
            Me._idClase = StructuralObject.SetValidValue(value, "idClase")
            Me.ReportPropertyChanged("idClase")
        End Set
    End Property
    Private _idClase As Nullable(Of Integer)
    
    '''<summary>
    '''There are no comments for Property idMatricula in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idMatricula() As Nullable(Of Integer)
        Get
            ' Nullable like idClase and stored apart from the matriculas navigation property, with
            ' no synchronization between the two in this class.
            Return Me._idMatricula
        End Get
        Set
            Me.ReportPropertyChanging("idMatricula")
            Me._idMatricula = StructuralObject.SetValidValue(value, "idMatricula")
            Me.ReportPropertyChanged("idMatricula")
        End Set
    End Property
    Private _idMatricula As Nullable(Of Integer)
    
    '''<summary>
    '''There are no comments for alumnos in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "APE_alumnos", "alumnos")>  _
    Public Property alumnos() As alumnos
        Get
            ' GetRelatedReference returns the EntityReference for relationship APE_alumnos and
            ' role alumnos. Its Value is the related entity, or Nothing when none is loaded and
            ' lazy loading does not fetch it. Both strings must match the
            ' EdmRelationshipNavigationPropertyAttribute above and the model exactly.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.APE_alumnos", "alumnos").Value
        End Get
        Set
            ' Setting Value re-points the relationship inside the context. Assigning Nothing
            ' removes the link from this side.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.APE_alumnos", "alumnos").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for alumnos in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property alumnosReference() As EntityReference(Of alumnos)
        Get
            ' Returns the reference object itself, so callers can check IsLoaded or call Load
            ' before reading alumnos, which CorreoEnviado and MensajeEnviado depend on.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnos)("calnoriaModel.APE_alumnos", "alumnos")
        End Get
        Set
            ' A Nothing assignment is ignored, so this setter can never clear the reference.
            ' DataMember on this property lets the data contract serializer hand a deserialized
            ' reference back through here.
            If (Not (value) Is Nothing) Then
                ' InitializeRelatedReference attaches the given reference to this entity's
                ' RelationshipManager under the same relationship and role names as the getter.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnos)("calnoriaModel.APE_alumnos", "alumnos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for clases in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "APE_clases", "clases")>  _
    Public Property clases() As clases
        Get
            ' Same lookup as alumnos, using relationship APE_clases and role clases. The result is
            ' Nothing when no clases entity is loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.APE_clases", "clases").Value
        End Get
        Set
            ' Changes the link in the context only; the idClase column above is not written by
            ' this setter.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.APE_clases", "clases").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for clases in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property clasesReference() As EntityReference(Of clases)
        Get
            ' Gives access to the EntityReference so callers can load clases explicitly before
            ' reading the navigation property.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of clases)("calnoriaModel.APE_clases", "clases")
        End Get
        Set
            ' Nothing is ignored here too, so a deserialized entity that has no clases reference
            ' keeps whatever reference it already has.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of clases)("calnoriaModel.APE_clases", "clases", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for matriculas in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "ape_matriculas", "matriculas")>  _
    Public Property matriculas() As matriculas
        Get
            ' This relationship name is spelled ape_matriculas in lower case, unlike the APE_
            ' prefix of the others. It must stay identical in the attribute, both getters and both
            ' setters, because the lookup uses the exact string.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.ape_matriculas", "matriculas").Value
        End Get
        Set
            ' Uses the same lower-case name as the getter. A mismatch between the two would make
            ' reads and writes resolve different relationships.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.ape_matriculas", "matriculas").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for matriculas in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property matriculasReference() As EntityReference(Of matriculas)
        Get
            ' Returns the EntityReference for ape_matriculas, so callers can check IsLoaded or
            ' call Load before using matriculas.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of matriculas)("calnoriaModel.ape_matriculas", "matriculas")
        End Get
        Set
            ' Nothing is skipped, matching the other Reference setters, so this path cannot detach
            ' the matriculas link.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of matriculas)("calnoriaModel.ape_matriculas", "matriculas", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for preparacionesexamenes in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "APE_preparacionesexamenes", "preparacionesexamenes")>  _
    Public Property preparacionesexamenes() As preparacionesexamenes
        Get
            ' This link points to the same preparacionesexamenes row that idPreparacionExamen
            ' identifies in the model. CorreoEnviado and MensajeEnviado filter on that column and
            ' never read through this navigation.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preparacionesexamenes)("calnoriaModel.APE_preparacionesexamenes", "preparacionesexamenes").Value
        End Get
        Set
            ' Re-points the relationship in the context; idPreparacionExamen is not assigned here,
            ' so code that reads that column sees its stored value.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preparacionesexamenes)("calnoriaModel.APE_preparacionesexamenes", "preparacionesexamenes").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for preparacionesexamenes in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property preparacionesexamenesReference() As EntityReference(Of preparacionesexamenes)
        Get
            ' Returns the EntityReference for APE_preparacionesexamenes, so callers can load or
            ' inspect the link without touching the related entity.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preparacionesexamenes)("calnoriaModel.APE_preparacionesexamenes", "preparacionesexamenes")
        End Get
        Set
            ' As with the other Reference setters, a Nothing value is ignored and only a non-null
            ' reference is attached.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of preparacionesexamenes)("calnoriaModel.APE_preparacionesexamenes", "preparacionesexamenes", value)
            End If
        End Set
    End Property
End Class
