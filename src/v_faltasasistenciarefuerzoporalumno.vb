' Maps the v_faltasasistenciarefuerzoporalumno entity of calnoriaModel to a change-tracked Entity
' Framework object keyed by idalumno alone. The factory sets only that key. Faltas,
' NumeroClasesOfrecidas and NumeroClasesOfrecidasPendientes are nullable Decimal values that stay
' Nothing until assigned. Only the key setter compares before reporting, while the three Decimal
' setters report on every assignment.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="calnoriaModel", Name:="v_faltasasistenciarefuerzoporalumno"),  _
 [Serializable]()>  _
Public Class v_faltasasistenciarefuerzoporalumno
    Inherits EntityObject
    
    ''' <summary>
    ''' A single key member means one idalumno identifies the entity.
    ''' Createv_faltasasistenciarefuerzoporalumno(42) yields idalumno 42 and three Nothing counts.
    ''' </summary>
    Public Shared Function Createv_faltasasistenciarefuerzoporalumno(idalumno As Integer) As v_faltasasistenciarefuerzoporalumno
        Dim v_faltasasistenciarefuerzoporalumno As v_faltasasistenciarefuerzoporalumno = New v_faltasasistenciarefuerzoporalumno
        v_faltasasistenciarefuerzoporalumno.idalumno = idalumno
        Return v_faltasasistenciarefuerzoporalumno
    End Function
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idalumno() As Integer
        Get
            Return Me._idalumno
        End Get
        Set
            If (Me._idalumno <> value) Then
                Me.ReportPropertyChanging("idalumno")
                Me._idalumno = StructuralObject.SetValidValue(value, "idalumno")
                Me.ReportPropertyChanged("idalumno")
            End If
        End Set
    End Property
    Private _idalumno As Integer
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Faltas() As Global.System.Nullable(Of Decimal)
        Get
            ' This Faltas is Nullable(Of Decimal), unlike the Long Faltas key in
            ' v_faltasasistenciapormatricula, so it can be Nothing or fractional.
            Return Me._Faltas
        End Get
        Set
            ' No equality check here, so assigning Nothing over Nothing still raises both
            ' notifications.
            Me.ReportPropertyChanging("Faltas")
            Me._Faltas = StructuralObject.SetValidValue(value, "Faltas")
            Me.ReportPropertyChanged("Faltas")
        End Set
    End Property
    Private _Faltas As Global.System.Nullable(Of Decimal)
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroClasesOfrecidas() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._NumeroClasesOfrecidas
        End Get
        Set
            Me.ReportPropertyChanging("NumeroClasesOfrecidas")
            ' The nullable overload of SetValidValue accepts Nothing without a constraint error.
            Me._NumeroClasesOfrecidas = StructuralObject.SetValidValue(value, "NumeroClasesOfrecidas")
            Me.ReportPropertyChanged("NumeroClasesOfrecidas")
        End Set
    End Property
    Private _NumeroClasesOfrecidas As Global.System.Nullable(Of Decimal)
    
    '''<summary>
    '''No documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroClasesOfrecidasPendientes() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._NumeroClasesOfrecidasPendientes
        End Get
        Set
            Me.ReportPropertyChanging("NumeroClasesOfrecidasPendientes")
            ' No code here relates this value to NumeroClasesOfrecidas, and each is stored exactly
            ' as given.
            Me._NumeroClasesOfrecidasPendientes = StructuralObject.SetValidValue(value, "NumeroClasesOfrecidasPendientes")
            Me.ReportPropertyChanged("NumeroClasesOfrecidasPendientes")
        End Set
    End Property
    Private _NumeroClasesOfrecidasPendientes As Global.System.Nullable(Of Decimal)
    
End Class
