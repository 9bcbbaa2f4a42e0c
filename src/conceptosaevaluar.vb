' Maps the calnoriaModel entity conceptosaevaluar onto an Entity Framework EntityObject keyed by
' the integer idConceptoAEvaluar, with optional idEvaluacion, Concepto text and NumeroPruebas
' count. It sits between two entities: it owns a collection of calificacionesporalumnoyconcepto
' and points to one evaluacionespersonalizadas. Scalar setters report each change to the change
' tracker, and both navigations are held by the RelationshipManager, not by fields of this class.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="conceptosaevaluar")>  _
Public Class conceptosaevaluar
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new conceptosaevaluar object.
    '''</summary>
    '''<param name="idConceptoAEvaluar">Initial value of the idConceptoAEvaluar property.</param>
    Public Shared Function Createconceptosaevaluar(idConceptoAEvaluar As Integer) As conceptosaevaluar
        ' Createconceptosaevaluar(3) yields an unattached object with key 3 and every optional
        ' property Nothing.
        Dim conceptosaevaluar As New conceptosaevaluar()
        conceptosaevaluar.idConceptoAEvaluar = idConceptoAEvaluar
        Return conceptosaevaluar
    End Function

    #End Region
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idConceptoAEvaluar As Integer
        Get
            Return Me._idConceptoAEvaluar
        End Get
        Set
            ' The key is compared first, and a fresh object already holds the default 0, so
            ' Createconceptosaevaluar(0) stores nothing new and raises no notifications.
            If (Me._idConceptoAEvaluar <> Value) Then
                Me.ReportPropertyChanging("idConceptoAEvaluar")
                Me._idConceptoAEvaluar = StructuralObject.SetValidValue(value, "idConceptoAEvaluar")
                Me.ReportPropertyChanged("idConceptoAEvaluar")
            End If
        End Set
    End Property
    Private _idConceptoAEvaluar As Integer
    
    ''' <summary>
    ''' A standalone scalar; setting it does not change the evaluacionespersonalizadas reference
    ''' below.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idEvaluacion As Global.System.Nullable(Of Integer)
        Get
            Return Me._idEvaluacion
        End Get
        Set
            Me.ReportPropertyChanging("idEvaluacion")
            Me._idEvaluacion = StructuralObject.SetValidValue(value, "idEvaluacion")
            Me.ReportPropertyChanged("idEvaluacion")
        End Set
    End Property
    Private _idEvaluacion As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Concepto As String
        Get
            Return Me._Concepto
        End Get
        Set
            Me.ReportPropertyChanging("Concepto")
            Me._Concepto = StructuralObject.SetValidValue(value, true, "Concepto")
            Me.ReportPropertyChanged("Concepto")
        End Set
    End Property
    Private _Concepto As String
    
    ''' <summary>
    ''' Accepts any Integer or Nothing. SetValidValue applies no range check, so zero or negative
    ''' counts are stored as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroPruebas As Global.System.Nullable(Of Integer)
        Get
            Return Me._NumeroPruebas
        End Get
        Set
            Me.ReportPropertyChanging("NumeroPruebas")
            Me._NumeroPruebas = StructuralObject.SetValidValue(value, "NumeroPruebas")
            Me.ReportPropertyChanged("NumeroPruebas")
        End Set
    End Property
    Private _NumeroPruebas As Global.System.Nullable(Of Integer)

    #End Region
    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "calificacionesporalumnoyconcepto_conceptosaevaluar", "calificacionesporalumnoyconcepto")>  _
    Public Property calificacionesporalumnoyconcepto As EntityCollection(Of calificacionesporalumnoyconcepto)
        Get
            ' The relationship and role strings must agree with the attribute above; the
            ' RelationshipManager returns the collection it keeps for that pair.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of calificacionesporalumnoyconcepto)("calnoriaModel.calificacionesporalumnoyconcepto_conceptosaevaluar", "calificacionesporalumnoyconcepto")
        End Get
        Set
            ' Nothing is ignored. A non-null collection, such as one rebuilt by a data contract
            ' deserializer, is bound through InitializeRelatedCollection.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of calificacionesporalumnoyconcepto)("calnoriaModel.calificacionesporalumnoyconcepto_conceptosaevaluar", "calificacionesporalumnoyconcepto", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("calnoriaModel", "conceptosaevaluar_evaluacionespersonalizadas", "evaluacionespersonalizadas")>  _
    Public Property evaluacionespersonalizadas As evaluacionespersonalizadas
        Get
            ' Value is Nothing when no evaluacionespersonalizadas is currently related to this
            ' concept.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.conceptosaevaluar_evaluacionespersonalizadas", "evaluacionespersonalizadas").Value
        End Get
        Set
            ' Assigning Nothing removes the relationship, unlike the Reference setter below, which
            ' ignores Nothing.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.conceptosaevaluar_evaluacionespersonalizadas", "evaluacionespersonalizadas").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable(false) keeps the EntityReference out of designers; callers use it for the related
    ''' entity's key or for explicit loading.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property evaluacionespersonalizadasReference As EntityReference(Of evaluacionespersonalizadas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.conceptosaevaluar_evaluacionespersonalizadas", "evaluacionespersonalizadas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of evaluacionespersonalizadas)("calnoriaModel.conceptosaevaluar_evaluacionespersonalizadas", "evaluacionespersonalizadas", value)
            End If
        End Set
    End Property

    #End Region

End Class
