' Loads the sales dashboard figures and draws them on labels, three charts and a grid. CargarInfo
' runs at form load and on each refresh click. It resets the controls, then GetInformacion copies
' eight result sets from one stored-procedure call into the form's DataTable fields, then Dibujar
' reads those fields into the controls. Every summary table must have at least one row, because
' Dibujar reads Rows(0) without checking; GetInformacion guarantees this by adding a zero row to
' any empty result. Chart points are reached by index, so a series must be cleared or hold its
' fixed points before points are added.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting

Public Class DashBoardVentas
    ''' <summary>
    ''' Each table holds one result set from the sales query. GetInformacion replaces the whole
    ''' object, and Dibujar reads it.
    ''' </summary>
    Private dtInfoVtsLts As DataTable = Nothing
    Private dtInfoVtsImpMes As DataTable = Nothing
    Private dtInfoVtsdelDia As DataTable = Nothing
    Private dtInfoMovMes As DataTable = Nothing
    Private dtInfoTopArtVtas As DataTable = Nothing
    Private dtInfoTopVendedorMes As DataTable = Nothing
    Private dtInfoLowVendedorMes As DataTable = Nothing
    Private dtInfoTopClientesMes As DataTable = Nothing
    ''' <summary>
    ''' Scratch row reused by GetInformacion to build the zero fallback row for whichever result set
    ''' came back empty.
    ''' </summary>
    Private RowTemDetalle As DataRow
    ''' <summary>
    ''' Shows and hides the modal wait indicator around each load in CargarInfo.
    ''' </summary>
    Private miBackWorker As New miBackWorker


    ''' <summary>
    ''' The tables are built before the first load so each field already holds a DataTable when
    ''' CargarInfo runs.
    ''' </summary>
    Private Sub DashBoardVentas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DefinirDataTable()
        CargarInfo()
    End Sub

    ''' <summary>
    ''' Entry point for both the initial load and the refresh button. The order matters: controls
    ''' are reset before GetInformacion fills the tables, and Dibujar runs only after every table
    ''' holds at least one row.
    ''' </summary>
    Public Sub CargarInfo()
        miBackWorker.IniciarModal(2)
        ' Any error from here on jumps to L0. L0 closes the modal and shows the error; the form keeps
        ' whatever Dibujar had drawn so far.
        On Error GoTo L0
        InicializarObjetos()
        GetInformacion()
        Dibujar()
        ' Exit Sub keeps a successful run from falling into the L0 handler and showing an empty
        ' error box.
        miBackWorker.CancelarModal()
        Exit Sub
