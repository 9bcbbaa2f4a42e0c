Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for one session of a support class, keyed by idClaseRefuerzo.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="clasesrefuerzo")>
<DataContractAttribute(IsReference:=True)>
Public Class clasesrefuerzo
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the mapped columns; only the key and Fecha are plain value types,
    ''' matching the two properties declared IsNullable:=False, while every other column can hold
    ''' Nothing.
    ''' </summary>
    Private _idClaseRefuerzo As Integer
    Private _Fecha As Date
    Private _HoraInicio As Nullable(Of TimeSpan)
    Private _HoraFin As Nullable(Of TimeSpan)
    Private _idTipoRefuerzo As Nullable(Of Integer)
    Private _idGrupo As Nullable(Of Integer)
    Private _idProfesor As Nullable(Of Integer)
    Private _idCentroAcademico As Nullable(Of Integer)
    Private _idLibro As Nullable(Of Integer)
    Private _idFicheroAnotaciones As Nullable(Of Integer)

    ''' <summary>
    ''' Factory that fills in only the entity key; Fecha keeps Date's default value and each
    ''' nullable column stays Nothing until the caller assigns it.
    ''' </summary>
    Public Shared Function Createclasesrefuerzo(ByVal idClaseRefuerzo As Integer) As clasesrefuerzo
        Dim nuevo As clasesrefuerzo = New clasesrefuerzo
        nuevo.idClaseRefuerzo = idClaseRefuerzo
        Return nuevo
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True makes this integer the identity the object context uses to track and
    ''' match this entity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idClaseRefuerzo() As Integer
        Get
            Return _idClaseRefuerzo
        End Get
        Set(ByVal value As Integer)
            ' Only a differing value reaches the change notifications, so assigning the current
            ' key again does nothing; the setters below have no such guard and report on every
            ' assignment.
            If (_idClaseRefuerzo <> value) Then
                ' ReportPropertyChanging must run before the field is written and
                ' ReportPropertyChanged after it, so the EntityObject tracker can capture the
                ' original value and then record the new one; every setter in this class repeats
                ' this order.
                ReportPropertyChanging("idClaseRefuerzo")
                ' SetValidValue receives the property name so any validation failure it raises can
                ' name the column.
                _idClaseRefuerzo = StructuralObject.SetValidValue(value, "idClaseRefuerzo")
                ReportPropertyChanged("idClaseRefuerzo")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha() As Date
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Date)
            ' Without an equality check, assigning the same date still raises both notifications,
            ' so an attached entity reports Fecha as changed even when its value is unchanged.
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HoraInicio() As Nullable(Of TimeSpan)
        Get
            Return _HoraInicio
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ' Nothing is accepted here because the mapping is nullable, and HoraInicio can be set
            ' or cleared without touching HoraFin.
            ReportPropertyChanging("HoraInicio")
            _HoraInicio = StructuralObject.SetValidValue(value, "HoraInicio")
            ReportPropertyChanged("HoraInicio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HoraFin() As Nullable(Of TimeSpan)
        Get
            Return _HoraFin
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            ' Mirrors HoraInicio; the two times are stored in separate fields and this setter
            ' reads neither Fecha nor HoraInicio.
            ReportPropertyChanging("HoraFin")
            _HoraFin = StructuralObject.SetValidValue(value, "HoraFin")
            ReportPropertyChanged("HoraFin")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoRefuerzo() As Nullable(Of Integer)
        Get
            Return _idTipoRefuerzo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idTipoRefuerzo")
            ' Assigning Nothing clears the column; a value goes through SetValidValue like the
            ' non-nullable properties.
            _idTipoRefuerzo = StructuralObject.SetValidValue(value, "idTipoRefuerzo")
            ReportPropertyChanged("idTipoRefuerzo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idGrupo() As Nullable(Of Integer)
        Get
            Return _idGrupo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            ReportPropertyChanged("idGrupo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idProfesor() As Nullable(Of Integer)
        Get
            Return _idProfesor
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idProfesor")
            _idProfesor = StructuralObject.SetValidValue(value, "idProfesor")
            ReportPropertyChanged("idProfesor")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCentroAcademico() As Nullable(Of Integer)
        Get
            Return _idCentroAcademico
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idCentroAcademico")
            _idCentroAcademico = StructuralObject.SetValidValue(value, "idCentroAcademico")
            ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idLibro() As Nullable(Of Integer)
        Get
            Return _idLibro
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idLibro")
            _idLibro = StructuralObject.SetValidValue(value, "idLibro")
            ReportPropertyChanged("idLibro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroAnotaciones() As Nullable(Of Integer)
        Get
            Return _idFicheroAnotaciones
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroAnotaciones")
            _idFicheroAnotaciones = StructuralObject.SetValidValue(value, "idFicheroAnotaciones")
            ReportPropertyChanged("idFicheroAnotaciones")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related object out of XML and SOAP serialization, while
    ''' DataMember keeps it in data-contract serialization, where IsReference:=True on the class
    ''' lets shared or circular references be written once.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "ClasesRefuerzos_tipo", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' Reads the single-valued end of the ClasesRefuerzos_tipo relationship through the
            ' relationship manager; if the related row has not been loaded or attached, Value is
            ' Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.ClasesRefuerzos_tipo", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Writing Value replaces the related enumeraciones object on the same relationship
            ' end, and assigning Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.ClasesRefuerzos_tipo", "enumeraciones").Value = value
        End Set
    End Property
End Class
