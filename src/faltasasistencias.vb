' Defines two Entity Framework entity classes for the calnoriaModel conceptual model. One is keyed
' by idFaltaAsistencia and holds two references to profesores; the other is keyed by
' idfaltasasistencia and holds one reference to alumnosclases. Each class is built through its
' shared Create function, which fills only the non-nullable properties. Every scalar setter passes
' the new value through StructuralObject.SetValidValue between ReportPropertyChanging and
' ReportPropertyChanged, so an attached ObjectContext can record the original value and mark the
' property modified. Navigation properties keep no fields of their own and work through the
' RelationshipManager, looked up by association and role strings that must match their attributes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.EntityClient


''' <summary>
''' Serializable plus DataContract with IsReference set to True lets DataContractSerializer write a
''' shared instance once and refer back to it. This matters because the navigation properties below
''' are also data members, so a serialized graph can reach the same entity more than once.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="faltasasistenciaprofesores"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class faltasasistenciaprofesores
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new faltasasistenciaprofesores object.
    '''</summary>
    '''<param name="idFaltaAsistencia">Initial value of the idFaltaAsistencia property.</param>
    '''<param name="aportaJustificante">Initial value of the AportaJustificante property.</param>
    '''<param name="idProfesor">Initial value of the idProfesor property.</param>
    Public Shared Function Createfaltasasistenciaprofesores(idFaltaAsistencia As Integer, aportaJustificante As Boolean, idProfesor As Integer) As faltasasistenciaprofesores
        ' Builds a detached instance and assigns exactly the three properties marked non-nullable;
        ' Motivo, FechaFalta, idProfesorSustituto, HoraInicio, HoraFin and Observaciones stay
        ' Nothing. For example, Createfaltasasistenciaprofesores(0, False, 7) leaves the key at
        ' its default 0 because the key setter skips equal values, stores AportaJustificante False
        ' and stores idProfesor 7.
        Dim faltasasistenciaprofesores As New faltasasistenciaprofesores()
        faltasasistenciaprofesores.idFaltaAsistencia = idFaltaAsistencia
        faltasasistenciaprofesores.AportaJustificante = aportaJustificante
        faltasasistenciaprofesores.idProfesor = idProfesor
        Return faltasasistenciaprofesores
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' Entity key. Entity Framework rejects changes to key values of entities it is tracking, so
    ''' this value has to be settled before the instance is attached to a context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFaltaAsistencia() As Integer
        Get
            Return Me._idFaltaAsistencia
        End Get
        Set
            ' Unlike the other setters, this one compares first. Assigning the value the field
            ' already holds raises no notifications, so reassigning the same key on a tracked
            ' entity does not run into the key-change rejection.
            If (Me._idFaltaAsistencia <> Value) Then
                Me.ReportPropertyChanging("idFaltaAsistencia")
                Me._idFaltaAsistencia = StructuralObject.SetValidValue(Value, "idFaltaAsistencia")
                Me.ReportPropertyChanged("idFaltaAsistencia")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds 0 until assigned, which is also the value the factory's equality check compares
    ''' against on a new instance.
    ''' </summary>
    Private _idFaltaAsistencia As Integer
    
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Motivo() As String
        Get
            Return Me._Motivo
        End Get
        Set
            ' There is no equality check here, so both notifications fire on every assignment. On
            ' a tracked entity, even re-setting the current text is reported to the tracker.
            Me.ReportPropertyChanging("Motivo")
            ' The True argument declares the property nullable, so Nothing is stored as given;
            ' with False, SetValidValue would raise a ConstraintException for Nothing.
            Me._Motivo = StructuralObject.SetValidValue(Value, true, "Motivo")
            Me.ReportPropertyChanged("Motivo")
        End Set
    End Property
    Private _Motivo As String
    
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFalta() As System.Nullable(Of Date)
        Get
            Return Me._FechaFalta
        End Get
        Set
            ' ReportPropertyChanging must run before the field is overwritten so the tracker can
            ' snapshot the original value. ReportPropertyChanged after the write then records the
            ' change and raises PropertyChanged for bound listeners.
            Me.ReportPropertyChanging("FechaFalta")
            Me._FechaFalta = StructuralObject.SetValidValue(Value, "FechaFalta")
            Me.ReportPropertyChanged("FechaFalta")
        End Set
    End Property
    Private _FechaFalta As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Declared non-nullable, hence it is one of the factory parameters. A plain Boolean cannot
    ''' hold Nothing, so the default before assignment is False.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AportaJustificante() As Boolean
        Get
            Return Me._AportaJustificante
        End Get
        Set
            Me.ReportPropertyChanging("AportaJustificante")
            Me._AportaJustificante = StructuralObject.SetValidValue(Value, "AportaJustificante")
            Me.ReportPropertyChanged("AportaJustificante")
        End Set
    End Property
    Private _AportaJustificante As Boolean
    
    ''' <summary>
    ''' Required integer supplied by the factory. Unlike the key, it is reported as changed on every
    ''' assignment, including when the value is the same.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idProfesor() As Integer
        Get
            Return Me._idProfesor
        End Get
        Set
            Me.ReportPropertyChanging("idProfesor")
            Me._idProfesor = StructuralObject.SetValidValue(Value, "idProfesor")
            Me.ReportPropertyChanged("idProfesor")
        End Set
    End Property
    Private _idProfesor As Integer
    
    ''' <summary>
    ''' Optional integer that the factory leaves as Nothing, so readers must test HasValue before
    ''' using Value.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idProfesorSustituto() As System.Nullable(Of Integer)
        Get
            Return Me._idProfesorSustituto
        End Get
        Set
            Me.ReportPropertyChanging("idProfesorSustituto")
            Me._idProfesorSustituto = StructuralObject.SetValidValue(Value, "idProfesorSustituto")
            Me.ReportPropertyChanged("idProfesorSustituto")
        End Set
    End Property
    Private _idProfesorSustituto As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Nullable TimeSpan kept separately from FechaFalta. No ordering between HoraInicio and
    ''' HoraFin is checked in either setter, so each is stored exactly as assigned.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HoraInicio() As System.Nullable(Of System.TimeSpan)
        Get
            Return Me._HoraInicio
        End Get
        Set
            Me.ReportPropertyChanging("HoraInicio")
            Me._HoraInicio = StructuralObject.SetValidValue(Value, "HoraInicio")
            Me.ReportPropertyChanged("HoraInicio")
        End Set
    End Property
    Private _HoraInicio As System.Nullable(Of System.TimeSpan)
    
    ''' <summary>
    ''' Same nullable TimeSpan pattern as HoraInicio; either value may be Nothing while the other is
    ''' set.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property HoraFin() As System.Nullable(Of System.TimeSpan)
        Get
            Return Me._HoraFin
        End Get
        Set
            Me.ReportPropertyChanging("HoraFin")
            Me._HoraFin = StructuralObject.SetValidValue(Value, "HoraFin")
            Me.ReportPropertyChanged("HoraFin")
        End Set
    End Property
    Private _HoraFin As System.Nullable(Of System.TimeSpan)
    
    ''' <summary>
    ''' Nullable string with the same always-notify setter as Motivo.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(Value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    #End Region
    
    #Region "Navigation Properties"
    
    ''' <summary>
    ''' Navigation to profesores through the association faltasasistenciaprofesores_00_profesor.
    ''' XmlIgnore and SoapIgnore keep the XML and SOAP serializers from walking into the related
    ''' entity, while DataMember still includes it for DataContractSerializer.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "faltasasistenciaprofesores_00_profesor", "profesores")>  _
    Public Property profesores() As profesores
        Get
            ' The EntityReference is looked up on every call rather than cached in a field, and
            ' its Value is Nothing when the reference currently holds no related entity.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.faltasasistenciaprofesores_00_profesor", "profesores").Value
        End Get
        Set
            ' Assigning through Value lets the relationship manager update the association on both
            ' ends, and assigning Nothing removes the current related entity.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.faltasasistenciaprofesores_00_profesor", "profesores").Value = Value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself, which gives access to members such as Load, IsLoaded and
    ''' EntityKey. Browsable False hides it from designer property grids.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property profesoresReference() As EntityReference(Of profesores)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.faltasasistenciaprofesores_00_profesor", "profesores")
        End Get
        Set
            ' A Nothing assignment is ignored and leaves the existing reference in place. A
            ' non-null reference is not copied into a field; InitializeRelatedReference binds it
            ' to this entity under the named association and role.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.faltasasistenciaprofesores_00_profesor", "profesores", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is a second association to the same profesores type with the same role name. Only the
    ''' association name faltasasistenciaprofesores_01_profesorsustituto tells it apart from
    ''' profesores, so the string in this getter, this setter and profesores1Reference must stay
    ''' identical to the attribute.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "faltasasistenciaprofesores_01_profesorsustituto", "profesores")>  _
    Public Property profesores1() As profesores
        Get
            ' Same read pattern as profesores, but on the second association, so the two related
            ' profesores are tracked independently.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.faltasasistenciaprofesores_01_profesorsustituto", "profesores").Value
        End Get
        Set
            ' Writing here changes only the _01 association; the profesores property and its
            ' reference are left untouched.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.faltasasistenciaprofesores_01_profesorsustituto", "profesores").Value = Value
        End Set
    End Property
    
    ''' <summary>
    ''' EntityReference for the _01 association, hidden from property grids like
    ''' profesoresReference.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property profesores1Reference() As EntityReference(Of profesores)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.faltasasistenciaprofesores_01_profesorsustituto", "profesores")
        End Get
        Set
            ' As with profesoresReference, Nothing is ignored and any other reference is bound
            ' through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.faltasasistenciaprofesores_01_profesorsustituto", "profesores", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="faltasasistencias"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class faltasasistencias
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new faltasasistencias object.
    '''</summary>
    '''<param name="idfaltasasistencia">Initial value of the idfaltasasistencia property.</param>
    '''<param name="haFaltado">Initial value of the HaFaltado property.</param>
    Public Shared Function Createfaltasasistencias(idfaltasasistencia As Integer, haFaltado As Boolean) As faltasasistencias
        ' Only idfaltasasistencia and HaFaltado are non-nullable, so the factory takes just those
        ' two. Every contact, date and account property starts as Nothing.
        ' Createfaltasasistencias(12, True) yields key 12 and HaFaltado True with FechaCreacion
        ' still Nothing, so any creation date must be assigned separately.
        Dim faltasasistencias As New faltasasistencias()
        faltasasistencias.idfaltasasistencia = idfaltasasistencia
        faltasasistencias.HaFaltado = haFaltado
        Return faltasasistencias
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idfaltasasistencia() As Integer
        Get
            Return Me._idfaltasasistencia
        End Get
        Set
            ' Same equality guard as the other entity's key: an unchanged value raises no
            ' notifications, and a real change goes through the tracker, which rejects key edits
            ' on attached entities.
            If (Me._idfaltasasistencia <> Value) Then
                Me.ReportPropertyChanging("idfaltasasistencia")
                Me._idfaltasasistencia = StructuralObject.SetValidValue(Value, "idfaltasasistencia")
                Me.ReportPropertyChanged("idfaltasasistencia")
            End If
        End Set
    End Property
    Private _idfaltasasistencia As Integer
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idAlumnoClase() As System.Nullable(Of Integer)
        Get
            Return Me._idAlumnoClase
        End Get
        Set
            ' Optional integer column. This setter does not touch the alumnosclases navigation
            ' property, and that property's setter does not touch this value.
            Me.ReportPropertyChanging("idAlumnoClase")
            Me._idAlumnoClase = StructuralObject.SetValidValue(Value, "idAlumnoClase")
            Me.ReportPropertyChanged("idAlumnoClase")
        End Set
    End Property
    Private _idAlumnoClase As System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As System.Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            ' Nullable Date; like every property after it in this class, it is reported as changed
            ' on each assignment without comparing old and new values.
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(Value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Email1() As String
        Get
            Return Me._Email1
        End Get
        Set
            Me.ReportPropertyChanging("Email1")
            ' Passing True lets Nothing be stored; the string is kept as given, since no format is
            ' checked here.
            Me._Email1 = StructuralObject.SetValidValue(Value, true, "Email1")
            Me.ReportPropertyChanged("Email1")
        End Set
    End Property
    Private _Email1 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Email2() As String
        Get
            Return Me._Email2
        End Get
        Set
            Me.ReportPropertyChanging("Email2")
            ' Second e-mail slot, independent of Email1; neither setter reads or changes the
            ' other.
            Me._Email2 = StructuralObject.SetValidValue(Value, true, "Email2")
            Me.ReportPropertyChanged("Email2")
        End Set
    End Property
    Private _Email2 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tlf1() As String
        Get
            Return Me._Tlf1
        End Get
        Set
            Me.ReportPropertyChanging("Tlf1")
            ' Nullable string with the same always-notify setter as the e-mail properties.
            Me._Tlf1 = StructuralObject.SetValidValue(Value, true, "Tlf1")
            Me.ReportPropertyChanged("Tlf1")
        End Set
    End Property
    Private _Tlf1 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tlf2() As String
        Get
            Return Me._Tlf2
        End Get
        Set
            Me.ReportPropertyChanging("Tlf2")
            Me._Tlf2 = StructuralObject.SetValidValue(Value, true, "Tlf2")
            Me.ReportPropertyChanged("Tlf2")
        End Set
    End Property
    Private _Tlf2 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoEmail1() As System.Nullable(Of Date)
        Get
            Return Me._FechaAvisoEmail1
        End Get
        Set
            ' The dates in this class come in numbered pairs across the Aviso, UltimoIntento and
            ' Anulacion groups, and each one is an independent nullable Date. No setter relates
            ' one date to another or to the Email, Tlf or CuentaSMS strings.
            Me.ReportPropertyChanging("FechaAvisoEmail1")
            Me._FechaAvisoEmail1 = StructuralObject.SetValidValue(Value, "FechaAvisoEmail1")
            Me.ReportPropertyChanged("FechaAvisoEmail1")
        End Set
    End Property
    Private _FechaAvisoEmail1 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoEmail2() As System.Nullable(Of Date)
        Get
            Return Me._FechaAvisoEmail2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoEmail2")
            Me._FechaAvisoEmail2 = StructuralObject.SetValidValue(Value, "FechaAvisoEmail2")
            Me.ReportPropertyChanged("FechaAvisoEmail2")
        End Set
    End Property
    Private _FechaAvisoEmail2 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoMensaje1() As System.Nullable(Of Date)
        Get
            Return Me._FechaAvisoMensaje1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoMensaje1")
            Me._FechaAvisoMensaje1 = StructuralObject.SetValidValue(Value, "FechaAvisoMensaje1")
            Me.ReportPropertyChanged("FechaAvisoMensaje1")
        End Set
    End Property
    Private _FechaAvisoMensaje1 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAvisoMensaje2() As System.Nullable(Of Date)
        Get
            Return Me._FechaAvisoMensaje2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoMensaje2")
            Me._FechaAvisoMensaje2 = StructuralObject.SetValidValue(Value, "FechaAvisoMensaje2")
            Me.ReportPropertyChanged("FechaAvisoMensaje2")
        End Set
    End Property
    Private _FechaAvisoMensaje2 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoEmail1() As System.Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntentoEmail1
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoEmail1")
            ' Same nullable Date pattern; assigning Nothing clears the stored date and is still
            ' reported as a change.
            Me._FechaUltimoIntentoEmail1 = StructuralObject.SetValidValue(Value, "FechaUltimoIntentoEmail1")
            Me.ReportPropertyChanged("FechaUltimoIntentoEmail1")
        End Set
    End Property
    Private _FechaUltimoIntentoEmail1 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoEmail2() As System.Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntentoEmail2
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoEmail2")
            Me._FechaUltimoIntentoEmail2 = StructuralObject.SetValidValue(Value, "FechaUltimoIntentoEmail2")
            Me.ReportPropertyChanged("FechaUltimoIntentoEmail2")
        End Set
    End Property
    Private _FechaUltimoIntentoEmail2 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoMensaje1() As System.Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntentoMensaje1
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoMensaje1")
            Me._FechaUltimoIntentoMensaje1 = StructuralObject.SetValidValue(Value, "FechaUltimoIntentoMensaje1")
            Me.ReportPropertyChanged("FechaUltimoIntentoMensaje1")
        End Set
    End Property
    Private _FechaUltimoIntentoMensaje1 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaUltimoIntentoMensaje2() As System.Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntentoMensaje2
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntentoMensaje2")
            Me._FechaUltimoIntentoMensaje2 = StructuralObject.SetValidValue(Value, "FechaUltimoIntentoMensaje2")
            Me.ReportPropertyChanged("FechaUltimoIntentoMensaje2")
        End Set
    End Property
    Private _FechaUltimoIntentoMensaje2 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionEmail1() As System.Nullable(Of Date)
        Get
            Return Me._FechaAnulacionEmail1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionEmail1")
            ' Same nullable Date pattern as the Aviso and UltimoIntento dates; setting one
            ' Anulacion date leaves its paired number untouched.
            Me._FechaAnulacionEmail1 = StructuralObject.SetValidValue(Value, "FechaAnulacionEmail1")
            Me.ReportPropertyChanged("FechaAnulacionEmail1")
        End Set
    End Property
    Private _FechaAnulacionEmail1 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionEmail2() As System.Nullable(Of Date)
        Get
            Return Me._FechaAnulacionEmail2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionEmail2")
            Me._FechaAnulacionEmail2 = StructuralObject.SetValidValue(Value, "FechaAnulacionEmail2")
            Me.ReportPropertyChanged("FechaAnulacionEmail2")
        End Set
    End Property
    Private _FechaAnulacionEmail2 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionMensaje1() As System.Nullable(Of Date)
        Get
            Return Me._FechaAnulacionMensaje1
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionMensaje1")
            Me._FechaAnulacionMensaje1 = StructuralObject.SetValidValue(Value, "FechaAnulacionMensaje1")
            Me.ReportPropertyChanged("FechaAnulacionMensaje1")
        End Set
    End Property
    Private _FechaAnulacionMensaje1 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaAnulacionMensaje2() As System.Nullable(Of Date)
        Get
            Return Me._FechaAnulacionMensaje2
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacionMensaje2")
            Me._FechaAnulacionMensaje2 = StructuralObject.SetValidValue(Value, "FechaAnulacionMensaje2")
            Me.ReportPropertyChanged("FechaAnulacionMensaje2")
        End Set
    End Property
    Private _FechaAnulacionMensaje2 As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaCreacion() As System.Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set
            ' The factory never assigns this date, so it stays Nothing until code outside this
            ' class sets it.
            Me.ReportPropertyChanging("FechaCreacion")
            Me._FechaCreacion = StructuralObject.SetValidValue(Value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(Value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property HaFaltado() As Boolean
        Get
            Return Me._HaFaltado
        End Get
        Set
            ' Required Boolean set by the factory. It has no equality guard, so re-assigning the
            ' same flag on a tracked entity still notifies the tracker.
            Me.ReportPropertyChanging("HaFaltado")
            Me._HaFaltado = StructuralObject.SetValidValue(Value, "HaFaltado")
            Me.ReportPropertyChanged("HaFaltado")
        End Set
    End Property
    Private _HaFaltado As Boolean
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CuentaSMS1() As String
        Get
            Return Me._CuentaSMS1
        End Get
        Set
            Me.ReportPropertyChanging("CuentaSMS1")
            ' Nullable string stored as given, with the same notification order as the other
            ' setters.
            Me._CuentaSMS1 = StructuralObject.SetValidValue(Value, true, "CuentaSMS1")
            Me.ReportPropertyChanged("CuentaSMS1")
        End Set
    End Property
    Private _CuentaSMS1 As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CuentaSMS2() As String
        Get
            Return Me._CuentaSMS2
        End Get
        Set
            Me.ReportPropertyChanging("CuentaSMS2")
            ' Second account slot, independent of CuentaSMS1.
            Me._CuentaSMS2 = StructuralObject.SetValidValue(Value, true, "CuentaSMS2")
            Me.ReportPropertyChanged("CuentaSMS2")
        End Set
    End Property
    Private _CuentaSMS2 As String
    
    #End Region
    
    #Region "Navigation Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "faltasasistencia_alumnosclases", "alumnosclases")>  _
    Public Property alumnosclases() As alumnosclases
        Get
            ' Single reference to alumnosclases through the association
            ' faltasasistencia_alumnosclases, read fresh from the RelationshipManager on each
            ' call. The result is Nothing when the reference currently holds no entity.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.faltasasistencia_alumnosclases", "alumnosclases").Value
        End Get
        Set
            ' Assigning Nothing through Value removes the related alumnosclases, while assigning
            ' an entity lets the relationship manager update the association on both ends.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.faltasasistencia_alumnosclases", "alumnosclases").Value = Value
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property alumnosclasesReference() As EntityReference(Of alumnosclases)
        Get
            ' Returns the EntityReference for the same association and role strings used by
            ' alumnosclases, so both properties always see the same related end.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of alumnosclases)("calnoriaModel.faltasasistencia_alumnosclases", "alumnosclases")
        End Get
        Set
            ' Nothing is ignored, leaving the current reference as it was; any other reference is
            ' bound to this entity through InitializeRelatedReference rather than stored in a
            ' field.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of alumnosclases)("calnoriaModel.faltasasistencia_alumnosclases", "alumnosclases", value)
            End If
        End Set
    End Property
    
    #End Region
    
End Class
