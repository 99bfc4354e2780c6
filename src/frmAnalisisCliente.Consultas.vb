' Builds a client analysis form from three data sources: paid invoices with their days to payment,
' open receivables, and sales by branch and article. On load, the form sets a default date range,
' aligns and formats the grids, and hides the margin area for some profiles. Pressing Consultar
' runs the three queries in sequence. The first two queries each create a fresh DataTable, define
' its columns and fill it through LlenarDt, which copies reader fields into the table by column
' name. The sales query copies reader fields by position straight into two grids. The tables, the
' shared row variable RowTemDetalle and iColInvisible are fields shared by these methods.
Partial Public Class frmAnalisisCliente
    Inherits System.Windows.Forms.Form


    Public Sub CrearDtTempDiasPago()

        ' LlenarDt reads each of these names from the reader, so every name must be a field
        ' returned by CLI_SP_DiasPago.
        dtDiasPago.Columns.Add("id_cliente", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("Cliente", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("Sucursal", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("TipoDocto", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("Folio", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("AMF", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("FechaFactura", Type.GetType("System.DateTime"))
        dtDiasPago.Columns.Add("AMP", Type.GetType("System.String"))
        dtDiasPago.Columns.Add("FechaPagoFinal", Type.GetType("System.DateTime"))
        dtDiasPago.Columns.Add("DiasPago", Type.GetType("System.Double"))
        dtDiasPago.Columns.Add("Importe", Type.GetType("System.Double"))


    End Sub

    Public Sub CrearDtTempCartera()

        ' These names must match CLI_SP_Cartera's fields for the same reason, and the table must
        ' be new because adding an existing column name throws.
        dtCartera.Columns.Add("id_cliente", Type.GetType("System.String"))
        dtCartera.Columns.Add("Cliente", Type.GetType("System.String"))
        dtCartera.Columns.Add("id_sucursal", Type.GetType("System.String"))
        dtCartera.Columns.Add("numero", Type.GetType("System.String"))
        dtCartera.Columns.Add("fecha", Type.GetType("System.String"))
        dtCartera.Columns.Add("fechavence", Type.GetType("System.String"))
        dtCartera.Columns.Add("Plazo", Type.GetType("System.Int32"))
        dtCartera.Columns.Add("DiasVencidos", Type.GetType("System.Int32"))
        dtCartera.Columns.Add("DiasCartera", Type.GetType("System.Int32"))
        dtCartera.Columns.Add("total", Type.GetType("System.Double"))

    End Sub

    Private Sub frmAnalisisCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        iColInvisible = 0
        Conexiones.pubRellenarCboSucursales(cmbSucursales, True, Glb_TipoSucursales_Clientes)

        dgvVentasClienteT.ScrollBars = ScrollBars.None

        ' The default start date is thirteen months before today, on the same day of the month.
        dtFechaInicio.Value = DateAdd("m", -13, Now.Date)

        ' DatePart gives the day without a leading zero, and "MMM" gives the current culture's
        ' abbreviated month name.
        lblfecha1.Text = DatePart(DateInterval.Day, Now.Date) & "-" & Now.Date.ToString("MMM") & "-" & DatePart(DateInterval.Year, Now.Date)
        lblFecha2.Text = DatePart(DateInterval.Day, Now.Date) & "-" & Now.Date.ToString("MMM") & "-" & DatePart(DateInterval.Year, Now.Date)

        ' The last column is assumed to hold the amount, so it is shown as currency with two
        ' decimals.
        dgvDiasPago.Columns(dgvDiasPago.Columns.Count - 1).DefaultCellStyle.Format = "C2"
        dgvDiasPago.Columns(dgvDiasPago.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvDiasPago.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvDiasPago.Columns(dgvDiasPago.Columns.Count - 2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgvCartera.Columns(dgvCartera.Columns.Count - 1).DefaultCellStyle.Format = "C2"
        dgvCartera.Columns(dgvCartera.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvCartera.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Every column from index 4 onward is right-aligned, which includes the last column
        ' already set above.
        For i As Integer = 4 To dgvCartera.Columns.Count - 1
            dgvCartera.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        ' The same index is used on the totals grid, so it needs at least as many columns as
        ' dgvVentasCliente.
        For ii As Integer = 5 To dgvVentasCliente.Columns.Count - 1
            dgvVentasCliente.Columns(ii).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvVentasClienteT.Columns(ii).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        FormatearGridVentas()
        ' And binds tighter than Or, so the margin is hidden either for an INCLUYENTE profile that
        ' may not see costs, or for any module other than ENETREPORTESADMON.
        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" And UCase(Trim(Glb_Alm_Ver_Costos)) = "NO" Or UCase(Trim(Glb_Modulo)) <> "ENETREPORTESADMON" Then
            iColInvisible = 1
            GroupBox1.Visible = False
        End If

    End Sub

    Private Sub BtnBuscaClienteConsulta_Click(sender As Object, e As EventArgs) Handles BtnBuscaClienteConsulta.Click
        ' When the dialog closes, the client is taken from the global variables, whatever they
        ' hold at that point.
        frmSelCliente.ShowDialog()
        Txtid_cliente.Text = Glb_IdCliente
        TxtNombreCliente.Text = Glb_NombreCliente
    End Sub

    Private Sub Txtid_cliente_Leave(sender As Object, e As EventArgs) Handles Txtid_cliente.Leave
        ' A blank id clears the name without looking anything up.
        If Len(Trim(Txtid_cliente.Text)) <= 0 Then
            TxtNombreCliente.Text = ""
            Exit Sub
        End If
        ' An unknown client clears the name and leaves the id selected so it can be retyped.
        Dim filaCliente As DataRow = Conexiones.TraeCliente(Trim(Txtid_cliente.Text))
        If filaCliente Is Nothing Then
            TxtNombreCliente.Text = ""
            MsgBox("El Cliente : " & Trim(Txtid_cliente.Text) & " No Existe en la Base de Datos, Verifica Informacion.", MsgBoxStyle.Critical, "Cliente Inexistente")
            Txtid_cliente.SelectionStart = 0
            Txtid_cliente.SelectionLength = Len(Txtid_cliente.Text)
            Exit Sub
        End If
        TxtNombreCliente.Text = Trim(filaCliente("nombre"))
    End Sub

    Private Sub BtnConsultar_Click(sender As Object, e As EventArgs) Handles BtnConsultar.Click
        If Len(Trim(Txtid_cliente.Text)) <= 0 Then
            MsgBox("Selecciona un Cliente.", MsgBoxStyle.Exclamation, "Analisis Cliente")
            Exit Sub
        End If
        ' The modal and the wait cursor cover all of the queries below and are removed only after
        ' every query has finished.
        miBackWorker.IniciarModal(2)
        Cursor = Cursors.WaitCursor
        ConsultarDiasPago()
        ConsultarCartera()
        ConsultarVentasCliente()
        invisiblemargen()
        Cursor = Cursors.Default
        miBackWorker.CancelarModal()
    End Sub

    ''' <summary>
    ''' Adds one row to dt for each row of dr, reading dt's columns by name, and closes dr.
    ''' </summary>
    Private Sub LlenarDt(dt As DataTable, dr As SqlClient.SqlDataReader)
        ' Every column of dt must exist in the reader. Extra reader fields are ignored, and DBNull
        ' values are copied unchanged.
        Do While dr.Read
            RowTemDetalle = dt.NewRow()
            For Each col As DataColumn In dt.Columns
                RowTemDetalle(col.ColumnName) = dr(col.ColumnName)
            Next
            dt.Rows.Add(RowTemDetalle)
        Loop
        dr.Close()
    End Sub

    ''' <summary>
    ''' Invoices paid in the date range, the client's term, the averages by branch and by month of payment.
    ''' </summary>
    Private Sub ConsultarDiasPago()
        dtDiasPago = New DataTable("dtDiasPago")
        CrearDtTempDiasPago()
        LlenarDt(dtDiasPago, Conexiones.CLI_SP_DiasPago(Trim(Txtid_cliente.Text), cmbSucursales.Text, dtFechaInicio.Value, dtFechaFin.Value))
        dgvDiasPago.DataSource = dtDiasPago

        Dim filaCliente As DataRow = Conexiones.TraeCliente(Trim(Txtid_cliente.Text))
        ' A client that is not found gets a term of 0 days.
        Dim iPlazo As Integer = If(filaCliente Is Nothing, 0, filaCliente("plazo"))
        Dim filas = dtDiasPago.AsEnumerable
        lblPlazo.Text = iPlazo
        lblTotalFacturas.Text = dtDiasPago.Rows.Count
        ' For example, with a term of 30 and DiasPago values of 25, 31 and 45, the count is 2.
        lblPlazoMayor.Text = filas.Count(Function(r) r("DiasPago") > iPlazo)
        ' Average throws on an empty sequence, so an empty table shows 0. The values 25, 31 and 45
        ' give 33.67.
        lblpromedio.Text = Format(If(dtDiasPago.Rows.Count > 0, filas.Average(Function(r) CDbl(r("DiasPago"))), 0), "N2")
        lblImporte.Text = "Total Importe: " & Format(filas.Sum(Function(r) CDbl(r("Importe"))), "C2")

        ' Old rows are cleared first so that repeated queries don't pile up.
        dgvPromedio.Rows.Clear()
        For Each suc In filas.GroupBy(Function(r) r("Sucursal"))
            ' The second column is the sum of the days, not a count. For example, a branch with 20
            ' and 40 days gives 60 and 30.00.
            dgvPromedio.Rows.Add(suc.Key, suc.Sum(Function(r) CDbl(r("DiasPago"))), Format(suc.Average(Function(r) CDbl(r("DiasPago"))), "N2"))
        Next
        ' Both series must already exist in the chart. The term is drawn as a flat line beside
        ' each month's average.
        GraficaDiasPago.Series("Plazo").Points.Clear()
        GraficaDiasPago.Series("DiasPago").Points.Clear()
        ' GroupBy keeps the order in which each AMP value first appears, so the x axis follows the
        ' procedure's row order.
        For Each mes In filas.GroupBy(Function(r) r("AMP"))
            GraficaDiasPago.Series("Plazo").Points.AddXY(mes.Key, iPlazo)
            GraficaDiasPago.Series("DiasPago").Points.AddXY(mes.Key, mes.Average(Function(r) CDbl(r("DiasPago"))))
        Next
    End Sub

    ''' <summary>
    ''' Open invoices today with the total and the overdue balance.
    ''' </summary>
    Private Sub ConsultarCartera()
        ' A new table lets CrearDtTempCartera add its columns without creating duplicates.
        dtCartera = New DataTable("dtCartera")
        CrearDtTempCartera()
        LlenarDt(dtCartera, Conexiones.CLI_SP_Cartera(Trim(Txtid_cliente.Text), cmbSucursales.Text))
        dgvCartera.DataSource = dtCartera
        lblSaldoTotal.Text = Format(dtCartera.AsEnumerable.Sum(Function(r) CDbl(r("total"))), "C2")
        ' Only rows with positive DiasVencidos count as overdue. For example, 100 with 0 days and
        ' 250 with 5 days give a total of 350 and an overdue balance of 250.
        lblSaldoVencido.Text = Format(dtCartera.AsEnumerable.Where(Function(r) r("DiasVencidos") > 0).Sum(Function(r) CDbl(r("total"))), "C2")
    End Sub

    ''' <summary>
    ''' The fourteen months' sales by branch and article, in the grid's column order, and the totals row.
    ''' </summary>
    Private Sub ConsultarVentasCliente()
        dgvVentasCliente.Rows.Clear()
        dgvVentasClienteT.Rows.Clear()
        ' The array has one slot per grid column, so GetValues maps reader fields to grid columns
        ' by position.
        Dim valores(dgvVentasCliente.Columns.Count - 1) As Object
        Using dr = Conexiones.CLI_SP_VentaCliente(Trim(Txtid_cliente.Text), cmbSucursales.Text, dtFechaInicio.Value, dtFechaFin.Value)
            Do While dr.Read
                dr.GetValues(valores)
                dgvVentasCliente.Rows.Add(valores)
            Loop
            ' The second result set holds the totals. It reuses the same array, so its columns
            ' line up with the main grid's.
            dr.NextResult()
            Do While dr.Read
                dr.GetValues(valores)
                dgvVentasClienteT.Rows.Add(valores)
            Loop
        End Using
    End Sub

End Class
