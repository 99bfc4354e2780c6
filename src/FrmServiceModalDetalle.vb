''' <summary>
''' The orders (or branches) behind the logistics dashboard: parametros, set by the caller before
''' showing it, is run through GetConsultaSP on Load; Exportar hands the grid to Excel.
''' </summary>
Public Class FrmServiceModalDetalle
    Private _consultasFillRate As New FrmClaseFillRate
    Public parametros As Dictionary(Of String, Object)

    Private Sub FrmServiceModalDetalle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgvDetalle.DataSource = _consultasFillRate.GetConsultaSP(parametros)
    End Sub

    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click
        _consultasFillRate.ExportarGridAExcelconColores(dgvDetalle)
    End Sub
End Class
