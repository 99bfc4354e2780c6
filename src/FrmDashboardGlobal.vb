' Drives a service-level dashboard. The user narrows company, region, zone and branch in four
' cascading list boxes, and can also filter by client, article and dates. A search runs a stored
' procedure through the FrmClaseFillRate helper and turns the returned rows into on-time, in-full
' and combined percentages, average delivery days and colored indicators. It then charts the same
' three percentages per calendar month. Each selection change clears and refills the lists below
' it, and the select-all check boxes re-select everything in the list they govern. Two other
' buttons build the same parameter set and hand it to a modal detail form instead of running it
' here.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FrmDashboardGlobal
    ''' <summary>
    ''' Query helper used by ObtenercBox and BusquedaPrincipal. Its GetConsultaSP takes a dictionary
    ''' whose "nameProcedure" entry names the procedure and whose "@" keys are that procedure's
    ''' parameters.
    ''' </summary>
    Private _consultasFillRate As New FrmClaseFillRate
#Region "LOAD"
    Private Sub FrmDashboardGlobal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rellenarLstBox()
        ' The start date defaults to the first day of the current month, at midnight, and is set
        ' after the lists are filled.
        DtInicio.Value = New DateTime(Date.Now.Year, Date.Now.Month, 1)
    End Sub
    Private Sub rellenarLstBox()
        Conexiones.LlenarEmprsDataList(lb1)
        ' Checking each box fires its CheckedChanged handler, which selects every item the
        ' governed list holds at that moment.
        CheckBox2.Checked = True
        CheckBox1.Checked = True
        ChkSucursales.Checked = True
    End Sub
    Private Function ObtenercBox(opc As Integer, todo As Integer) As DataTable
        Dim parametros As New Dictionary(Of String, Object)
        parametros.Add("nameProcedure", "cli.LoadItems")
        parametros.Add("@Tipo", opc)
        parametros.Add("@Todo", todo)
        Return _consultasFillRate.GetConsultaSP(parametros)
    End Function
#End Region
#Region "LISTBOX EVENTS"
    ''' <summary>
    ''' Unchecking the select-all boxes fires their handlers, which clear the selections before the
    ''' dependent lists are emptied and regions reload. sEmpresa keeps the last selected item's
    ''' second column.
    ''' </summary>
    Private Sub lb1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lb1.SelectedIndexChanged
        ChkSucursales.Checked = False
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        lb2.Items.Clear()
        lb4.Items.Clear()
        lb3.Items.Clear()
        Dim sEmpresa As String = ""
        For Each itm As DataRowView In lb1.SelectedItems
            sEmpresa = itm(1).ToString
        Next
        ' Regions are loaded for the company in sEmpresa, so with several companies selected only
        ' the last one's regions appear.
        Conexiones.LlenarGridConRegion(lb3, sEmpresa)
    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            VOficina.seleccionarTodo(lb3)
        Else
            lb3.ClearSelected()
        End If
    End Sub
    ''' <summary>
    ''' Unlike the company handler, this one leaves CheckBox2 alone, so manual region picks don't
    ''' untick the region select-all. The zone and branch boxes are unchecked first so their
    ''' selections clear before the lists are emptied and zones reload from lb3's current selection.
    ''' </summary>
    Private Sub lb3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lb3.SelectedIndexChanged
        ChkSucursales.Checked = False
        CheckBox1.Checked = False
        lb2.Items.Clear()
        lb4.Items.Clear()
        Conexiones.LlenarGridConZona(lb4, lb3)
    End Sub
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            VOficina.seleccionarTodo(lb4)
        Else
            lb4.ClearSelected()
        End If
    End Sub
    ''' <summary>
    ''' Branches depend on both the company in lb1 and the zones in lb4, so both lists are passed.
    ''' CheckBox1 is left as it is.
    ''' </summary>
    Private Sub lb4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lb4.SelectedIndexChanged
        ChkSucursales.Checked = False
        lb2.Items.Clear()
        Conexiones.LlenarSucDataListEmp(lb2, lb1, lb4)
    End Sub
    Private Sub ChkSucursales_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSucursales.CheckedChanged
        If ChkSucursales.Checked = True Then
            VOficina.seleccionarTodo(lb2)
        Else
            lb2.ClearSelected()
        End If
    End Sub
    Private Sub BtnBuscaClienteConsulta_Click(sender As Object, e As EventArgs) Handles BtnBuscaClienteConsulta.Click
        ' The dialog is modal. Once it closes, whatever Glb_IdCliente and Glb_NombreCliente hold
        ' is copied into the text boxes, even if no client was picked.
        Dim vent As New frmSelCliente
        vent.ShowDialog()
        txtCiiId.Text = Glb_IdCliente
        txtCiNombre.Text = Glb_NombreCliente
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' With the id empty, every parameter builder below sends "0" as @idCliente.
        txtCiiId.Clear()
        txtCiNombre.Clear()
    End Sub
    Private Sub BtnBuscarArticulo_Click(sender As Object, e As EventArgs) Handles BtnBuscarArticulo.Click
        ' On Error Resume Next lets each following statement run even if the dialog or a lookup
        ' fails, so the code and name boxes can end up out of step.
        On Error Resume Next
        frmSelArticulo.ShowDialog()
        ' frmSelArticulo is used through its default instance. The chosen code comes back through
        ' Glb_Articulo and is trimmed before its name is looked up.
        TxtCodigoArticulo.Text = Trim(Glb_Articulo)
        TxtNombreArticulo.Text = TraeArticulo(TxtCodigoArticulo.Text, "")
        TxtCodigoArticulo.Focus()
    End Sub
    Private Sub TxtCodigoArticulo_Leave(sender As Object, e As EventArgs) Handles TxtCodigoArticulo.Leave
        ' An empty or blank code only clears the name, and nothing is validated.
        If Len(Trim(TxtCodigoArticulo.Text)) <= 0 Then
            TxtNombreArticulo.Text = ""
            Exit Sub
        End If
        ' A result of zero or less from ExisteArticulo means the code is unknown. The message is
        ' shown and the whole text is selected so it can be retyped, while TxtNombreArticulo keeps
        ' its previous name.
        If ExisteArticulo(Trim(TxtCodigoArticulo.Text), "ARTICULO", Nothing) <= 0 Then
            MsgBox("El Artículo : " & Trim(TxtCodigoArticulo.Text) & " No Existe en la Base de Datos, Verifica Informacion.", MsgBoxStyle.Critical, "Articulo Inexistente")
            TxtCodigoArticulo.SelectionStart = 0
            TxtCodigoArticulo.SelectionLength = Len(TxtCodigoArticulo.Text)
            Exit Sub
        End If

        TxtNombreArticulo.Text = TraeArticulo(Trim(TxtCodigoArticulo.Text), "")

    End Sub

    Private Sub rbRango_CheckedChanged(sender As Object, e As EventArgs) Handles rbRango.CheckedChanged
        ' Only range mode takes a user-chosen end date. The weekly and monthly modes disable
        ' DTFin, yet all three parameter builders still send DTFin.Value as @FechaFIn.
        If rbRango.Checked Then
            DTFin.Enabled = True
        End If
    End Sub

    Private Sub rbSemanal_CheckedChanged(sender As Object, e As EventArgs) Handles rbSemanal.CheckedChanged
        If rbSemanal.Checked Then
            DTFin.Enabled = False
        End If
    End Sub

    Private Sub rbMensual_CheckedChanged(sender As Object, e As EventArgs) Handles rbMensual.CheckedChanged
        If rbMensual.Checked Then
            DTFin.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' DoEvents lets the loading image and cursor repaint right away. The query that follows runs
    ''' on the UI thread, so the form cannot paint again until it returns.
    ''' </summary>
    Private Sub Carga(opc As Boolean)
        If opc Then
            PictureBoxLoading.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()
        Else
            PictureBoxLoading.Visible = False
            Cursor = Cursors.Default
            Application.DoEvents()
        End If
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Carga(True)
        BusquedaPrincipal()
        Carga(False)
    End Sub
    Private Sub BusquedaPrincipal()
        ' One row per selected branch, with the branch text in Campo1 and the other four columns
        ' empty. This five-column table is what goes in as @Sucursales, and with no branch
        ' selected it is sent empty.
        Dim SucursalesSelec As New DataTable
        SucursalesSelec.Columns.Add("Campo1")
        SucursalesSelec.Columns.Add("Campo2")
        SucursalesSelec.Columns.Add("Campo3")
        SucursalesSelec.Columns.Add("Campo4")
        SucursalesSelec.Columns.Add("Campo5")
        For i As Integer = 0 To lb2.SelectedItems.Count - 1
            Dim item As String = lb2.SelectedItems(i)
            SucursalesSelec.Rows.Add(item, "", "", "", "")
        Next
        Dim iPeriodo As Integer
        ' Any state other than range or weekly counts as monthly, including none of the options
        ' checked.
        If rbRango.Checked Then
            iPeriodo = 0
        Else
            If rbSemanal.Checked Then
                iPeriodo = 1
            Else
                iPeriodo = 2
            End If
        End If
        Try


            Dim parametros As New Dictionary(Of String, Object)
            parametros.Add("nameProcedure", "srv.DashboardPrincipal")
            parametros.Add("@FechaInicio", DtInicio.Value)
            parametros.Add("@FechaFIn", DTFin.Value)
            parametros.Add("@Periodo", iPeriodo) '---> 0 <<  rango, 1 << semanal, 2 << mensual
            ' A blank client or article is sent as the string "0"; otherwise the box text is sent
            ' untrimmed.
            parametros.Add("@idCliente", IIf(String.IsNullOrWhiteSpace(txtCiiId.Text), "0", txtCiiId.Text))
            parametros.Add("@Articulo", IIf(String.IsNullOrWhiteSpace(TxtCodigoArticulo.Text), "0", TxtCodigoArticulo.Text))
            ' Unlike the export buttons, this handler has no explicit company check. A null
            ' SelectedValue throws here and ends in the Catch, which resets the dashboard and
            ' shows the exception message.
            parametros.Add("@idEmpresa", lb1.SelectedValue.ToString())
            parametros.Add("@Sucursales", SucursalesSelec)
            parametros.Add("@iError", 0)
            parametros.Add("@msg", "")
            Dim dtconsultas As DataTable = _consultasFillRate.GetConsultaSP(parametros)
            If dtconsultas.Rows.Count > 0 Then
                ' Rows are counted by their two 0/1 flags. Field(Of Integer) throws on a null
                ' flag, which also lands in the Catch. With the / operator, Integer over Integer
                ' yields a Double, so the percentages below are not truncated: 8 rows with 6 on
                ' time, 5 in full and 4 both give 75.00%, 62.50% and 50.00%.
                Dim aComplet_a_Tiempo As Integer = (From row In dtconsultas Where row.Field(Of Integer)("Completo a Tiempo") = 1).Count()
                Dim aComplet_unidades As Integer = (From row In dtconsultas Where row.Field(Of Integer)("Completo en unidades") = 1).Count()
                Dim aComplet_unidades_tiempo As Integer = (From row In dtconsultas Where row.Field(Of Integer)("Completo a Tiempo") = 1 AndAlso row.Field(Of Integer)("Completo en unidades") = 1).Count()
                ' Rows with a null day count are left out of both the sum and the count that the
                ' averages below divide by. For example, 10 days over 2 of 4 rows gives 10 / 2 = 5.
                Dim sumaDiasPrimeraEntrega As Integer = (From row In dtconsultas Where Not IsDBNull(row.Field(Of Object)("Dias Entrega Primera Visita")) Select Convert.ToInt32(row.Field(Of Object)("Dias Entrega Primera Visita"))).Sum()
                Dim sumaDiasEntregaCompleta As Integer = (From row In dtconsultas Where Not IsDBNull(row.Field(Of Object)("Dias Entrega Completa")) Select Convert.ToInt32(row.Field(Of Object)("Dias Entrega Completa"))).Sum()
                Dim filasPrimeraEntrega As Integer = (From row In dtconsultas Where Not row.IsNull("Dias Entrega Primera Visita")).Count()
                Dim filasEntregaCompleta As Integer = (From row In dtconsultas Where Not row.IsNull("Dias Entrega Completa")).Count()

                'Nivel de servicio
                Dim porcentajeNeSe As Double = (aComplet_a_Tiempo / dtconsultas.Rows.Count) * 100
                'Fill Rate
                Dim porcentajeFillRate As Double = (aComplet_unidades / dtconsultas.Rows.Count) * 100
                'OTIF
                Dim porcentajeOtif As Double = (aComplet_unidades_tiempo / dtconsultas.Rows.Count) * 100
                'Promedio Primera visita
                Dim diasPrimeraVisita As Integer = If(filasPrimeraEntrega = 0, 0, sumaDiasPrimeraEntrega / filasPrimeraEntrega)
                ' Assigning the Double average to an Integer rounds half to even, so 7 / 2 = 3.5
                ' shows 4 and 5 / 2 = 2.5 shows 2. The first-visit average above is rounded the
                ' same way.
                Dim diasCompletoTiempo As Integer = If(filasEntregaCompleta = 0, 0, sumaDiasEntregaCompleta / filasEntregaCompleta)


                lbl_NeSe.Text = porcentajeNeSe.ToString("N2") & "%"
                lbl_FillRate.Text = porcentajeFillRate.ToString("N2") & "%"
                lbl_otif.Text = porcentajeOtif.ToString("N2") & "%"

                lbl_primera.Text = diasPrimeraVisita & " Días primera visita"
                lbl_totalidad.Text = diasCompletoTiempo & " Días entrega completa"
                ' Achieved rows are those with both flags set, and failed rows are all the others,
                ' so 8 rows with 4 meeting both show 4 and 4.
                lbl_logrados.Text = aComplet_unidades_tiempo
                lbl_Fallidos.Text = dtconsultas.Rows.Count - aComplet_unidades_tiempo


                ' The bands overlap at their ends and the first matching Case wins, so a boundary
                ' value takes the lower band: exactly 75 gets the 65 To 75 color, while 75.01 gets
                ' the 75 To 85 one. The ratio always lies between 0 and 100, so one band applies
                ' every time. The two blocks below use the same bands.
                Select Case porcentajeNeSe
                    Case 0 To 50
                        itm_NeSe.ForeColor = Drawing.ColorTranslator.FromHtml("#340000")
                    Case 50 To 65
                        itm_NeSe.ForeColor = Drawing.ColorTranslator.FromHtml("#680000")
                    Case 65 To 75
                        itm_NeSe.ForeColor = Drawing.ColorTranslator.FromHtml("#c00000")
                    Case 75 To 85
                        itm_NeSe.ForeColor = Drawing.ColorTranslator.FromHtml("#ffc000")
                    Case 85 To 90
                        itm_NeSe.ForeColor = Drawing.ColorTranslator.FromHtml("#92d050")
                    Case 90 To 100
                        itm_NeSe.ForeColor = Drawing.ColorTranslator.FromHtml("#00af50")
                End Select
                Select Case porcentajeFillRate
                    Case 0 To 50
                        itm_FillRate.ForeColor = Drawing.ColorTranslator.FromHtml("#340000")
                    Case 50 To 65
                        itm_FillRate.ForeColor = Drawing.ColorTranslator.FromHtml("#680000")
                    Case 65 To 75
                        itm_FillRate.ForeColor = Drawing.ColorTranslator.FromHtml("#c00000")
                    Case 75 To 85
                        itm_FillRate.ForeColor = Drawing.ColorTranslator.FromHtml("#ffc000")
                    Case 85 To 90
                        itm_FillRate.ForeColor = Drawing.ColorTranslator.FromHtml("#92d050")
                    Case 90 To 100
                        itm_FillRate.ForeColor = Drawing.ColorTranslator.FromHtml("#00af50")
                End Select
                Select Case porcentajeOtif
                    Case 0 To 50
                        itm_Otif.ForeColor = Drawing.ColorTranslator.FromHtml("#340000")
                    Case 50 To 65
                        itm_Otif.ForeColor = Drawing.ColorTranslator.FromHtml("#680000")
                    Case 65 To 75
                        itm_Otif.ForeColor = Drawing.ColorTranslator.FromHtml("#c00000")
                    Case 75 To 85
                        itm_Otif.ForeColor = Drawing.ColorTranslator.FromHtml("#ffc000")
                    Case 85 To 90
                        itm_Otif.ForeColor = Drawing.ColorTranslator.FromHtml("#92d050")
                    Case 90 To 100
                        itm_Otif.ForeColor = Drawing.ColorTranslator.FromHtml("#00af50")
                End Select

                ' The chart is rebuilt from the same rows, grouped by calendar month whichever
                ' period option was chosen.
                ServicioxMes(dtconsultas)
            Else
                ' With no rows, the counters reset, the indicators turn gray and every chart
                ' series is emptied, so nothing from the previous search stays visible.
                lbl_NeSe.Text = "0%"
                lbl_FillRate.Text = "0%"
                lbl_otif.Text = "0%"

                lbl_logrados.Text = "0"
                lbl_Fallidos.Text = "0"
                lbl_primera.Text = "0 Días primera visita"
                lbl_totalidad.Text = "0 Días entrega completa"


                itm_NeSe.ForeColor = Color.LightGray
                itm_FillRate.ForeColor = Color.LightGray
                itm_Otif.ForeColor = Color.LightGray
                For Each aux As Series In chart_DashBoard.Series
                    aux.Points.Clear()
                Next
            End If
        Catch ex As Exception
            ' A failure while building parameters, querying, calculating or charting resets the
            ' display the same way as the empty case, then reports the exception message.
            lbl_NeSe.Text = "0%"
            lbl_FillRate.Text = "0%"
            lbl_otif.Text = "0%"

            lbl_logrados.Text = "0"
            lbl_Fallidos.Text = "0"
            lbl_primera.Text = "0 Días primera visita"
            lbl_totalidad.Text = "0 Días entrega completa"


            itm_NeSe.ForeColor = Color.LightGray
            itm_FillRate.ForeColor = Color.LightGray
            itm_Otif.ForeColor = Color.LightGray
            For Each aux As Series In chart_DashBoard.Series

                aux.Points.Clear()
            Next
            MsgBox("Error: " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Splits the rows into one table per year-month of "Fecha Pedido", each being a Clone of DT's
    ''' schema filled by ImportRow. It then computes the three percentages per month and plots each
    ''' month as one point on every series.
    ''' </summary>
    Private Sub ServicioxMes(DT As DataTable)
        ' Crear un diccionario para almacenar las filas filtradas por fecha
        Dim filteredResults As New Dictionary(Of String, DataTable)
        ' Recorrer DT y dividir por fecha de pedido año-mes
        For Each row As DataRow In DT.Rows
            Dim fechaPedido As Date = Convert.ToDateTime(row("Fecha Pedido"))
            ' Keys are zero-padded year-month strings, so the plain string sort below puts them in
            ' calendar order. A null order date makes Convert.ToDateTime throw back into the
            ' caller's Catch.
            Dim yyyyMM As String = fechaPedido.ToString("yyyy-MM")
            ' Verificar si la fecha ya está en el diccionario
            If Not filteredResults.ContainsKey(yyyyMM) Then
                ' Si no existe, crear una nueva tabla para almacenar las filas de esa fecha
                Dim newTable As DataTable = DT.Clone() ' Clonar la estructura de la tabla original
                filteredResults.Add(yyyyMM, newTable)
            End If
            ' Agregar la fila al DataTable correspondiente a su fecha
            filteredResults(yyyyMM).ImportRow(row)
        Next
        ' Ordenarlas fechas
        Dim sortedDates As String() = filteredResults.Keys.OrderBy(Function(key) key).ToArray()
        ' Listas para almacenar los resultados de los cálculos
        Dim porcentajesNeSe As New List(Of Decimal)()
        Dim porcentajesFillRate As New List(Of Decimal)()
        Dim porcentajesOtif As New List(Of Decimal)()
        ' Hacer los cálculos para cada periodo
        For Each yyyyMM As String In sortedDates
            If filteredResults.ContainsKey(yyyyMM) Then
                Dim dtMes As DataTable = filteredResults(yyyyMM)
                ' Each month's table was created for a row and holds at least that row, so the
                ' divisions below never divide by zero.
                Dim aComplet_a_Tiempo As Integer = (From row In dtMes Where row.Field(Of Integer)("Completo a Tiempo") = 1).Count()
                Dim aComplet_unidades As Integer = (From row In dtMes Where row.Field(Of Integer)("Completo en unidades") = 1).Count()
                Dim aComplet_unidades_tiempo As Integer = (From row In dtMes Where row.Field(Of Integer)("Completo a Tiempo") = 1 AndAlso row.Field(Of Integer)("Completo en unidades") = 1).Count()

                'Nivel de servicio
                Dim porcentajeNeSe As Double = (aComplet_a_Tiempo / dtMes.Rows.Count) * 100
                'Fill Rate
                Dim porcentajeFillRate As Double = (aComplet_unidades / dtMes.Rows.Count) * 100
                'OTIF
                Dim porcentajeOtif As Double = (aComplet_unidades_tiempo / dtMes.Rows.Count) * 100
                ' The Double percentages are converted to Decimal as they are added. The three
                ' lists stay index-aligned with sortedDates, which the plotting loop relies on.
                porcentajesNeSe.Add(porcentajeNeSe)
                porcentajesFillRate.Add(porcentajeFillRate)
                porcentajesOtif.Add(porcentajeOtif)
            End If
        Next
        ' Mostrar los resultados de los cálculos
        Dim seriesNeSe As Series = chart_DashBoard.Series("NeSe")
        ' These names must match series defined on chart_DashBoard.
        Dim seriesFillRate As Series = chart_DashBoard.Series("Fill Rate")
        Dim seriesOTIF As Series = chart_DashBoard.Series("OTIF")
        ' Limpiar los datos de la gráfica
        seriesNeSe.Points.Clear()
        seriesFillRate.Points.Clear()
        seriesOTIF.Points.Clear()
        ' Agregar los nuevos datos al gráfico
        For i As Integer = 0 To sortedDates.Length - 1
            seriesNeSe.Points.AddXY(i + 1, porcentajesNeSe(i)) ' Usamos 'i + 1' para el eje X para evitar un periodo 0
            seriesFillRate.Points.AddXY(i + 1, porcentajesFillRate(i)) ' Usamos 'i + 1' para el eje X para evitar un periodo 0
            seriesOTIF.Points.AddXY(i + 1, porcentajesOtif(i)) ' Usamos 'i + 1' para el eje X para evitar un periodo 0
            ' Points(i) is the point just added only because each series was cleared before the
            ' loop. The text label then replaces the numeric X value on the axis.
            seriesNeSe.Points(i).AxisLabel = sortedDates(i) ' Usamos la fecha de la clave del diccionario como etiqueta en el eje X
            seriesFillRate.Points(i).AxisLabel = sortedDates(i) ' Usamos la fecha de la clave del diccionario como etiqueta en el eje X
            seriesOTIF.Points(i).AxisLabel = sortedDates(i) ' Usamos la fecha de la clave del diccionario como etiqueta en el eje X
        Next
        ' Mostrar todas las etiquetas de fechas
        chart_DashBoard.ChartAreas(0).AxisX.Interval = 1
        ' Nombre del eje X
        chart_DashBoard.ChartAreas(0).AxisX.Title = "Periodo"
        ' Rango del eje Y (porcentajes entre 0 y 100)
        chart_DashBoard.ChartAreas(0).AxisY.Minimum = 0
        chart_DashBoard.ChartAreas(0).AxisY.Maximum = 100
        chart_DashBoard.ChartAreas(0).AxisY.Interval = 10
        ' Agregar etiqueta al eje Y (porcentaje)
        chart_DashBoard.ChartAreas(0).AxisY.Title = "Porcentaje"
    End Sub

    ''' <summary>
    ''' Builds the same branch table, period code and filters as BusquedaPrincipal, but for
    ''' srv.DashboardxSucursal, and passes the dictionary to FrmServiceModalDetalle instead of
    ''' running it here.
    ''' </summary>
    Private Sub ExportarTodos_Click(sender As Object, e As EventArgs) Handles ExportarTodos.Click
        Dim SucursalesSelec As New DataTable
        SucursalesSelec.Columns.Add("Campo1")
        SucursalesSelec.Columns.Add("Campo2")
        SucursalesSelec.Columns.Add("Campo3")
        SucursalesSelec.Columns.Add("Campo4")
        SucursalesSelec.Columns.Add("Campo5")
        For i As Integer = 0 To lb2.SelectedItems.Count - 1
            Dim item As String = lb2.SelectedItems(i)
            SucursalesSelec.Rows.Add(item, "", "", "", "")
        Next
        Dim iPeriodo As Integer
        If rbRango.Checked Then
            iPeriodo = 0
        Else
            If rbSemanal.Checked Then
                iPeriodo = 1
            Else
                iPeriodo = 2
            End If
        End If
        Dim parametros As New Dictionary(Of String, Object)
        parametros.Add("nameProcedure", "srv.DashboardxSucursal")
        parametros.Add("@FechaInicio", DtInicio.Value)
        parametros.Add("@FechaFIn", DTFin.Value)
        parametros.Add("@Periodo", iPeriodo)
        parametros.Add("@Sucursales", SucursalesSelec)
        parametros.Add("@idCliente", IIf(String.IsNullOrWhiteSpace(txtCiiId.Text), "0", txtCiiId.Text))
        parametros.Add("@Articulo", IIf(String.IsNullOrWhiteSpace(TxtCodigoArticulo.Text), "0", TxtCodigoArticulo.Text))
        ' The company check comes after most entries are added, so exiting here simply drops the
        ' half-built dictionary without opening the detail form.
        If lb1.SelectedValue Is Nothing Then MsgBox("Selecciona una Empresa.", MsgBoxStyle.Exclamation, Me.Text) : Exit Sub
        parametros.Add("@idEmpresa", lb1.SelectedValue.ToString())
        parametros.Add("@iError", 0)
        parametros.Add("@msg", "")
        Dim frmDetalle As New FrmServiceModalDetalle
        frmDetalle.parametros = parametros
        frmDetalle.ShowDialog()
    End Sub

    ''' <summary>
    ''' Matches ExportarTodos_Click except that the procedure is srv.DashboardPrincipal, the one the
    ''' on-screen indicators come from. The detail form therefore receives the same request behind
    ''' the main dashboard.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim SucursalesSelec As New DataTable
        SucursalesSelec.Columns.Add("Campo1")
        SucursalesSelec.Columns.Add("Campo2")
        SucursalesSelec.Columns.Add("Campo3")
        SucursalesSelec.Columns.Add("Campo4")
        SucursalesSelec.Columns.Add("Campo5")
        For i As Integer = 0 To lb2.SelectedItems.Count - 1
            Dim item As String = lb2.SelectedItems(i)
            SucursalesSelec.Rows.Add(item, "", "", "", "")
        Next
        Dim iPeriodo As Integer
        If rbRango.Checked Then
            iPeriodo = 0
        Else
            If rbSemanal.Checked Then
                iPeriodo = 1
            Else
                iPeriodo = 2
            End If
        End If
        Dim parametros As New Dictionary(Of String, Object)
        parametros.Add("nameProcedure", "srv.DashboardPrincipal")
        parametros.Add("@FechaInicio", DtInicio.Value)
        parametros.Add("@FechaFIn", DTFin.Value)
        parametros.Add("@Periodo", iPeriodo)
        parametros.Add("@Sucursales", SucursalesSelec)
        parametros.Add("@idCliente", IIf(String.IsNullOrWhiteSpace(txtCiiId.Text), "0", txtCiiId.Text))
        parametros.Add("@Articulo", IIf(String.IsNullOrWhiteSpace(TxtCodigoArticulo.Text), "0", TxtCodigoArticulo.Text))
        If lb1.SelectedValue Is Nothing Then MsgBox("Selecciona una Empresa.", MsgBoxStyle.Exclamation, Me.Text) : Exit Sub
        parametros.Add("@idEmpresa", lb1.SelectedValue.ToString())
        parametros.Add("@iError", 0)
        parametros.Add("@msg", "")
        Dim frmDetalle As New FrmServiceModalDetalle
        frmDetalle.parametros = parametros
        frmDetalle.ShowDialog()
    End Sub


#End Region
End Class
