Imports System.Data.SqlClient

''' <summary>
''' Tablero de administración: la cartera al día de hoy. Se arma como DashBoardVentas: la carga y
''' el botón de actualizar corren un solo procedimiento bajo el modal de miBackWorker.
''' </summary>
Public Class DashBoardAdmon
    Private miBackWorker As New miBackWorker

    Private Sub DashBoardAdmon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarInfo()
    End Sub

    Public Sub CargarInfo()
        miBackWorker.IniciarModal(2)
        Try
            lblFechaActual.Text = NombreDiadeSemana(Now.DayOfWeek) + " " + Now.Day.ToString + " DE " + NombreMes(Now.Month) + " DEL " + Now.Year.ToString

            ' El primer resultado es un solo renglón con los totales; el segundo, los clientes con
            ' mayor saldo vencido.
            Dim TableResult As DataSet = SP_Admon_Informacion()
            lblSaldoTotal.Text = FormatNumber(TableResult.Tables(0).Rows(0).Item("Saldo_Total"), 2)
            lblSaldoVencido.Text = FormatNumber(TableResult.Tables(0).Rows(0).Item("Saldo_Vencido"), 2)
            lblFacturasAbiertas.Text = FormatNumber(TableResult.Tables(0).Rows(0).Item("Facturas_Abiertas"), 0)
            GridClientes.DataSource = TableResult.Tables(1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
        Finally
            miBackWorker.CancelarModal()
        End Try
    End Sub

    Private Function SP_Admon_Informacion() As DataSet
        Dim dsInformacion As New DataSet
        Using cnn As SqlConnection = Glb_cnnServer()
            Dim cmd As New SqlCommand("SP_Admon_Informacion", cnn) With {.CommandType = CommandType.StoredProcedure, .CommandTimeout = 0}
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dsInformacion)
        End Using
        Return dsInformacion
    End Function

    Private Sub btnActualizarInfo_Click(sender As Object, e As EventArgs) Handles btnActualizarInfo.Click
        CargarInfo()
    End Sub
End Class
