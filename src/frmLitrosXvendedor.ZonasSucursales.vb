' Builds the zone and branch views of a sales-in-litres form from the shared table dtInfoVts.
' CargaInfo picks a view by sNomTab, sets the caption and _panelSelected, calls CambiarTab and
' then fills that view. For zones and branches, a Calcular method filters and groups the rows,
' fills the detail grid, adds a one-row TOTAL grid and sets the best and worst labels. The
' Rellenar and Consultar methods then plot each grid row into the "Litros" and "Precio" chart
' series.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.OleDb
Imports ThoughtWorks.QRCode.Codec.QRCodeUtility
Partial Public Class frmLitrosXvendedor
    Inherits System.Windows.Forms.Form

    Sub CargaInfo()

        ' CargarDataTable runs first because every fill method below reads dtInfoVts.
        CargarDataTable()
        ClearColorPanel()
        ' An sNomTab value matching no case leaves the caption and _panelSelected unchanged, but
        ' Adaptar below still runs.
        Select Case sNomTab
            Case "Zonas"
                Me.Text = "Ventas En Litros Por Zona"
                ' Each branch sets _panelSelected before CambiarTab: Zonas 0, Sucursales 1,
                ' Vendedores 2, Clientes 3.
                Me._panelSelected = 0
                btnTabSucursales.Cursor = Cursors.Default
                CambiarTab()
                RellenarGridZonas()
            Case "Sucursales"
                Me.Text = "Ventas En Litros Por Sucursal"
                btnTabVendedores.Cursor = Cursors.Default
                Me._panelSelected = 1
                CambiarTab()
                RellenarGridSucursales()
            Case "Vendedores"
                Me.Text = "Ventas En Litros Por Vendedor"
                lblvendedor.Text = "Vendedores"
                Me._panelSelected = 2
                CambiarTab()
                ConsultarVendedores()
            Case "Clientes"
                Me.Text = "Ventas En Litros Por Cliente"
                lblvendedor.Text = "Vendedores"
                Me._panelSelected = 3
                CambiarTab()
                ConsultarClientes()
        End Select
        Adaptar(_panelSlot, click)
    End Sub
    Private Sub RellenarGridZonas()
        ' Five-slot log record, replaced whole by the array literals below.
        Dim Log(4) As String
        ' Any runtime error, such as calling ToString on an empty cell value in the loop, jumps to
        ' ErrChartZona, which logs the error variant and restores the cursor.
        On Error GoTo ErrChartZona

        ' An empty table resets the labels, grid and chart and shows a message, returning without
        ' writing a log entry.
        If dtInfoVts.Rows.Count > 0 Then
            CalcularltsXZonas()

            GraficaZonas.Series("Litros").Points.Clear()
            GraficaZonas.Series("Precio").Points.Clear()

            ' CalcularltsXZonas has already sorted the grid by litres descending, so points are
            ' added largest zone first.
            For Each gdr As DataGridViewRow In dgvZonas.Rows
                ' A name cell holding a single space ends the whole method, which also skips the
                ' success log below.
                If gdr.Cells("ColZonaNombre").Value.ToString = " " Then
                    Exit Sub
                End If
                ' The zone name is the X value; the litres and price cells of the same row supply
                ' the Y values of the two series.
                GraficaZonas.Series("Litros").Points.AddXY(gdr.Cells("ColZonaNombre").Value.ToString, gdr.Cells("ColZonaLitros").Value)
                GraficaZonas.Series("Precio").Points.AddXY(gdr.Cells("ColZonaNombre").Value.ToString, gdr.Cells("ColZonaPrecio").Value)
            Next
        Else
            lblZonaLitrosTotales.Text = "0 Lts"
            lblMejorZona.Text = ""
            lblLtsMejorZona.Text = ""
            lblPeorZona.Text = ""
            lblLtsPeorZona.Text = ""

            dgvZonas.Rows.Clear()

            GraficaZonas.Series("Litros").Points.Clear()
            GraficaZonas.Series("Precio").Points.Clear()

            MsgBox("No se encontraron Registros", MsgBoxStyle.Information, "Informacion")
            Exit Sub
        End If

        ' Reached only when the loop finishes without meeting a blank-name row.
        Log = {Glb_Usuario, "26", "Lts X Zona", "Consulta", "Nivel Zona"}
        _classLog.AgregarLog(Log)

        Exit Sub
