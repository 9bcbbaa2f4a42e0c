''' <summary>
''' Connection picker shown by Utilidades.EstableceCBD(True). Lists the connections by Nombre;
''' ShowDialog is True only when the user confirms a selected entry, which ConexionSeleccionada
''' then holds.
''' </summary>
Public Class dxwConexiones
    Inherits Form

    Private ReadOnly lstConexiones As New ListBox With {.Dock = DockStyle.Fill, .DisplayMember = "Nombre"}

    Public Sub New(lista As List(Of Conexion))
        Text = "Conexiones"
        StartPosition = FormStartPosition.CenterScreen
        lstConexiones.DataSource = lista
        Dim btnAceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        Dim btnCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Bottom}
        Controls.Add(lstConexiones)
        Controls.Add(btnAceptar)
        Controls.Add(btnCancelar)
        AcceptButton = btnAceptar
        CancelButton = btnCancelar
    End Sub

    Public ReadOnly Property ConexionSeleccionada As Conexion
        Get
            Return CType(lstConexiones.SelectedItem, Conexion)
        End Get
    End Property

    Public Shadows Function ShowDialog() As Boolean
        Return MyBase.ShowDialog() = DialogResult.OK AndAlso ConexionSeleccionada IsNot Nothing
    End Function
End Class
