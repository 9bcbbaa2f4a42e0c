' Maps the gruporefuerzo entity of calnoriaModel onto an Entity Framework EntityObject and adds
' read-only figures for display: the class count, the latest class date, the number of pupils
' without a FechaBaja, and twenty per-day timetable strings. The day columns share one static
' list, DiasRefuerzo, which holds the next twenty dates other than Sunday, counted from the day
' the list was built. ObtieneClaseRefuerzo fills that list on first use and then matches each
' class's Fecha against one entry. Scalar writes follow the ReportPropertyChanging, SetValidValue,
' ReportPropertyChanged sequence so the change tracker sees them, while navigation properties read
' and write through the RelationshipManager.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="gruporefuerzo")>
<DataContractAttribute(IsReference:=True)>
Public Class gruporefuerzo
    Inherits EntityObject

    Private _idGrupo As Integer
    Private _Nombre As String
    Private _FechaCreacion As Nullable(Of DateTime)
    Private _FechaBaja As Nullable(Of DateTime)
    Private _idTipo As Nullable(Of Integer)

    ''' <summary>
    ''' Shared by every instance and Nothing until RellenaDiasRefuerzo runs. Once built, it keeps
    ''' the dates of that day, so all groups show the same twenty columns until it is rebuilt.
    ''' </summary>
    Public Shared DiasRefuerzo As List(Of DateTime) = Nothing

    ''' <summary>
    ''' Nombre is mapped as non-nullable, so passing Nothing here makes SetValidValue throw instead
    ''' of creating a group.
    ''' </summary>
    Public Shared Function Creategruporefuerzo(ByVal idGrupo As Integer, ByVal nombre As String) As gruporefuerzo
        Dim nuevoGrupo As gruporefuerzo = New gruporefuerzo
        nuevoGrupo.idGrupo = idGrupo
        nuevoGrupo.Nombre = nombre
        Return nuevoGrupo
    End Function

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idGrupo() As Integer
        Get
            Return _idGrupo
        End Get
        Set(ByVal value As Integer)
            ' Notification happens only when the key really changes, so reassigning the same id
            ' leaves the entity unmodified.
            If (_idGrupo <> value) Then
                ReportPropertyChanging("idGrupo")
                _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
                ReportPropertyChanged("idGrupo")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nombre")
            ' False makes SetValidValue reject Nothing for this required column; the nullable
            ' properties below accept it.
            _Nombre = StructuralObject.SetValidValue(value, False, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As Nullable(Of DateTime)
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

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
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnosgruporefuerzo_gruporefuerzo", "alumnosgruporefuerzo")>
    Public Property alumnosgruporefuerzo() As EntityCollection(Of alumnosgruporefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnosgruporefuerzo)("calnoriaModel.alumnosgruporefuerzo_gruporefuerzo", "alumnosgruporefuerzo")
        End Get
        Set(ByVal value As EntityCollection(Of alumnosgruporefuerzo))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnosgruporefuerzo)("calnoriaModel.alumnosgruporefuerzo_gruporefuerzo", "alumnosgruporefuerzo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clasesrefuerzos_gruporefuerzo", "clasesrefuerzo")>
    Public Property clasesrefuerzo() As EntityCollection(Of clasesrefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clasesrefuerzo)("calnoriaModel.clasesrefuerzos_gruporefuerzo", "clasesrefuerzo")
        End Get
        Set(ByVal value As EntityCollection(Of clasesrefuerzo))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clasesrefuerzo)("calnoriaModel.clasesrefuerzos_gruporefuerzo", "clasesrefuerzo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "gruporefuerzo_enumeraciones_01_Tipo", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' Gives Nothing while the reference holds no related enumeraciones entity; assigning
            ' writes to the same reference that enumeracionesReference exposes.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.gruporefuerzo_enumeraciones_01_Tipo", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.gruporefuerzo_enumeraciones_01_Tipo", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' BrowsableAttribute(False) hides this from designers and property grids. It exposes the
    ''' EntityReference itself, for example to call Load or read its EntityKey, rather than the
    ''' related entity.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.gruporefuerzo_enumeraciones_01_Tipo", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.gruporefuerzo_enumeraciones_01_Tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Counts whatever the clasesrefuerzo collection currently holds across all dates, not only the
    ''' twenty days shown in the columns.
    ''' </summary>
    Public ReadOnly Property NumeroClasesRefuerzo As Integer
        Get
            Return clasesrefuerzo.Count
        End Get
    End Property

    Public ReadOnly Property FechaUltimoRefuerzo As Date?
        Get
            ' Any is checked first because First would throw on an empty collection; with no
            ' classes the property returns Nothing.
            If clasesrefuerzo.Any Then
                ' Sorting in descending order and taking the first item gives the latest Fecha;
                ' among equal dates any one will do, since only Fecha is returned.
                Return clasesrefuerzo.OrderByDescending(Function(x) x.Fecha).First.Fecha
            End If
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property NumeroAlumnos As Integer
        Get
            ' Counts only link rows whose pupil has no FechaBaja, so pupils who have left stay
            ' linked but are not counted. Each row's alumnos must not be Nothing here, or reading
            ' FechaBaja fails.
            Return alumnosgruporefuerzo.Where(Function(x) x.alumnos.FechaBaja Is Nothing).Count
        End Get
    End Property

    ''' <summary>
    ''' Each ClaseRefuerzoDiaN property passes its N, from 0 to 19, as an index into DiasRefuerzo.
    ''' Column N therefore shows the classes on the N-th date other than Sunday, counted from the
    ''' day the list was built; the fixed range matches the twenty entries that RellenaDiasRefuerzo
    ''' adds.
    ''' </summary>
    Public ReadOnly Property ClaseRefuerzoDia0 As String
        Get
            Return ObtieneClaseRefuerzo(0)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia1 As String
        Get
            Return ObtieneClaseRefuerzo(1)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia2 As String
        Get
            Return ObtieneClaseRefuerzo(2)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia3 As String
        Get
            Return ObtieneClaseRefuerzo(3)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia4 As String
        Get
            Return ObtieneClaseRefuerzo(4)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia5 As String
        Get
            Return ObtieneClaseRefuerzo(5)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia6 As String
        Get
            Return ObtieneClaseRefuerzo(6)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia7 As String
        Get
            Return ObtieneClaseRefuerzo(7)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia8 As String
        Get
            Return ObtieneClaseRefuerzo(8)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia9 As String
        Get
            Return ObtieneClaseRefuerzo(9)
        End Get
    End Property

    ''' <summary>
    ''' Days 10 to 19 continue the same mapping. For a list built on a Saturday, day 19 falls on the
    ''' Monday 23 days later, because three Sundays are skipped.
    ''' </summary>
    Public ReadOnly Property ClaseRefuerzoDia10 As String
        Get
            Return ObtieneClaseRefuerzo(10)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia11 As String
        Get
            Return ObtieneClaseRefuerzo(11)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia12 As String
        Get
            Return ObtieneClaseRefuerzo(12)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia13 As String
        Get
            Return ObtieneClaseRefuerzo(13)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia14 As String
        Get
            Return ObtieneClaseRefuerzo(14)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia15 As String
        Get
            Return ObtieneClaseRefuerzo(15)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia16 As String
        Get
            Return ObtieneClaseRefuerzo(16)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia17 As String
        Get
            Return ObtieneClaseRefuerzo(17)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia18 As String
        Get
            Return ObtieneClaseRefuerzo(18)
        End Get
    End Property
    Public ReadOnly Property ClaseRefuerzoDia19 As String
        Get
            Return ObtieneClaseRefuerzo(19)
        End Get
    End Property

    ''' <summary>
    ''' Builds the timetable text for one column: the start and end of every class on that date,
    ''' joined by semicolons in the collection's order. For example, classes at 09:00-10:30 and
    ''' 17:00-18:00 give "09:00 - 10:30;17:00 - 18:00", and a day without classes gives an empty
    ''' string. Dia must lie between 0 and 19, or Item throws.
    ''' </summary>
    Private Function ObtieneClaseRefuerzo(ByVal Dia As Integer) As String
        ' Builds the shared list lazily on first use, whichever instance asks first.
        If DiasRefuerzo Is Nothing Then
            RellenaDiasRefuerzo()
        End If
        Dim sClase As String = ""
        ' Equality with the stored midnight date means only classes whose Fecha has no time of day
        ' match this column.
        For Each Reg In clasesrefuerzo.Where(Function(x) x.Fecha = DiasRefuerzo.Item(Dia))
            ' HoraInicio and HoraFin must both have values, because Value is read; the colon is
            ' escaped so that it is written as a literal.
            sClase &= Reg.HoraInicio.Value.ToString("hh\:mm") & " - " & Reg.HoraFin.Value.ToString("hh\:mm") & ";"
        Next
        ' Removes the separator left after the last entry; on an empty string it does nothing.
        sClase = sClase.TrimEnd(";"c)
        Return sClase
    End Function

    ''' <summary>
    ''' Replaces DiasRefuerzo with twenty dates in order, starting today at local midnight and
    ''' skipping Sundays. Starting on a Saturday, the list is that Saturday, then Monday to Saturday
    ''' three times, then the following Monday.
    ''' </summary>
    Public Shared Sub RellenaDiasRefuerzo()
        DiasRefuerzo = New List(Of DateTime)
        Dim FechaRef As DateTime = Now.Date
        Dim cont As Integer = 0
        Do
            ' Sunday is the only day left out; Saturdays are included.
            If FechaRef.DayOfWeek <> DayOfWeek.Sunday Then
                DiasRefuerzo.Add(FechaRef)
                cont += 1
            End If
            FechaRef = FechaRef.AddDays(1)
        Loop Until cont = 20
    End Sub
End Class
