Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="ficheros")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class ficheros
    Inherits EntityObject
    ''' <summary>
    ''' ficheros is the entity for a stored file. idFichero is the key, and the content sits in the
    ''' Fichero byte column next to its name, description, date, type id and notes, all nullable.
    ''' The factory sets only the key.
    ''' </summary>
    Public Shared Function Createficheros(ByVal idFichero As Int32) As ficheros
        ' The object is built with New rather than through a context, so its other scalars keep
        ' their defaults: Nothing for the strings and the byte array, and no value for the two
        ' nullable members.
        Dim ficheros As New ficheros()
        ' On a new instance _idFichero is 0, so Createficheros(0) skips the setter body and raises
        ' no notifications, while Createficheros(7) runs the whole change sequence before the
        ' object is returned.
        ficheros.idFichero = idFichero
        Return ficheros
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True marks idFichero as the entity key, and IsNullable:=False matches its
    ''' Int32 type, which cannot hold Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFichero() As Int32
        Get
            Return _idFichero
        End Get
        Set(ByVal value As Int32)
            ' Assigning the current idFichero again is skipped. A different value is reported as a
            ' key change, which Entity Framework rejects on an entity the context already tracks.
            If (_idFichero <> value) Then
                ' The hook runs first and receives the new value while _idFichero still holds the
                ' old one, so both can be compared there.
                OnidFicheroChanging(value)
                ' ReportPropertyChanging must come before the field write so the change tracker
                ' can still see the old value, and its string must match the property name
                ' exactly.
                ReportPropertyChanging("idFichero")
                ' This SetValidValue overload takes no nullability flag because an Int32 can never
                ' be Nothing.
                _idFichero = StructuralObject.SetValidValue(value, "idFichero")
                ' ReportPropertyChanged comes after the write, so listeners read the new key, and
                ' OnidFicheroChanged runs last of all.
                ReportPropertyChanged("idFichero")
                OnidFicheroChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' The getter reads this field directly. Its default of 0 is the value the setter's comparison
    ''' sees on a fresh object.
    ''' </summary>
    Private _idFichero As Int32
    Partial Private Sub OnidFicheroChanging(ByVal value As Int32)
    End Sub
    Partial Private Sub OnidFicheroChanged()
    End Sub

    ''' <summary>
    ''' IsNullable:=True agrees with the True passed to SetValidValue in the setter. Both would have
    ''' to change together to make Descripcion required.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ' OnDescripcionChanging gets the incoming text while _Descripcion still holds the
            ' previous text.
            OnDescripcionChanging(value)
            ReportPropertyChanging("Descripcion")
            ' The True argument lets Nothing through, so clearing Descripcion stores Nothing
            ' instead of failing validation.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
            OnDescripcionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing, which is the same value the nullable column maps to.
    ''' </summary>
    Private _Descripcion As String
    Partial Private Sub OnDescripcionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescripcionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return _Fecha
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' As in the other non-key setters, there is no equality check, so assigning the
            ' current date still raises both notifications.
            OnFechaChanging(value)
            ' The order matches the key setter: report before the field write, report after it,
            ' then the Changed hook, so the tracker sees the old date first.
            ReportPropertyChanging("Fecha")
            ' The Nullable(Of Date) overload needs no flag because an empty Fecha is a valid value
            ' and passes straight through.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
            OnFechaChanged()
        End Set
    End Property
    ''' <summary>
    ''' Starts without a value, so HasValue is False until a date is assigned.
    ''' </summary>
    Private _Fecha As Nullable(Of Date)
    Partial Private Sub OnFechaChanging(ByVal value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipo() As Nullable(Of Int32)
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Nullable(Of Int32))
            OnidTipoChanging(value)
            ReportPropertyChanging("idTipo")
            ' Nothing is accepted here and leaves HasValue False. Assigning 3 stores 3 and never
            ' looks at the enumeraciones reference.
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
            OnidTipoChanged()
        End Set
    End Property
    Private _idTipo As Nullable(Of Int32)
    Partial Private Sub OnidTipoChanging(ByVal value As Nullable(Of Int32))
    End Sub
    Partial Private Sub OnidTipoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            OnObservacionesChanging(value)
            ReportPropertyChanging("Observaciones")
            ' The True flag accepts Nothing, so the notes can be cleared by assigning Nothing.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
            OnObservacionesChanged()
        End Set
    End Property
    Private _Observaciones As String
    Partial Private Sub OnObservacionesChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnObservacionesChanged()
    End Sub

    ''' <summary>
    ''' Content is declared nullable both here and by the True flag in the setter, so a ficheros
    ''' entity may carry a name and other data with no bytes at all.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fichero() As Byte()
        Get
            ' Fichero is the only member holding file content, and Nothing means there is no
            ' content. Changing bytes inside an array raises no ReportPropertyChanged, so only a
            ' new assignment through this setter is reported to the context.
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set(ByVal value As Byte())
            ' The hook receives the new array before it replaces _Fichero.
            OnFicheroChanging(value)
            ReportPropertyChanging("Fichero")
            ' With the True flag, Nothing is stored as given, and that is how the content is
            ' cleared.
            _Fichero = StructuralObject.SetValidValue(value, True, "Fichero")
            ReportPropertyChanged("Fichero")
            OnFicheroChanged()
        End Set
    End Property
    ''' <summary>
    ''' Holds the last assigned array, which the getter passes through GetValidValue.
    ''' </summary>
    Private _Fichero As Byte()
    Partial Private Sub OnFicheroChanging(ByVal value As Byte())
    End Sub
    Partial Private Sub OnFicheroChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreFichero() As String
        Get
            ' The name is stored apart from Fichero, so the name and the content are set
            ' independently and either one can be Nothing.
            Return _NombreFichero
        End Get
        Set(ByVal value As String)
            OnNombreFicheroChanging(value)
            ReportPropertyChanging("NombreFichero")
            ' The True flag accepts Nothing, so a file can be stored without a name.
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
            OnNombreFicheroChanged()
        End Set
    End Property
    Private _NombreFichero As String
    Partial Private Sub OnNombreFicheroChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNombreFicheroChanged()
    End Sub

    ''' <summary>
    ''' Every navigation property here is a collection except enumeraciones. One stored file can
    ''' therefore be linked from many students, emails, templates, receipts and other entities at
    ''' the same time.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "alumnos_ficheros", "alumnos")>
    Public Property alumnos() As EntityCollection(Of alumnos)
        Get
            ' Property names do not always follow their associations. clasesrefuerzo reads
            ' clasesrefuerzos_anotaciones, temario_obsoleto reads programacionnivel_ficheros, and
            ' enumeraciones reads ficheros_tipo. Renaming a property leaves these strings alone.
            ' Any change to a string must follow the model, or the first read fails at run time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of alumnos)("calnoriaModel.alumnos_ficheros", "alumnos")
        End Get
        Set(ByVal value As EntityCollection(Of alumnos))
            ' Nothing is ignored, so assigning Nothing never empties the collection.
            If (value IsNot Nothing) Then
                ' The getter and this call use the same relationship name and role, so a
                ' non-Nothing collection given here is the one that later reads of alumnos return.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of alumnos)("calnoriaModel.alumnos_ficheros", "alumnos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The relationship and role strings in this attribute must match the ones in the getter and
    ''' setter below, so an edit to one of the three has to be made in all of them.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "clasesrefuerzos_anotaciones", "clasesrefuerzo")>
    Public Property clasesrefuerzo() As EntityCollection(Of clasesrefuerzo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of clasesrefuerzo)("calnoriaModel.clasesrefuerzos_anotaciones", "clasesrefuerzo")
        End Get
        Set(ByVal value As EntityCollection(Of clasesrefuerzo))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of clasesrefuerzo)("calnoriaModel.clasesrefuerzos_anotaciones", "clasesrefuerzo", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "correos_ficheros", "correos")>
    Public Property correos() As EntityCollection(Of correos)
        Get
            ' Each read asks the relationship manager again instead of caching in a field, so
            ' there is no backing field to keep in step with the relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of correos)("calnoriaModel.correos_ficheros", "correos")
        End Get
        Set(ByVal value As EntityCollection(Of correos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of correos)("calnoriaModel.correos_ficheros", "correos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The attribute names enumeraciones as the role on ficheros_tipo. enumeracionesReference below
    ''' uses the same pair of strings without this attribute.
    ''' </summary>
    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "ficheros_tipo", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' enumeraciones is the only single reference in this class. Assigning Nothing here
            ' removes the link, while the enumeracionesReference setter ignores Nothing. idTipo is
            ' kept as a separate scalar.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.ficheros_tipo", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            ' Assigning a different enumeraciones replaces the current one, because the reference
            ' holds at most one entity.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.ficheros_tipo", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' BrowsableAttribute(False) hides the reference from design-time property lists. It still
    ''' carries DataMember, so it is serialized along with the entity.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' Returns the same EntityReference whose Value the enumeraciones property reads and
            ' writes, so a change made through either one is seen by both.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("calnoriaModel.ficheros_tipo", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If (value IsNot Nothing) Then
                ' Only a non-Nothing reference reaches this call. It then becomes the
                ' ficheros_tipo reference that both this getter and enumeraciones use.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("calnoriaModel.ficheros_tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "plantillas_ficheros", "plantillas")>
    Public Property plantillas() As EntityCollection(Of plantillas)
        Get
            ' Follows the same shape as alumnos: a read returns the managed collection for
            ' plantillas_ficheros, and the setter hands over only a non-Nothing collection.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("calnoriaModel.plantillas_ficheros", "plantillas")
        End Get
        Set(ByVal value As EntityCollection(Of plantillas))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("calnoriaModel.plantillas_ficheros", "plantillas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "precalificaciones_ficheros", "precalificaciones")>
    Public Property precalificaciones() As EntityCollection(Of precalificaciones)
        Get
            ' Adding items to the returned collection or removing them changes the
            ' precalificaciones_ficheros links, so the property never needs to be reassigned for
            ' that.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of precalificaciones)("calnoriaModel.precalificaciones_ficheros", "precalificaciones")
        End Get
        Set(ByVal value As EntityCollection(Of precalificaciones))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of precalificaciones)("calnoriaModel.precalificaciones_ficheros", "precalificaciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "profesores_ficheros", "profesores")>
    Public Property profesores() As EntityCollection(Of profesores)
        Get
            ' The generic type profesores and the role string profesores must agree with the
            ' model's end for this relationship.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of profesores)("calnoriaModel.profesores_ficheros", "profesores")
        End Get
        Set(ByVal value As EntityCollection(Of profesores))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of profesores)("calnoriaModel.profesores_ficheros", "profesores", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "programacionnivel_ficheros", "temario_obsoleto")>
    Public Property temario_obsoleto() As EntityCollection(Of temario_obsoleto)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of temario_obsoleto)("calnoriaModel.programacionnivel_ficheros", "temario_obsoleto")
        End Get
        Set(ByVal value As EntityCollection(Of temario_obsoleto))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of temario_obsoleto)("calnoriaModel.programacionnivel_ficheros", "temario_obsoleto", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute(), SoapIgnoreAttribute(), DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "recibos_ficheros", "recibos")>
    Public Property recibos() As EntityCollection(Of recibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of recibos)("calnoriaModel.recibos_ficheros", "recibos")
        End Get
        Set(ByVal value As EntityCollection(Of recibos))
            If (value IsNot Nothing) Then
                ' recibos_ficheros and recibos appear in the attribute, the getter and this call,
                ' and all three must stay identical.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of recibos)("calnoriaModel.recibos_ficheros", "recibos", value)
            End If
        End Set
    End Property

End Class
