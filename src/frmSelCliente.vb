Imports System.Data.SqlClient

''' <summary>
''' Client search: the text filters by id or name, Aceptar or a double click on a row leaves the
''' client in Glb_IdCliente and Glb_NombreCliente; Cancelar (or closing) leaves both empty.
''' </summary>
Public Class frmSelCliente

    Private Sub frmSelCliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ConsultarClientes()
    End Sub

    Private Sub ConsultarClientes()
        Dim dt As New DataTable
        ' Each call runs SP_BuscarClientes again with the trimmed text and swaps in a new table as
        ' the grid's source. Load and every keystroke both come here, so each change of the text
        ' is one database call.
        dt.Load(Conexiones.EjecutarSP("SP_BuscarClientes", New SqlParameter("@Texto", Trim(TxtBuscar.Text))))
        dgvClientes.DataSource = dt
    End Sub

    Private Sub TxtBuscar_TextChanged(sender As Object, e As EventArgs) Handles TxtBuscar.TextChanged
        ConsultarClientes()
    End Sub

    Private Sub Seleccionar()
        If dgvClientes.CurrentRow Is Nothing Then Exit Sub
        ' The procedure's result must have columns named "ID_Cliente" and "Nombre". Setting
        ' DialogResult to OK closes a form shown with ShowDialog, and FormClosed then keeps both
        ' values.
        Glb_IdCliente = dgvClientes.CurrentRow.Cells("ID_Cliente").Value.ToString
        Glb_NombreCliente = dgvClientes.CurrentRow.Cells("Nombre").Value.ToString
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        Seleccionar()
    End Sub

    Private Sub dgvClientes_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvClientes.CellDoubleClick
        ' Header cells report RowIndex -1, so a double click on a header chooses nothing.
        If e.RowIndex >= 0 Then Seleccionar()
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        ' Setting DialogResult closes the dialog. FormClosed then sees a result other than OK and
        ' clears the globals.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub frmSelCliente_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing from the window frame also leaves a result other than OK. A caller therefore
        ' never reads a client left over from an earlier search.
        If Me.DialogResult <> DialogResult.OK Then
            Glb_IdCliente = ""
            Glb_NombreCliente = ""
        End If
    End Sub
End Class
