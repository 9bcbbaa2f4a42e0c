' Represents one row of the recursossesiones_obsoleto entity type in calnoriaModel: a description,
' a file's bytes and name, and an optional link to a sesionesclases_obsoleto row. Scalar setters
' wrap each write between ReportPropertyChanging and ReportPropertyChanged for the context's
' change tracker. The navigation pair goes through the RelationshipManager by association name.
' Createrecursossesiones_obsoleto sets only the key, since every other column is nullable.
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="calnoriaModel", Name:="recursossesiones_obsoleto")>
<DataContract(IsReference:=True)>
Public Class recursossesiones_obsoleto
    Inherits EntityObject

    Private _idRecursoSesion As Integer
    Private _Descripcion As String
    Private _Fichero As Byte()
    Private _idSesionClase As Integer?
    Private _NombreFichero As String

    ''' <summary>
    ''' Only the key is set here; Descripcion, Fichero, idSesionClase and NombreFichero stay
    ''' Nothing. With idRecursoSesion 0, the key setter finds the field already 0 and reports
    ''' nothing.
    ''' </summary>
    Public Shared Function Createrecursossesiones_obsoleto(idRecursoSesion As Integer) As recursossesiones_obsoleto
        Dim nuevoRecurso As recursossesiones_obsoleto = New recursossesiones_obsoleto()
        nuevoRecurso.idRecursoSesion = idRecursoSesion
        Return nuevoRecurso
    End Function

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idRecursoSesion As Integer
        Get
            Return _idRecursoSesion
        End Get
        Set(value As Integer)
            ' As with the key in recibos, an equal value skips both notifications, so reassigning
            ' the same key on a tracked instance is silent.
            If Not (_idRecursoSesion = value) Then
                ReportPropertyChanging("idRecursoSesion")
                _idRecursoSesion = StructuralObject.SetValidValue(value, "idRecursoSesion")
                ReportPropertyChanged("idRecursoSesion")
            End If
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Fichero As Byte()
        Get
            ' Unlike the other getters, which return their field directly, this one passes the
            ' stored array through StructuralObject.GetValidValue.
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set(value As Byte())
            ReportPropertyChanging("Fichero")
            ' The True argument allows Nothing, so a row can hold a name in NombreFichero with no
            ' bytes here; the two setters do not keep each other in step.
            _Fichero = StructuralObject.SetValidValue(value, True, "Fichero")
            ReportPropertyChanged("Fichero")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idSesionClase As Integer?
        Get
            Return _idSesionClase
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idSesionClase")
            _idSesionClase = StructuralObject.SetValidValue(value, "idSesionClase")
            ReportPropertyChanged("idSesionClase")
        End Set
    End Property

    '''<summary>
    ''' No Metadoc
    '''</summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NombreFichero As String
        Get
            Return _NombreFichero
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreFichero")
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property


    ''' <summary>
    ''' Link to the session row over recursossesiones_sesionesclases. idSesionClase is a separate
    ''' scalar that these accessors do not read or write.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("calnoriaModel", "recursossesiones_sesionesclases", "sesionesclases_obsoleto")>
    Public Property sesionesclases_obsoleto As sesionesclases_obsoleto
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.recursossesiones_sesionesclases", "sesionesclases_obsoleto").Value
        End Get
        Set(value As sesionesclases_obsoleto)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.recursossesiones_sesionesclases", "sesionesclases_obsoleto").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property sesionesclases_obsoletoReference As EntityReference(Of sesionesclases_obsoleto)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.recursossesiones_sesionesclases", "sesionesclases_obsoleto")
        End Get
        Set(value As EntityReference(Of sesionesclases_obsoleto))
            ' A Nothing reference is ignored rather than clearing the link; to remove the
            ' relationship, set sesionesclases_obsoleto to Nothing.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of sesionesclases_obsoleto)("calnoriaModel.recursossesiones_sesionesclases", "sesionesclases_obsoleto", value)
            End If
        End Set
    End Property

End Class
