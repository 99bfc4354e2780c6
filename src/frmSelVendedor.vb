Imports System.Data.SqlClient

''' <summary>
''' Seller search: leaves the chosen seller in sId_VendedorSel and sNombre_VendedorSel, both
''' empty when the dialog is closed without choosing.
''' </summary>
Public Class frmSelVendedor
    Dim dtVendedores As New DataTable

    Private Sub frmSelVendedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both values are emptied at load. A dialog closed in any way without Aceptar, including
        ' from the window frame, therefore leaves them empty.
        sId_VendedorSel = ""
        sNombre_VendedorSel = ""
        Using dr As SqlDataReader = EjecutarSP("SP_Vendedores")
            ' Sellers are read from the database only once. The search below filters this table's
            ' DefaultView in memory, and the bound grid shows only the rows that pass.
            dtVendedores.Load(dr)
        End Using
        dgvVendedores.DataSource = dtVendedores
    End Sub

    Private Sub txtBuscar_TextChanged(sender As Object, e As EventArgs) Handles txtBuscar.TextChanged
        ' Doubling quotes keeps the text a literal inside the filter expression: O'Neil becomes
        ' 'O''Neil'. A name matches the text anywhere; an id must start with it.
        Dim sTexto As String = txtBuscar.Text.Replace("'", "''")
        dtVendedores.DefaultView.RowFilter = "Vendedor LIKE '%" & sTexto & "%' OR ID_Vendedor LIKE '" & sTexto & "%'"
    End Sub

    ''' <summary>
    ''' Both events take CurrentRow, not the clicked row index.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click, dgvVendedores.CellDoubleClick
        If dgvVendedores.CurrentRow Is Nothing Then Exit Sub
        sId_VendedorSel = dgvVendedores.CurrentRow.Cells("ID_Vendedor").Value.ToString
        sNombre_VendedorSel = dgvVendedores.CurrentRow.Cells("Vendedor").Value.ToString
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        sId_VendedorSel = ""
        sNombre_VendedorSel = ""
        ' Close on a modal dialog leaves DialogResult as Cancel.
        Close()
    End Sub
End Class
