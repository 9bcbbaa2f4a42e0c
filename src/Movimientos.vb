''' <summary>
''' Carries one cash movement record and maps each movement type to its Spanish display label.
''' </summary>
Public Class Movimientos
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Each type listed here gets a fixed label; any other value, such as one added to the enum
    ''' later, throws instead of falling back to a default text.
    ''' </summary>
    Public Shared Function ObtieneDescripcionTipoMovimiento(Tipo As Utilidades.TipoMovimiento) As String
        Select Case Tipo
            Case Utilidades.TipoMovimiento.INGRESO
                Return "INGRESO / ENTRADA"
            Case Utilidades.TipoMovimiento.GASTO
                Return "GASTO / SALIDA"
            Case Utilidades.TipoMovimiento.CIERRE
                Return "CIERRE"
            Case Utilidades.TipoMovimiento.APERTURA
                Return "APERTURA"
            Case Utilidades.TipoMovimiento.RECIBO
                Return "RECIBO"
            Case Utilidades.TipoMovimiento.DEVOLUCION_RECIBO
                Return "DEVOLUCION DE RECIBO"
            Case Utilidades.TipoMovimiento.TRASPASO
                Return "TRASPASO A OTRA CAJA"
            Case Else
                Throw New Exception("Tipo Movimiento no soportado")
        End Select
    End Function

    Public Property id As Integer
    Public Property Descripcion As String
    ''' <summary>
    ''' Amounts are held as text, so callers must parse them before doing arithmetic.
    ''' </summary>
    Public Property ImporteEntrada As String
    Public Property ImporteSalida As String
    Public Property Fecha As Date
    Public Property NumeroRecibo As Integer?
    ''' <summary>
    ''' This is free text, unlike the enum that ObtieneDescripcionTipoMovimiento takes.
    ''' </summary>
    Public Property Tipo As String
    Public Property Usuario As String
    Public Property idMovimientoCierre As Integer
    Public Property idMovimiento As Integer
    Public Property CentroAcademico As String
End Class
