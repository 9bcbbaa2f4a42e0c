Option Strict Off
Option Explicit On

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="preparacionesexamenes"),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class preparacionesexamenes
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Crear un nuevo objeto preparacionesexamenes.
    '''</summary>
    '''<param name="idPreparacionExamen">Valor inicial de la propiedad idPreparacionExamen</param>
    Public Shared Function Createpreparacionesexamenes(ByVal idPreparacionExamen As Integer) As preparacionesexamenes
        ' Only the key is set. Every other scalar stays Nothing until assigned, and the related
        ' collections start empty.
        Dim preparacionesexamenes As New preparacionesexamenes()
        preparacionesexamenes.idPreparacionExamen = idPreparacionExamen
        Return preparacionesexamenes
    End Function
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idPreparacionExamen() As Integer
        Get
            Return Me._idPreparacionExamen
        End Get
        Set
            ' Only the key setter skips equal values. Entity Framework refuses any change reported
            ' on a key property once the entity is attached and no longer Added. The guard lets
            ' code that assigns the same key again, such as a serializer or a binding, pass
            ' without an exception. A real key change on such an entity still throws.
            If (Me._idPreparacionExamen <> value) Then
                Me.ReportPropertyChanging("idPreparacionExamen")
                ' The non-nullable overload has no null to reject, so the value is stored as
                ' given.
                Me._idPreparacionExamen = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPreparacionExamen")
                Me.ReportPropertyChanged("idPreparacionExamen")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Stays 0 until assigned, so an entity built with New instead of the factory carries key 0.
    ''' </summary>
    Private _idPreparacionExamen As Integer
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idCentroAcademico() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCentroAcademico
        End Get
        Set
            ' Unlike the key, this setter reports a change even when the new value equals the old
            ' one. On a tracked entity, assigning an equal value can therefore still mark the
            ' property as modified and include it in the next update.
            Me.ReportPropertyChanging("idCentroAcademico")
            ' The nullable overload accepts Nothing, matching IsNullable:=true in the attribute.
            Me._idCentroAcademico = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCentroAcademico")
            Me.ReportPropertyChanged("idCentroAcademico")
        End Set
    End Property
    Private _idCentroAcademico As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idAula() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idAula
        End Get
        Set
            Me.ReportPropertyChanging("idAula")
            Me._idAula = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAula")
            Me.ReportPropertyChanged("idAula")
        End Set
    End Property
    Private _idAula As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idProfesor() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idProfesor
        End Get
        Set
            Me.ReportPropertyChanging("idProfesor")
            Me._idProfesor = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idProfesor")
            Me.ReportPropertyChanged("idProfesor")
        End Set
    End Property
    Private _idProfesor As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Fecha() As Global.System.Nullable(Of Date)
        Get
            ' FechaHoraInicio and FechaHoraFin read only the year, month and day from this value.
            ' Any time of day stored here is ignored there.
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property HoraInicio() As Global.System.Nullable(Of Global.System.TimeSpan)
        Get
            ' Treated as a time of day. FechaHoraInicio reads only its Hours and Minutes
            ' components.
            Return Me._HoraInicio
        End Get
        Set
            Me.ReportPropertyChanging("HoraInicio")
            Me._HoraInicio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "HoraInicio")
            Me.ReportPropertyChanged("HoraInicio")
        End Set
    End Property
    Private _HoraInicio As Global.System.Nullable(Of Global.System.TimeSpan)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property HoraFin() As Global.System.Nullable(Of Global.System.TimeSpan)
        Get
            ' FechaHoraFin reads only Hours and Minutes from this value, and nothing here relates
            ' it to HoraInicio.
            Return Me._HoraFin
        End Get
        Set
            Me.ReportPropertyChanging("HoraFin")
            Me._HoraFin = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "HoraFin")
            Me.ReportPropertyChanged("HoraFin")
        End Set
    End Property
    Private _HoraFin As Global.System.Nullable(Of Global.System.TimeSpan)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TemasAReforzar() As String
        Get
            Return Me._TemasAReforzar
        End Get
        Set
            Me.ReportPropertyChanging("TemasAReforzar")
            ' The true argument allows Nothing. With false, SetValidValue would throw a
            ' ConstraintException for a null string. The argument must agree with IsNullable in
            ' the attribute above, or the object and the model disagree on what may be stored.
            Me._TemasAReforzar = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TemasAReforzar")
            Me.ReportPropertyChanged("TemasAReforzar")
        End Set
    End Property
    Private _TemasAReforzar As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idCentroEstudios() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCentroEstudios
        End Get
        Set
            Me.ReportPropertyChanging("idCentroEstudios")
            Me._idCentroEstudios = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCentroEstudios")
            Me.ReportPropertyChanged("idCentroEstudios")
        End Set
    End Property
    Private _idCentroEstudios As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CursoEscolar() As String
        Get
            Return Me._CursoEscolar
        End Get
        Set
            Me.ReportPropertyChanging("CursoEscolar")
            Me._CursoEscolar = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CursoEscolar")
            Me.ReportPropertyChanged("CursoEscolar")
        End Set
    End Property
    Private _CursoEscolar As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property LetraCursoEscolar() As String
        Get
            Return Me._LetraCursoEscolar
        End Get
        Set
            Me.ReportPropertyChanging("LetraCursoEscolar")
            Me._LetraCursoEscolar = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "LetraCursoEscolar")
            Me.ReportPropertyChanged("LetraCursoEscolar")
        End Set
    End Property
    Private _LetraCursoEscolar As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaExamen() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaExamen
        End Get
        Set
            Me.ReportPropertyChanging("FechaExamen")
            Me._FechaExamen = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaExamen")
            Me.ReportPropertyChanged("FechaExamen")
        End Set
    End Property
    Private _FechaExamen As Global.System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "APE_preparacionesexamenes", "alumnospreparacionesexamenes")>  _
    Public Property alumnospreparacionesexamenes() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of alumnospreparacionesexamenes)
        Get
            ' The relationship and role names are matched against the model only at run time. A
            ' misspelling compiles but fails when the property is first used. The collection holds
            ' only the links already loaded or added in memory, so an unloaded collection looks
            ' empty rather than failing.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnospreparacionesexamenes)("calnoriaModel.APE_preparacionesexamenes", "alumnospreparacionesexamenes")
        End Get
        Set
            ' Nothing is ignored, so the getter never returns Nothing and callers can enumerate it
            ' without a check. A serializer uses this setter to hand back a deserialized
            ' collection to the relationship manager.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnospreparacionesexamenes)("calnoriaModel.APE_preparacionesexamenes", "alumnospreparacionesexamenes", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "PreparacionesExamenes_aulas", "aulas")>  _
    Public Property aulas() As aulas
        Get
            ' Value is Nothing both when no aula is related and when the related row has not been
            ' loaded yet. Callers cannot tell these two cases apart from this property alone.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of aulas)("calnoriaModel.PreparacionesExamenes_aulas", "aulas").Value
        End Get
        Set
            ' Assigning Nothing removes the link to the aula. The scalar idAula is a separate
            ' property with its own setter and is not written here.
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of aulas)("calnoriaModel.PreparacionesExamenes_aulas", "aulas").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public Property aulasReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of aulas)
        Get
            ' Hidden from designers but kept as a data member, so the reference, including its
            ' key, travels with a serialized entity. The aulas property itself is skipped by the
            ' XML and SOAP serializers.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of aulas)("calnoriaModel.PreparacionesExamenes_aulas", "aulas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of aulas)("calnoriaModel.PreparacionesExamenes_aulas", "aulas", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "PreparacionesExamenes_centroacademico", "centrosacademicos")>  _
    Public Property centrosacademicos() As centrosacademicos
        Get
            ' Same pattern as aulas. Value is Nothing when unlinked or not loaded, and assigning
            ' Nothing removes the link.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.PreparacionesExamenes_centroacademico", "centrosacademicos").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.PreparacionesExamenes_centroacademico", "centrosacademicos").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public Property centrosacademicosReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of centrosacademicos)
        Get
            ' Kept as a data member and hidden from designers, like aulasReference, so the
            ' reference survives serialization even though centrosacademicos is skipped by XML and
            ' SOAP.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosacademicos)("calnoriaModel.PreparacionesExamenes_centroacademico", "centrosacademicos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosacademicos)("calnoriaModel.PreparacionesExamenes_centroacademico", "centrosacademicos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "PreparacionesExamenes_centrosescolares", "centrosescolares")>  _
    Public Property centrosescolares() As centrosescolares
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.PreparacionesExamenes_centrosescolares", "centrosescolares").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.PreparacionesExamenes_centrosescolares", "centrosescolares").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public Property centrosescolaresReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of centrosescolares)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of centrosescolares)("calnoriaModel.PreparacionesExamenes_centrosescolares", "centrosescolares")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of centrosescolares)("calnoriaModel.PreparacionesExamenes_centrosescolares", "centrosescolares", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "DPE_preparacionesexamenes", "documentospreparacionesexamenes")>  _
    Public Property documentospreparacionesexamenes() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of documentospreparacionesexamenes)
        Get
            ' Follows the same rules as the students collection. It is never Nothing, holds only
            ' in-memory links, and the setter ignores Nothing.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentospreparacionesexamenes)("calnoriaModel.DPE_preparacionesexamenes", "documentospreparacionesexamenes")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentospreparacionesexamenes)("calnoriaModel.DPE_preparacionesexamenes", "documentospreparacionesexamenes", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "PreparacionesExamenes_profesores", "profesores")>  _
    Public Property profesores() As profesores
        Get
            ' Same pattern as aulas. The scalar idProfesor is not read or written by this
            ' property.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.PreparacionesExamenes_profesores", "profesores").Value
        End Get
        Set
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.PreparacionesExamenes_profesores", "profesores").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public Property profesoresReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of profesores)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of profesores)("calnoriaModel.PreparacionesExamenes_profesores", "profesores")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of profesores)("calnoriaModel.PreparacionesExamenes_profesores", "profesores", value)
            End If
        End Set
    End Property
    
End Class