ErrChartZona:
        Log = {Glb_Usuario, "26", "Lts X Zona", "Consulta", "Nivel Zona con error"}
        _classLog.AgregarLog(Log)
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenargvLtsXvendedor )")
    End Sub

    Private Sub RellenarGridSucursales()
        Dim Log(4) As String
        On Error GoTo ErrChartSucursales

        ' Same flow as the zone view, using the branch grid and chart.
        If dtInfoVts.Rows.Count > 0 Then
            CalcularltsXSucursal()

            GraficaSucursal.Series("Litros").Points.Clear()
            GraficaSucursal.Series("Precio").Points.Clear()

            For Each gdr As DataGridViewRow In dgvSucursales.Rows
                ' Exit Sub here also skips the success log.
                If gdr.Cells("ColNomSucursal").Value.ToString = " " Then
                    Exit Sub
                End If
                GraficaSucursal.Series("Litros").Points.AddXY(gdr.Cells("ColNomSucursal").Value.ToString, gdr.Cells("ColltsSucursal").Value)
                GraficaSucursal.Series("Precio").Points.AddXY(gdr.Cells("ColNomSucursal").Value.ToString, gdr.Cells("ColltsPrecio").Value)
            Next
        Else
            lblSucursalLitrosTotales.Text = "0 Lts"
            lblMejorSucursal.Text = ""
            lblltsMejorSucursal.Text = ""
            lblPeorSucursal.Text = ""
            lblltsPeorSucursal.Text = ""

            dgvSucursales.Rows.Clear()

            GraficaSucursal.Series("Litros").Points.Clear()
            GraficaSucursal.Series("Precio").Points.Clear()

            MsgBox("No se encontraron Registros", MsgBoxStyle.Information, "Informacion")
            Exit Sub
        End If

        Log = {Glb_Usuario, "26", "Lts X Sucursal", "Consulta", "Nivel Sucursal"}
        _classLog.AgregarLog(Log)

        Exit Sub
ErrChartSucursales:
        Log = {Glb_Usuario, "26", "Lts X Sucursal", "Consulta", "Nivel Sucursal con error"}
        _classLog.AgregarLog(Log)
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( RellenardgvLtsXvendedor )")
    End Sub

    ''' <summary>
    ''' Same plotting as RellenarGridSucursales, but a blank-name row only stops the loop, and
    ''' nothing is logged.
    ''' </summary>
    Sub ConsultarSucursales()
        On Error GoTo ErrConAzonasT
        If dtInfoVts.Rows.Count > 0 Then
            CalcularltsXSucursal()

            GraficaSucursal.Series("Litros").Points.Clear()
            GraficaSucursal.Series("Precio").Points.Clear()

            For Each gdr As DataGridViewRow In dgvSucursales.Rows
                If gdr.Cells("ColNomSucursal").Value.ToString = " " Then
                    Exit For
                End If
                GraficaSucursal.Series("Litros").Points.AddXY(gdr.Cells("ColNomSucursal").Value.ToString, gdr.Cells("ColltsSucursal").Value)
                GraficaSucursal.Series("Precio").Points.AddXY(gdr.Cells("ColNomSucursal").Value.ToString, gdr.Cells("ColltsPrecio").Value)
            Next
        Else
            lblSucursalLitrosTotales.Text = "0 Lts"
            lblMejorSucursal.Text = ""
            lblltsMejorSucursal.Text = ""
            lblPeorSucursal.Text = ""
            lblltsPeorSucursal.Text = ""

            dgvSucursales.Rows.Clear()

            GraficaSucursal.Series("Litros").Points.Clear()
            GraficaSucursal.Series("Precio").Points.Clear()

            MsgBox("No se encontraron Registros", MsgBoxStyle.Information, "Informacion")
            Exit Sub
        End If
        Exit Sub