L0:
        miBackWorker.CancelarModal()
        MsgBox(Err.Description, MsgBoxStyle.Critical, Me.Text)
    End Sub

    Private Sub InicializarObjetos()
        ' Builds the heading from the current day of week, day, month name and year, in that
        ' order.
        lblMesActual.Text = NombreDiadeSemana(Now.DayOfWeek) + " " + Now.Day.ToString + " DE " + NombreMes(Now.Month) + " DEL " + Now.Year.ToString

        ' These three designer points are reset, not removed. Dibujar and CreateAnnotation reach
        ' them by index 0, 1 and 2, so the series must always keep exactly these three points.
        ChartVtasLts.Series(0).Points(0).SetValueXY("Ejercicio Anterior", 0)
        ChartVtasLts.Series(0).Points(1).SetValueXY("Proyección", 0)
        ChartVtasLts.Series(0).Points(2).SetValueXY("Venta", 0)

        ' These series get new points appended in Dibujar, and their loops use a running index i
        ' that assumes the first added point is index 0. Clearing here keeps a refresh from
        ' stacking a second set of bars.
        chartTopProducts.Series(0).Points.Clear()
        ChartTopVendedores.Series(0).Points.Clear()
        ChartLowVendedores.Series(0).Points.Clear()
    End Sub

    ''' <summary>
    ''' Creates empty tables with typed columns so the fields hold usable objects before any query
    ''' result arrives.
    ''' </summary>
    Public Sub DefinirDataTable()
        dtInfoVtsLts = New DataTable("dtInfoVtsLts")
        dtInfoVtsLts.Columns.Add("Lts_FacturadoAnt", GetType(System.Double))
        dtInfoVtsLts.Columns.Add("Lts_FacturadoAct", GetType(System.Double))
        dtInfoVtsLts.Columns.Add("Lts_ProyectadoAct", GetType(System.Double))

        dtInfoVtsImpMes = New DataTable("dtInfoVtsImpMes")
        dtInfoVtsImpMes.Columns.Add("@ImpsinIva_FacturadoAct", GetType(System.Double))
        dtInfoVtsImpMes.Columns.Add("@ImpconIva_FacturadoAct", GetType(System.Double))

        dtInfoVtsdelDia = New DataTable("dtInfoVtsdelDia")
        dtInfoVtsdelDia.Columns.Add("@Lts_FacturadoHoy", GetType(System.Double))
        dtInfoVtsdelDia.Columns.Add("@ImpsinIva_FacturadoHoy", GetType(System.Double))
        dtInfoVtsdelDia.Columns.Add("@Lts_FacturadoAyer", GetType(System.Double))
        dtInfoVtsdelDia.Columns.Add("@ImpsinIva_FacturadoAyer", GetType(System.Double))

        dtInfoMovMes = New DataTable("dtInfoMovMes")
        dtInfoMovMes.Columns.Add("@Num_FacturasCanc_Mes", GetType(System.Double))
        dtInfoMovMes.Columns.Add("@Imp_FacturasCanc_Mes", GetType(System.Double))
        dtInfoMovMes.Columns.Add("@Num_NCR_Mes", GetType(System.Double))
        dtInfoMovMes.Columns.Add("@Imp_NCR_Mes", GetType(System.Double))

        dtInfoTopArtVtas = New DataTable("dtInfoTopArtVtas")
        dtInfoTopArtVtas.Columns.Add("@Articulo", GetType(String))
        dtInfoTopArtVtas.Columns.Add("@Descripcion", GetType(String))
        dtInfoTopArtVtas.Columns.Add("@Nombre", GetType(String))
        dtInfoTopArtVtas.Columns.Add("@Litros", GetType(System.Double))
        dtInfoTopArtVtas.Columns.Add("@PrecioLto", GetType(System.Double))

        dtInfoTopVendedorMes = New DataTable("dtInfoTopVendedorMes")
        dtInfoTopVendedorMes.Columns.Add("@Id_Vendedor", GetType(String))
        dtInfoTopVendedorMes.Columns.Add("@Nombre", GetType(String))
        dtInfoTopVendedorMes.Columns.Add("@Litros", GetType(System.Double))
        dtInfoTopVendedorMes.Columns.Add("@Importe", GetType(System.Double))

        dtInfoLowVendedorMes = New DataTable("dtInfoLowVendedorMes")
        dtInfoLowVendedorMes.Columns.Add("@Id_Vendedor", GetType(String))
        dtInfoLowVendedorMes.Columns.Add("@Nombre", GetType(String))
        dtInfoLowVendedorMes.Columns.Add("@Litros", GetType(System.Double))
        dtInfoLowVendedorMes.Columns.Add("@Importe", GetType(System.Double))

        dtInfoTopClientesMes = New DataTable("dtInfoTopClientesMes")
        dtInfoTopClientesMes.Columns.Add("@Id_Cliente", GetType(String))
        dtInfoTopClientesMes.Columns.Add("@Nombre", GetType(String))
        dtInfoTopClientesMes.Columns.Add("@Litros", GetType(System.Double))
        dtInfoTopClientesMes.Columns.Add("@Importe", GetType(System.Double))
    End Sub

    'Acciones 
    Private Sub GetInformacion()
        ' The result sets are read by position, 0 through 7, so the procedure must return them in
        ' this order. A missing set makes Tables(n) throw, and CargarInfo's handler then reports
        ' the error.
        Dim TableResult As DataSet = dashVentas.SP_Vtas_Informacion()

        dtInfoVtsLts = TableResult.Tables(0)
        ' An empty result gets one row of zeros so Dibujar's Rows(0) reads do not fail.
        ' FormatNumber(0, 2) yields the text 0.00, which the Double columns store as 0.
        If TableResult.Tables(0).Rows.Count <= 0 Then
            RowTemDetalle = dtInfoVtsLts.NewRow
            RowTemDetalle.Item("Lts_FacturadoAnt") = FormatNumber(0, 2)
            RowTemDetalle.Item("Lts_FacturadoAct") = FormatNumber(0, 2)
            RowTemDetalle.Item("Lts_ProyectadoAct") = FormatNumber(0, 2)
            dtInfoVtsLts.Rows.Add(RowTemDetalle)
        End If

        dtInfoVtsImpMes = TableResult.Tables(1)
        If TableResult.Tables(1).Rows.Count <= 0 Then
            RowTemDetalle = dtInfoVtsImpMes.NewRow
            RowTemDetalle.Item("ImpsinIva_FacturadoAct") = FormatNumber(0, 2)
            RowTemDetalle.Item("ImpconIva_FacturadoAct") = FormatNumber(0, 2)
            dtInfoVtsImpMes.Rows.Add(RowTemDetalle)
        End If

        dtInfoVtsdelDia = TableResult.Tables(2)
        If TableResult.Tables(2).Rows.Count <= 0 Then
            RowTemDetalle = dtInfoVtsdelDia.NewRow
            RowTemDetalle.Item("Lts_FacturadoHoy") = FormatNumber(0, 2)
            RowTemDetalle.Item("ImpsinIva_FacturadoHoy") = FormatNumber(0, 2)
            RowTemDetalle.Item("Lts_FacturadoAyer") = FormatNumber(0, 2)
            RowTemDetalle.Item("ImpsinIva_FacturadoAyer") = FormatNumber(0, 2)
            dtInfoVtsdelDia.Rows.Add(RowTemDetalle)
        End If

        dtInfoMovMes = TableResult.Tables(3)
        If TableResult.Tables(3).Rows.Count <= 0 Then
            RowTemDetalle = dtInfoMovMes.NewRow
            RowTemDetalle.Item("Num_FacturasCanc_Mes") = FormatNumber(0, 2)
            RowTemDetalle.Item("Imp_FacturasCanc_Mes") = FormatNumber(0, 2)
            RowTemDetalle.Item("Num_NCR_Mes") = FormatNumber(0, 2)
            RowTemDetalle.Item("Imp_NCR_Mes") = FormatNumber(0, 2)
            dtInfoMovMes.Rows.Add(RowTemDetalle)
        End If

        ' For the top-product, seller and client lists, the fallback row is shown as a single
        ' entry with 0.00 in every column. String columns hold the text 0.00 as well.
        dtInfoTopArtVtas = TableResult.Tables(4)
        If TableResult.Tables(4).Rows.Count <= 0 Then
            RowTemDetalle = dtInfoTopArtVtas.NewRow
            RowTemDetalle.Item("Articulo") = FormatNumber(0, 2)
            RowTemDetalle.Item("Descripcion") = FormatNumber(0, 2)
            RowTemDetalle.Item("Nombre") = FormatNumber(0, 2)
            RowTemDetalle.Item("Litros") = FormatNumber(0, 2)
            RowTemDetalle.Item("PrecioLto") = FormatNumber(0, 2)
            dtInfoTopArtVtas.Rows.Add(RowTemDetalle)
        End If

        dtInfoTopVendedorMes = TableResult.Tables(5)
        If TableResult.Tables(5).Rows.Count <= 0 Then
            RowTemDetalle = dtInfoTopVendedorMes.NewRow
            RowTemDetalle.Item("Id_Vendedor") = FormatNumber(0, 2)
            RowTemDetalle.Item("Nombre") = FormatNumber(0, 2)
            RowTemDetalle.Item("Litros") = FormatNumber(0, 2)
            RowTemDetalle.Item("Importe") = FormatNumber(0, 2)
            dtInfoTopVendedorMes.Rows.Add(RowTemDetalle)
        End If

        dtInfoLowVendedorMes = TableResult.Tables(6)
        If TableResult.Tables(6).Rows.Count <= 0 Then
            RowTemDetalle = dtInfoLowVendedorMes.NewRow
            RowTemDetalle.Item("Id_Vendedor") = FormatNumber(0, 2)
            RowTemDetalle.Item("Nombre") = FormatNumber(0, 2)
            RowTemDetalle.Item("Litros") = FormatNumber(0, 2)
            RowTemDetalle.Item("Importe") = FormatNumber(0, 2)
            dtInfoLowVendedorMes.Rows.Add(RowTemDetalle)
        End If

        dtInfoTopClientesMes = TableResult.Tables(7)
        If TableResult.Tables(7).Rows.Count <= 0 Then
            RowTemDetalle = dtInfoTopClientesMes.NewRow
            RowTemDetalle.Item("Id_Cliente") = FormatNumber(0, 2)
            RowTemDetalle.Item("Nombre") = FormatNumber(0, 2)
            RowTemDetalle.Item("Litros") = FormatNumber(0, 2)
            RowTemDetalle.Item("Importe") = FormatNumber(0, 2)
            dtInfoTopClientesMes.Rows.Add(RowTemDetalle)
        End If
    End Sub

    Private Sub Dibujar()
        ' Custom numeric format used as the label format for each bar in the product and seller
        ' charts.
        Dim Formato = "{#,###,###.##}"

        ' FormatNumber rounds to two decimals with the regional grouping. For example, 1234.5
        ' shows as 1,234.50 under a locale that groups with commas and uses a point for decimals.
        lblVtaTotalsIva.Text = FormatNumber(dtInfoVtsImpMes.Rows(0).Item("ImpsinIva_FacturadoAct"), 2)
        lblVtaTotalcIva.Text = FormatNumber(dtInfoVtsImpMes.Rows(0).Item("ImpconIva_FacturadoAct"), 2)

        lblVtaLtsDiaHoy.Text = FormatNumber(dtInfoVtsdelDia.Rows(0).Item("Lts_FacturadoHoy"), 2)
        lblVtaLtsDiaAyer.Text = FormatNumber(dtInfoVtsdelDia.Rows(0).Item("Lts_FacturadoAyer"), 2)
        lblVtaImpDiaHoy.Text = FormatNumber(dtInfoVtsdelDia.Rows(0).Item("ImpsinIva_FacturadoHoy"), 2)
        lblVtaImpDiaAyer.Text = FormatNumber(dtInfoVtsdelDia.Rows(0).Item("ImpsinIva_FacturadoAyer"), 2)

        lblNum_CANC_Mes.Text = FormatNumber(dtInfoMovMes.Rows(0).Item("Num_FacturasCanc_Mes"), 2)
        lblImp_CANC_Mes.Text = FormatNumber(dtInfoMovMes.Rows(0).Item("Imp_FacturasCanc_Mes"), 2)
        lblNum_NCR_Mes.Text = FormatNumber(dtInfoMovMes.Rows(0).Item("Num_NCR_Mes"), 2)
        lblImp_NCR_Mes.Text = FormatNumber(dtInfoMovMes.Rows(0).Item("Imp_NCR_Mes"), 2)

        ' i is the index of the point just added. It is valid only because InicializarObjetos
        ' cleared the series, so the nth row's point sits at index n.
        Dim i = 0
        For Each row As DataRow In dtInfoTopArtVtas.Rows()
            ' The description is the X label and the litres are the bar height. The Nombre column
            ' becomes both tooltips.
            chartTopProducts.Series(0).Points.AddXY(row("Descripcion"), FormatNumber(row("Litros"), 2))
            chartTopProducts.Series(0).Points(i).LegendToolTip = CStr(row("Nombre"))
            chartTopProducts.Series(0).Points(i).LabelToolTip = CStr(row("Nombre"))
            chartTopProducts.Series(0).Points(i).LabelFormat = Formato
            i += 1
        Next

        i = 0
        For Each row As DataRow In dtInfoTopVendedorMes.Rows()
            ' Bars show litres per seller. The legend tooltip carries the amount, so both figures
            ' are visible without another column.
            ChartTopVendedores.Series(0).Points.AddXY(row("Nombre"), FormatNumber(row("Litros"), 2))
            ChartTopVendedores.Series(0).Points(i).LegendToolTip = FormatNumber(row("Importe"), 2)
            ChartTopVendedores.Series(0).Points(i).LabelToolTip = CStr(row("Nombre"))
            ChartTopVendedores.ChartAreas(0).AxisX.IsMarginVisible = False
            ChartTopVendedores.ChartAreas(0).AxisY.IsMarginVisible = False
            ChartTopVendedores.Series(0).Points(i).LabelFormat = Formato
            i += 1
        Next

        ' The grid and tick settings sit outside the loop, so they apply even when the list holds
        ' only the fallback row.
        ChartTopVendedores.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        ChartTopVendedores.ChartAreas(0).AxisX.MajorTickMark.Enabled = False
        ChartTopVendedores.ChartAreas(0).AxisY.MajorGrid.Enabled = False
        ChartTopVendedores.ChartAreas(0).AxisY.MajorTickMark.Enabled = False

        ' Each bar keeps a fixed colour: index 0 is the previous year, 1 the projection, and 2 the
        ' current sales. The label colours match the callout colours passed to CreateAnnotation
        ' below.
        ChartVtasLts.Series("Series1").Points(0).BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.None
        ChartVtasLts.Series("Series1").Points(0).BackSecondaryColor = System.Drawing.Color.Bisque
        ChartVtasLts.Series("Series1").Points(0).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartVtasLts.Series("Series1").Points(0).Color = System.Drawing.Color.OrangeRed
        ChartVtasLts.Series("Series1").Points(0).LabelForeColor = System.Drawing.Color.Firebrick

        ChartVtasLts.Series("Series1").Points(1).BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.None
        ChartVtasLts.Series("Series1").Points(1).BackSecondaryColor = System.Drawing.Color.Azure
        ChartVtasLts.Series("Series1").Points(1).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartVtasLts.Series("Series1").Points(1).Color = System.Drawing.Color.LightSeaGreen
        ChartVtasLts.Series("Series1").Points(1).LabelForeColor = System.Drawing.Color.LightSeaGreen

        ChartVtasLts.Series("Series1").Points(2).BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.None
        ChartVtasLts.Series("Series1").Points(2).BackSecondaryColor = System.Drawing.Color.Azure
        ChartVtasLts.Series("Series1").Points(2).BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartVtasLts.Series("Series1").Points(2).Color = System.Drawing.Color.DodgerBlue
        ChartVtasLts.Series("Series1").Points(2).LabelForeColor = System.Drawing.Color.Navy

        ' The X labels repeat the ones InicializarObjetos set, so only the values change. The
        ' point order must stay previous year, projection, then current sales to match the colours
        ' above.
        ChartVtasLts.Series("Series1").Points(0).SetValueXY("Ejercicio Anterior", FormatNumber(dtInfoVtsLts.Rows(0).Item("Lts_FacturadoAnt"), 2))
        ChartVtasLts.Series("Series1").Points(1).SetValueXY("Proyección", FormatNumber(dtInfoVtsLts.Rows(0).Item("Lts_ProyectadoAct"), 2))
        ChartVtasLts.Series("Series1").Points(2).SetValueXY("Venta", FormatNumber(dtInfoVtsLts.Rows(0).Item("Lts_FacturadoAct"), 2))

        ' The legend tooltips repeat the bar values.
        ChartVtasLts.Series("Series1").Points(0).LegendToolTip = FormatNumber(dtInfoVtsLts.Rows(0).Item("Lts_FacturadoAnt"), 2)
        ChartVtasLts.Series("Series1").Points(1).LegendToolTip = FormatNumber(dtInfoVtsLts.Rows(0).Item("Lts_ProyectadoAct"), 2)
        ChartVtasLts.Series("Series1").Points(2).LegendToolTip = FormatNumber(dtInfoVtsLts.Rows(0).Item("Lts_FacturadoAct"), 2)

        ' Old callouts are removed first. Without this, each refresh would add three more callouts
        ' on top of the previous ones.
        ChartVtasLts.Annotations.Clear()
        ChartVtasLts.UpdateAnnotations()
        ' Each callout is anchored to the bar with the same index. Its text colour matches that
        ' bar's label colour, and it shows the same formatted value.
        CreateAnnotation(ChartVtasLts, 0, FormatNumber(dtInfoVtsLts.Rows(0).Item("Lts_FacturadoAnt"), 2), Drawing.Color.Firebrick)
        CreateAnnotation(ChartVtasLts, 1, FormatNumber(dtInfoVtsLts.Rows(0).Item("Lts_ProyectadoAct"), 2), Drawing.Color.LightSeaGreen)
        CreateAnnotation(ChartVtasLts, 2, FormatNumber(dtInfoVtsLts.Rows(0).Item("Lts_FacturadoAct"), 2), Drawing.Color.Navy)

        ' This chart's callouts are created inside the loop below, so they must be cleared before
        ' the loop runs.
        ChartLowVendedores.Annotations.Clear()
        ChartLowVendedores.UpdateAnnotations()

        i = 0
        For Each row As DataRow In dtInfoLowVendedorMes.Rows()
            ' The point must be added before CreateAnnotation runs for the same i, because the
            ' callout anchors to Points(i). For example, with three rows the callouts attach to
            ' indexes 0, 1 and 2 right after each bar is added.
            ChartLowVendedores.Series(0).Points.AddXY(row("Nombre"), FormatNumber(row("Litros"), 2))
            ChartLowVendedores.Series(0).Points(i).LegendToolTip = FormatNumber(row("Importe"), 2)
            ChartLowVendedores.Series(0).Points(i).LabelToolTip = CStr(row("Nombre"))
            ChartLowVendedores.ChartAreas(0).AxisX.IsMarginVisible = False
            ChartLowVendedores.ChartAreas(0).AxisY.IsMarginVisible = False
            ChartLowVendedores.Series(0).Points(i).LabelFormat = Formato
            CreateAnnotation(ChartLowVendedores, i, FormatNumber(row("Litros"), 2), Drawing.Color.Firebrick)
            i += 1
        Next

        ChartLowVendedores.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        ChartLowVendedores.ChartAreas(0).AxisX.MajorTickMark.Enabled = False
        ChartLowVendedores.ChartAreas(0).AxisY.MajorGrid.Enabled = False
        ChartLowVendedores.ChartAreas(0).AxisY.MajorTickMark.Enabled = False


        ' Binding the table directly means the grid shows whatever columns the query returned,
        ' including the fallback row when no clients came back.
        GridClientes.DataSource = dtInfoTopClientesMes
    End Sub

    Private Sub btnActualizarInfo_Click(sender As Object, e As EventArgs) Handles btnActualizarInfo.Click
        ' This reruns the full reset, load and draw cycle, with the same modal indicator and error
        ' handling as the first load.
        CargarInfo()
    End Sub

    ''' <summary>
    ''' Adds a white callout with a black outline, showing sAnotacion in colorTexto and anchored to
    ''' point i of the chart's first series. chart1 is typed Object, so Series, Points and
    ''' Annotations are resolved late, at run time. Point i must already exist, or the lookup
    ''' throws.
    ''' </summary>
    Private Sub CreateAnnotation(chart1 As Object, i As Integer, sAnotacion As String, colorTexto As Drawing.Color)
        Dim annotation As New CalloutAnnotation()
        annotation.Text = sAnotacion
        annotation.BackColor = Drawing.Color.White
        annotation.LineColor = Drawing.Color.Black
        annotation.ForeColor = colorTexto
        ' The offsets move the callout away from its anchor point so the callout does not cover
        ' the bar top it points to.
        annotation.AnchorOffsetY = 3
        annotation.AnchorOffsetX = 1
        annotation.AnchorDataPoint = CType(chart1.Series(0).Points(i), DataVisualization.Charting.DataPoint)
        chart1.Annotations.Add(annotation)
    End Sub

End Class
