Imports System.Data.SqlClient

Public Class FrmReporteLog

    ''' <summary>
    ''' Los renglones del log de consultas (regLogs) entre las dos fechas, días completos, del más
    ''' reciente al más antiguo.
    ''' </summary>
    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Dim dtLog As New DataTable
        Using dr As SqlDataReader = EjecutarSP("SP_ReporteLog", New SqlParameter("@Desde", dtpDesde.Value.Date), New SqlParameter("@Hasta", dtpHasta.Value.Date))
            dtLog.Load(dr)
        End Using
        GridLog.DataSource = dtLog
    End Sub
End Class