ErrConAzonasT:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( ConsultarSucursales )")
    End Sub
    ''' <summary>
    ''' A row passes the filter when its Id_Zona equals s_Id_ZonaSel, when the selection is "TODAS",
    ''' or when it is empty or only spaces. Rows are grouped by zone name and summed per group.
    ''' </summary>
    Sub CalcularltsXZonas()
        dgvZonas.Rows.Clear()

        ' Field(Of Double) throws on a DBNull value, so a null Litros or importe aborts the
        ' calculation; callers catch it with On Error.
        Dim datoszonas = From x In dtInfoVts _
                         Select Id_Zona = x.Field(Of String)("Id_Zona"), _
                         Zona = x.Field(Of String)("Zona"), _
                         Litros = x.Field(Of Double)("Litros"), _
                         ImpSinIVA = x.Field(Of Double)("Importe_sin_IVA"), _
                         ImpConIVA = x.Field(Of Double)("Importe_con_IVA") _
                         Where Id_Zona = s_Id_ZonaSel Or s_Id_ZonaSel = "TODAS" Or Len(Trim(s_Id_ZonaSel)) = 0

        ' Grouping is by the Zona text, so two Id_Zona values sharing a name merge and the row
        ' shows the first row's Id_Zona.
        Dim Group = datoszonas.GroupBy(Function(C) C.Zona)

        Dim ventaT As Double = 0.0
        Dim lts As Double = 0.0
        Dim importe As Double = 0.0
        Dim importeConIVA As Double = 0.0
        Dim ltsMejor As Double = 0.0
        Dim ltsTotal As Double = 0.0
        Dim ltsPeor As Double = 0.0
        Dim zonaS As String = ""
        Dim zonaM As String = ""

        For Each Datos In Group
            lts = Datos.Sum(Function(row) row.Litros)
            importe = Datos.Sum(Function(row) row.ImpSinIVA)
            importeConIVA = Datos.Sum(Function(row) row.ImpConIVA)

            ' Columns: id, name, litres, importe without IVA, two columns fixed at 0, importe with
            ' IVA.
            dgvZonas.Rows.Add(Datos.First().Id_Zona.ToString, Datos.First().Zona.ToString, lts, importe, 0, 0, importeConIVA)

            ' The best tracker starts at 0 with a strict comparison, so ties keep the earlier
            ' group and, when no group sum exceeds 0, zonaM stays empty and 0 Lts is shown.
            If ltsMejor < lts Then
                ltsMejor = lts
                zonaM = Datos.First().Zona.ToString
            End If

            ' The first group sets the worst tracker; a later group replaces it only with fewer
            ' litres. With group sums 120, 0, 80 the worst goes 120, then 0, and stays 0.
            If zonaS = "" Then
                ltsPeor = lts
                zonaS = Datos.First().Zona.ToString
            ElseIf ltsPeor > lts Then
                ltsPeor = lts
                zonaS = Datos.First().Zona.ToString
            End If

            ' The money total adds only importe without IVA.
            ltsTotal += lts
            ventaT += importe
        Next

        lblZonaVentaTotal.Text = "$ " & ventaT.ToString("N2")
        lblZonaLitrosTotales.Text = ltsTotal.ToString("N2") & " Lts"
        lblMejorZona.Text = zonaM
        lblLtsMejorZona.Text = ltsMejor.ToString("N2") & " Lts"
        lblPeorZona.Text = zonaS
        lblLtsPeorZona.Text = ltsPeor.ToString("N2") & " Lts"
        ' With no groups the sort is skipped and only the totals row of the previous query is
        ' cleared.
        If dgvZonas.Rows.Count = 0 Then
            dgvZonasT.Rows.Clear()
        Else
            ' Sorts by litres (column 2) descending, then builds the TOTAL row from sumac over
            ' columns 2 to 6.
            dgvZonas.Sort(dgvZonas.Columns(2), System.ComponentModel.ListSortDirection.Descending)

            dgvZonasT.Rows.Clear()
            dgvZonasT.Rows.Add("TOTAL", "TOTAL", sumac(dgvZonas, 2), sumac(dgvZonas, 3), sumac(dgvZonas, 4), sumac(dgvZonas, 5), sumac(dgvZonas, 6))

            ' The totals grid holds just this row, so Count - 1 addresses it.
            dgvZonasT.Rows(dgvZonasT.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightYellow
            dgvZonasT.Rows(dgvZonasT.Rows.Count - 1).DefaultCellStyle.SelectionBackColor = Color.LightYellow
            dgvZonasT.Rows(dgvZonasT.Rows.Count - 1).DefaultCellStyle.SelectionForeColor = Color.Black

        End If
    End Sub

    ''' <summary>
    ''' Filter: And binds tighter than Or, so it reads Sucursal = s_id_SucursalSel Or
    ''' (s_id_SucursalSel = "" And zone test). With branch "X" chosen, zone is ignored; with no
    ''' branch, zone "05" keeps only zone 05. Here an empty zone must be exactly "", not trimmed as
    ''' in the zone view.
    ''' </summary>
    Sub CalcularltsXSucursal()
        dgvSucursales.Rows.Clear()

        Dim datoszonas = From x In dtInfoVts _
                         Select Id_Zona = x.Field(Of String)("Id_Zona"), _
                         Zona = x.Field(Of String)("Zona"), _
                         Sucursal = x.Field(Of String)("Sucursal"), _
                         Litros = x.Field(Of Double)("Litros"), _
                         ImpSinIVA = x.Field(Of Double)("Importe_sin_IVA"), _
                         ImpConIVA = x.Field(Of Double)("Importe_con_IVA") _
                         Where Sucursal = s_id_SucursalSel Or s_id_SucursalSel = "" And (Id_Zona = s_Id_ZonaSel Or s_Id_ZonaSel = "TODAS" Or s_Id_ZonaSel = "")

        ' Grouped by branch name; the branch grid has no id column, so litres sit at column 1.
        Dim Group = datoszonas.GroupBy(Function(C) C.Sucursal)

        Dim ventaT As Double = 0.0
        Dim lts As Double = 0.0
        Dim importe As Double = 0.0
        Dim importeConIVA As Double = 0.0
        Dim ltsMejor As Double = 0.0
        Dim ltsTotal As Double = 0.0
        Dim ltsPeor As Double = 0.0
        Dim sucursalS As String = ""
        Dim sucursalM As String = ""

        For Each Datos In Group
            lts = Datos.Sum(Function(row) row.Litros)
            importe = Datos.Sum(Function(row) row.ImpSinIVA)
            importeConIVA = Datos.Sum(Function(row) row.ImpConIVA)

            ' Columns: branch, litres, importe without IVA, two columns fixed at 0, importe with
            ' IVA.
            dgvSucursales.Rows.Add(Datos.First().Sucursal.ToString, lts, importe, 0, 0, importeConIVA)

            ' Strict comparison from 0: ties keep the earlier branch, and with no positive sum
            ' sucursalM stays empty.
            If ltsMejor < lts Then
                ltsMejor = lts
                sucursalM = Datos.First().Sucursal.ToString
            End If

            ' Same rule as the zone view: the first branch sets the worst, and only a branch with
            ' fewer litres replaces it.
            If sucursalS = "" Then
                ltsPeor = lts
                sucursalS = Datos.First().Sucursal.ToString
            ElseIf ltsPeor > lts Then
                ltsPeor = lts
                sucursalS = Datos.First().Sucursal.ToString
            End If

            ltsTotal += lts
            ventaT += importe
        Next

        ' Like the zone view, the money total is importe without IVA.
        lblSucursalPrecioTotales.Text = "$ " & ventaT.ToString("N2")
        lblSucursalLitrosTotales.Text = ltsTotal.ToString("N2") & " Lts"
        lblMejorSucursal.Text = sucursalM
        lblltsMejorSucursal.Text = ltsMejor.ToString("N2") & " Lts"
        lblPeorSucursal.Text = sucursalS
        lblltsPeorSucursal.Text = ltsPeor.ToString("N2") & " Lts"

        If dgvSucursales.Rows.Count = 0 Then
            dgvSucursalest.Rows.Clear()
        Else
            ' Sorts by litres (column 1) descending, then sums columns 1 to 5 into the TOTAL row.
            dgvSucursales.Sort(dgvSucursales.Columns(1), System.ComponentModel.ListSortDirection.Descending)

            dgvSucursalest.Rows.Clear()
            dgvSucursalest.Rows.Add("TOTAL", sumac(dgvSucursales, 1), sumac(dgvSucursales, 2), sumac(dgvSucursales, 3), sumac(dgvSucursales, 4), sumac(dgvSucursales, 5))

            dgvSucursalest.Rows(dgvSucursalest.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightYellow
            dgvSucursalest.Rows(dgvSucursalest.Rows.Count - 1).DefaultCellStyle.SelectionBackColor = Color.LightYellow
            dgvSucursalest.Rows(dgvSucursalest.Rows.Count - 1).DefaultCellStyle.SelectionForeColor = Color.Black
        End If
    End Sub
End Class
