Imports System.Data.SqlClient

''' <summary>
''' Article search: the text filters by code or description, Aceptar or a double click on a row
''' leaves the article's code in Glb_Articulo; Cancelar (or closing) leaves it empty.
''' </summary>
Public Class frmSelArticulo

    Private Sub frmSelArticulo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ConsultarArticulos()
    End Sub

    Private Sub ConsultarArticulos()
        Dim dt As New DataTable
        dt.Load(Conexiones.EjecutarSP("SP_BuscaArticulos", New SqlParameter("@Texto", Trim(txtBuscar.Text))))
        dgvArticulos.DataSource = dt
    End Sub

    Private Sub txtBuscar_TextChanged(sender As Object, e As EventArgs) Handles txtBuscar.TextChanged
        ConsultarArticulos()
    End Sub

    Private Sub Seleccionar()
        If dgvArticulos.CurrentRow Is Nothing Then Exit Sub
        Glb_Articulo = dgvArticulos.CurrentRow.Cells("Articulo").Value.ToString
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Seleccionar()
    End Sub

    Private Sub dgvArticulos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvArticulos.CellDoubleClick
        If e.RowIndex >= 0 Then Seleccionar()
    End Sub

    Private Sub frmSelArticulo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.DialogResult <> DialogResult.OK Then Glb_Articulo = ""
    End Sub
End Class
