' Builds two sales reports over a date range. The first is a per-seller profit table and chart,
' filtered by region, zone, branch, segment and channel. The second is a monthly income statement
' for a single seller. Each list box selection is copied into a one-column DataTable by
' ValoresSelecciones, and those tables are the filters passed to the report queries. Changing
' regions refills the zones and branches, and changing zones refills the branches.
' consultaPrincipal loads detail rows through CargarDataTable and groups them by seller.
' Double-clicking a seller runs TablaEstadoResultados on a BackgroundWorker, which binds a merged
' statement to DGV_clientes, whose format and paint handlers index fixed row and column positions.
Imports Microsoft.Office.Interop
Imports System.ComponentModel
Imports System.Data.SqlClient
Public Class frmEdoVendedores

    ''' <summary>
    ''' Query wrapper shared by CargarDataTable (detail sales) and TablaEstadoResultados (the two
    ''' statement tables).
    ''' </summary>
    Dim _consReportes As New con_repVendedores()

    ''' <summary>
    ''' Filter tables. Each holds the selected items of one list box in its "valor" column. They are
    ''' rebuilt from scratch after every selection change and passed as-is to the sales query.
    ''' </summary>
    Private dtVtsRegiones As DataTable = Nothing, dtVtsZonas As DataTable = Nothing, dtVtsSucursales As DataTable = Nothing, dtVtsSegmentos As DataTable = Nothing, dtVtsCanales As DataTable = Nothing

    Private Sub btn_buscarV_Click(sender As Object, e As EventArgs)
        Dim frm As New frmSelVendedor
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Lets Adaptar run its setup once. Adaptar sets it to False on its first call, so later calls
    ''' do nothing.
    ''' </summary>
    Dim primeraCarga As Boolean = True

    ''' <summary>
    ''' The five filter tables must exist before Adaptar runs, because Adaptar clears and fills
    ''' three of them.
    ''' </summary>
    Private Sub frmEdoVendedores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtVtsRegiones = New DataTable("dtVtsRegiones")
        CrearDtTempString(dtVtsRegiones)
        dtVtsZonas = New DataTable("dtVtsZonas")
        CrearDtTempString(dtVtsZonas)
        dtVtsSucursales = New DataTable("dtVtsSucursales")
        CrearDtTempString(dtVtsSucursales)
        dtVtsSegmentos = New DataTable("dtVtsSegmentos")
        CrearDtTempString(dtVtsSegmentos)
        dtVtsCanales = New DataTable("dtVtsCanales")
        CrearDtTempString(dtVtsCanales)
        Adaptar()
        Me.Cursor = Cursors.WaitCursor
        Glb_Id_Empresa = "EAGLE"
        pubRellenarSegmentosCanales(lbSegmentos, "SEGMENTO", True)
        pubRellenarSegmentosCanales(lbCanales, "CANAL", True)
        ' Checking the box runs ChkSegmentos_CheckedChanged when the value changes, and that
        ' handler selects every item in the list.
        ChkSegmentos.Checked = True
        ChkCanales.Checked = True
        ' Columns 0 and 1 (seller ID and name) keep their default alignment. Every column from
        ' index 2 on holds an amount and is right-aligned.
        For i = 0 To dgvvendedores.Columns.Count - 1
            If i > 1 Then
                dgvvendedores.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
        Next
        ' The start date becomes the first day of the current month. For example, any day in March
        ' gives March 1.
        dtFechaInicio.Value = New Date(Now.Year, Now.Month, 1)
        lbRegion.Items.Clear()
        Conexiones.RellenarListaRegiones(lbRegion)
        dtVtsRegiones.Rows.Clear()
        lbZona.Items.Clear()
        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()
        seleccionarTodo(lbRegion)
        seleccionarTodo(lbZona)
        seleccionarTodo(lbSucursal)
        ' Regions and branches are stored with their full item text. Zones keep only their first
        ' two characters, so an item "05 NORTE" is stored as "05".
        ValoresSelecciones(dtVtsRegiones, lbRegion, 0)
        ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)
        ValoresSelecciones(dtVtsSucursales, lbSucursal, 0)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows and enables the filter controls, refills the region list and rebuilds the region, zone
    ''' and branch filter tables. All of this happens only while primeraCarga is True.
    ''' </summary>
    Private Sub Adaptar()
        If primeraCarga = True Then

            btnBuscar.Enabled = True
            gbFechas.Enabled = True
            ChkSucursales.Enabled = True
            lbRegion.Visible = True
            labelRegion.Visible = True
            ChkRegiones.Visible = True
            labelSucursal.Visible = True
            ChkSucursales.Visible = True
            lbSucursal.Visible = True
            labelZona.Visible = True
            ChkZonas.Visible = True
            lbZona.Visible = True
            btnBuscar.Visible = True
            gbFechas.Visible = True
            lbSegmentos.Visible = True
            lbCanales.Visible = True
            ChkSegmentos.Visible = True
            ChkCanales.Visible = True
            lbRegion.Items.Clear()
            Conexiones.RellenarListaRegiones(lbRegion)
            dtVtsRegiones.Rows.Clear()
            lbZona.Items.Clear()
            dtVtsZonas.Rows.Clear()
            dtVtsSucursales.Rows.Clear()
            seleccionarTodo(lbRegion)
            seleccionarTodo(lbZona)
            seleccionarTodo(lbSucursal)
            ValoresSelecciones(dtVtsRegiones, lbRegion, 0)
            ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)
            ValoresSelecciones(dtVtsSucursales, lbSucursal, 0)
            btnBuscar.Enabled = True
            gbFechas.Enabled = True
            ChkRegiones.Enabled = True
            ChkZonas.Enabled = True
            ChkSucursales.Enabled = True
            lbRegion.Enabled = True
            lbZona.Enabled = True
            lbSucursal.Enabled = True
            lbSegmentos.Enabled = True
            ChkSegmentos.Enabled = True
            lbCanales.Enabled = True
            ChkCanales.Enabled = True
        End If
        primeraCarga = False
    End Sub

    ''' <summary>
    ''' True while a list box handler changes the matching check boxes. The check box handlers test
    ''' it and return early, so those changes do not reselect or clear the lists.
    ''' </summary>
    Dim aminlb As Boolean = False
    Dim iOptCbos As Integer = 0
    ''' <summary>
    ''' Set to 0 while ChkSucursales_CheckedChanged changes the branch selection, and back to 1 when
    ''' it finishes.
    ''' </summary>
    Dim ctlv As Integer = 0
    ''' <summary>
    ''' Zone filter for consultaPrincipal. An empty value lets every zone through.
    ''' </summary>
    Dim s_Id_ZonaSel As String = ""
    ''' <summary>
    ''' Detail rows from the last CargarDataTable call. It is replaced by a new table on every
    ''' search.
    ''' </summary>
    Dim dtInfoVts As DataTable = Nothing
    ''' <summary>
    ''' Branch filter for consultaPrincipal. An empty value lets every branch through.
    ''' </summary>
    Dim s_id_SucursalSel As String = ""
    ''' <summary>
    ''' Only when True does ChkZonas_CheckedChanged change the zone selection.
    ''' </summary>
    Dim varchk As Boolean = True
    Dim originalSortOrder As New List(Of Integer)

    ''' <summary>
    ''' Appends one row to dt for each selected item, so callers clear dt first. Only opt 0 fills
    ''' "valor". With nLen above 0, Mid keeps the first nLen characters, and items shorter than that
    ''' are kept whole. Returns True if any item was selected and False on an empty selection. dt
    ''' must already have a "valor" column.
    ''' </summary>
    Private Function ValoresSelecciones(ByVal dt As DataTable, ByVal lista As ListBox, ByVal opt As Integer, Optional ByVal nLen As Integer = 0) As Boolean
        Dim BlnRegresa As Boolean = False
        For Each Item As String In lista.SelectedItems
            ' RowTemDetalle is a form-level field shared with CargarDataTable. It only holds the
            ' last row built.
            RowTemDetalle = dt.NewRow
            '0.-Lleno los items de las Regiones
            If opt = 0 Then
                If nLen > 0 Then
                    RowTemDetalle("valor") = Mid(Item, 1, nLen)
                Else
                    RowTemDetalle("valor") = Item
                End If
            End If
            dt.Rows.Add(RowTemDetalle)
            BlnRegresa = True
        Next
        Return BlnRegresa
    End Function

    ''' <summary>
    ''' Formats the statement grid by column position. Row 0 is shown as whole numbers. In other
    ''' rows, columns 1, 3, 4, 6, 7… get currency and columns 2, 5, 8… get a percentage. For
    ''' example, 1234.5 becomes "$ 1,234.50", and 0.256 becomes "26 %" because the % format
    ''' multiplies by 100.
    ''' </summary>
    Private Sub DGV_clientes_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_clientes.CellFormatting
        Dim currencyColumns() As Integer = {1, 3, 4, 6, 7, 9, 10, 12, 13, 15, 16, 18, 19, 21, 22, 24, 25, 27, 28, 30, 31, 33, 34, 36}
        Dim percentColumns() As Integer = {2, 5, 8, 11, 14, 17, 20, 23, 26, 29, 32, 35}
        If e.ColumnIndex > 0 Then
            DGV_clientes.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        End If
        If e.RowIndex > 0 AndAlso currencyColumns.Contains(e.ColumnIndex) Then
            Dim val As Double
            ' Values that do not parse, such as the heading text or an empty cell, keep their own
            ' text.
            If Double.TryParse(e.Value.ToString, val) Then
                e.Value = val.ToString("$ #,##0.00")
                e.FormattingApplied = True
            End If
        End If
        If e.RowIndex > 0 AndAlso percentColumns.Contains(e.ColumnIndex) Then
            Dim val As Double
            If Double.TryParse(e.Value.ToString, val) Then
                e.Value = val.ToString("#,##0 %")
                e.FormattingApplied = True
            End If
        End If
        If e.RowIndex = 0 AndAlso e.ColumnIndex > 0 Then
            Dim val As Double
            If Double.TryParse(e.Value.ToString, val) Then
                e.Value = val.ToString("#,##0")
                e.FormattingApplied = True
            End If
        End If
        ' The alignment in e.CellStyle is the one used for this display, so every column except
        ' the first ends up right-aligned.
        If e.ColumnIndex <> 0 Then
            e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If
    End Sub

    Private Sub DGV_clientes_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DGV_clientes.CellPainting
        If e.RowIndex = 3 Or e.RowIndex = DGV_clientes.Rows.Count - 3 Then
            e.Paint(e.CellBounds, DataGridViewPaintParts.Background Or
                        DataGridViewPaintParts.ContentBackground Or
                        DataGridViewPaintParts.ContentForeground Or
                        DataGridViewPaintParts.ErrorIcon Or
                        DataGridViewPaintParts.Focus Or
                        DataGridViewPaintParts.SelectionBackground)
            Dim borderPen As New Pen(Color.Black)
            borderPen.Width = 0.2
            e.Graphics.DrawLine(borderPen,
    e.CellBounds.Left,
    e.CellBounds.Top,
    e.CellBounds.Right,
    e.CellBounds.Top)
            e.Graphics.DrawLine(borderPen,
    e.CellBounds.Left,
    e.CellBounds.Top + 2,
    e.CellBounds.Right,
    e.CellBounds.Top + 2)
            borderPen.Dispose()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Draws a red frame around the last row, as wide as the visible columns and inset by 1 pixel.
    ''' It also shades the two rule rows and the last row light blue.
    ''' </summary>
    Private Sub DGV_clientes_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DGV_clientes.RowPostPaint
        If e.RowIndex = DGV_clientes.Rows.Count - 1 Then
            Dim borderPen As New Pen(Color.Red, 1)
            Dim Rect As New Rectangle(e.RowBounds.Left, e.RowBounds.Top,
    DGV_clientes.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 1, e.RowBounds.Height - 1)
            Rect.Inflate(-1, -1)
            e.Graphics.DrawRectangle(borderPen, Rect)
            borderPen.Dispose()
        End If
        If e.RowIndex = 3 Or e.RowIndex = DGV_clientes.Rows.Count - 1 Or e.RowIndex = DGV_clientes.Rows.Count - 3 Then
            DGV_clientes.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.FromArgb(221, 234, 247)
        End If
    End Sub

    ''' <summary>
    ''' Opens the seller selector modally, but unlike Button9_Click it does not read the selection
    ''' afterwards.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs)
        Dim frm As New frmSelVendedor
        frm.ShowDialog()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs)
        Dim frm As New frmPeriodosResumen
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Scratch row shared by ValoresSelecciones and CargarDataTable. Each builds a row in it and
    ''' adds the row to its table right away.
    ''' </summary>
    Dim RowTemDetalle As DataRow

    '****Cargar Segmentos y Canales**********
    Private Sub lbSegmentos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSegmentos.SelectedIndexChanged
        If lbSegmentos.SelectedItems.Count = 0 Then ChkSegmentos.Checked = False
        If lbSegmentos.Items.Count = lbSegmentos.SelectedItems.Count Then ChkSegmentos.Checked = True
        dtVtsSegmentos.Rows.Clear()
        ValoresSelecciones(dtVtsSegmentos, lbSegmentos, 0)
    End Sub

    ''' <summary>
    ''' The first test is true for any left click and whenever only Ctrl is held. A left click
    ''' therefore always sets MultiExtended, and the second branch is reached only when neither
    ''' holds.
    ''' </summary>
    Private Sub lbSegmentos_MouseDown(sender As Object, e As MouseEventArgs) Handles lbSegmentos.MouseDown
        If (Control.ModifierKeys = Keys.Control _
            Or (Control.ModifierKeys = Keys.Control _
            Or e.Button = MouseButtons.Left)) Then
            lbSegmentos.SelectionMode = SelectionMode.MultiExtended
        ElseIf e.Button = MouseButtons.Left Then
            lbSegmentos.SelectionMode = SelectionMode.MultiSimple
        End If
    End Sub

    Private Sub lbCanales_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbCanales.SelectedIndexChanged
        If lbCanales.SelectedItems.Count = 0 Then ChkCanales.Checked = False
        If lbCanales.Items.Count = lbCanales.SelectedItems.Count Then ChkCanales.Checked = True
        dtVtsCanales.Rows.Clear()
        ValoresSelecciones(dtVtsCanales, lbCanales, 0)
    End Sub

    Private Sub lbCanales_MouseDown(sender As Object, e As MouseEventArgs) Handles lbCanales.MouseDown
        If (Control.ModifierKeys = Keys.Control _
            Or (Control.ModifierKeys = Keys.Control _
            Or e.Button = MouseButtons.Left)) Then
            lbCanales.SelectionMode = SelectionMode.MultiExtended
        ElseIf e.Button = MouseButtons.Left Then
            lbCanales.SelectionMode = SelectionMode.MultiSimple
        End If
    End Sub

    ''' <summary>
    ''' Region changes cascade. The region filter is rebuilt from two-character codes, then the zone
    ''' list is refilled for those regions. The zone filter is rebuilt from whatever the refill
    ''' leaves selected, and the branch list is refilled for both. aminlb is True during this, so
    ''' the check box changes made here do not run their handlers' selection code.
    ''' </summary>
    Private Sub lbRegion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbRegion.SelectedIndexChanged
        aminlb = True
        ChkRegiones.Checked = False
        If lbRegion.SelectedItems.Count = 0 Then ChkRegiones.Checked = False
        If lbRegion.Items.Count = lbRegion.SelectedItems.Count Then ChkRegiones.Checked = True
        dtVtsRegiones.Rows.Clear()
        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 2)
        Conexiones.SPRellenarListaZonasXRegion(lbZona, dtVtsRegiones)
        ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)
        Conexiones.SPRellenarListaSucursalesXZonas(lbSucursal, dtVtsRegiones, dtVtsZonas)
        ' aminlb is cleared before the two unchecks, so ChkZonas_CheckedChanged and
        ' ChkSucursales_CheckedChanged run if those boxes were checked. They clear the zone and
        ' branch selections.
        aminlb = False
        ChkZonas.Checked = False
        ChkSucursales.Checked = False
    End Sub

    Private Sub lbRegion_MouseDown(sender As Object, e As MouseEventArgs) Handles lbRegion.MouseDown
        If (Control.ModifierKeys = Keys.Control _
            Or (Control.ModifierKeys = Keys.Control _
            Or e.Button = MouseButtons.Left)) Then
            lbRegion.SelectionMode = SelectionMode.MultiExtended
        ElseIf e.Button = MouseButtons.Left Then
            lbRegion.SelectionMode = SelectionMode.MultiSimple
        End If
    End Sub

    ''' <summary>
    ''' Same cascade one level down. The zone filter is rebuilt, then the branch list is refilled
    ''' from the current region and zone filters. The branch box is then unchecked with aminlb
    ''' already False.
    ''' </summary>
    Private Sub lbZona_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbZona.SelectedIndexChanged
        aminlb = True
        ChkZonas.Checked = False
        If lbZona.SelectedItems.Count = 0 Then ChkZonas.Checked = False
        If lbZona.Items.Count = lbZona.SelectedItems.Count Then ChkZonas.Checked = True
        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)
        Conexiones.SPRellenarListaSucursalesXZonas(lbSucursal, dtVtsRegiones, dtVtsZonas)
        aminlb = False
        ChkSucursales.Checked = False
    End Sub

    Private Sub lbZona_MouseDown(sender As Object, e As MouseEventArgs) Handles lbZona.MouseDown
        If (Control.ModifierKeys = Keys.Control _
            Or (Control.ModifierKeys = Keys.Control _
            Or e.Button = MouseButtons.Left)) Then
            lbZona.SelectionMode = SelectionMode.MultiExtended
        ElseIf e.Button = MouseButtons.Left Then
            lbZona.SelectionMode = SelectionMode.MultiSimple
        End If
    End Sub

    ''' <summary>
    ''' The last level of the cascade. It only rebuilds the branch filter, with full item text, and
    ''' refills no other list.
    ''' </summary>
    Private Sub lbSucursal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSucursal.SelectedIndexChanged
        aminlb = True
        ChkSucursales.Checked = False
        If lbSucursal.SelectedItems.Count = 0 Then ChkSucursales.Checked = False
        If lbSucursal.Items.Count = lbSucursal.SelectedItems.Count Then ChkSucursales.Checked = True
        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsSucursales, lbSucursal, 0)
        aminlb = False
    End Sub

    Private Sub lbSucursal_MouseDown(sender As Object, e As MouseEventArgs) Handles lbSucursal.MouseDown
        If (Control.ModifierKeys = Keys.Control _
            Or (Control.ModifierKeys = Keys.Control _
            Or e.Button = MouseButtons.Left)) Then
            lbSucursal.SelectionMode = SelectionMode.MultiExtended
        ElseIf e.Button = MouseButtons.Left Then
            lbSucursal.SelectionMode = SelectionMode.MultiSimple
        End If
    End Sub
    ''' <summary>
    ''' Carries the statement range to the worker thread as months and years only. The day of each
    ''' date is dropped, so the statement always covers whole months.
    ''' </summary>
    Private Structure ParametrosEstado
        Dim MesInicio As Integer
        Dim MesFinal As Integer
        Dim AnioInicio As Integer
        Dim AnioFinal As Integer
        Dim IdVendedor As String
    End Structure

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        consultaPrincipal()
    End Sub
    ''' <summary>
    ''' Seller ID chosen through Button9_Click. An empty value means all sellers, which
    ''' consultaPrincipal passes on as "0".
    ''' </summary>
    Dim idselve As String

    ''' <summary>
    ''' Reloads the detail rows, groups them by seller and fills dgvvendedores. It then sets the
    ''' best and worst seller labels and redraws the chart. Any exception, such as a missing column
    ''' or a failed query, is shown in a message box and leaves the grid as far as it got.
    ''' </summary>
    Private Sub consultaPrincipal()
        Try

            dgvvendedores.Rows.Clear()
            Dim v As String = "0"

            If idselve <> "" Then
                v = idselve
            End If

            CargarDataTable()

            ' Projects each detail row, applies the branch, seller and zone filters (an empty
            ' value, or "0" for the seller, lets every row through) and groups by seller ID.
            ' GastoTT is stored as text, and text that does not parse counts as 0. DataTable
            ' column lookup ignores case when the name is unique, so "Litros" finds the "litros"
            ' column.
            Dim query = (From x In dtInfoVts.AsEnumerable() Select New With {.Id_Zona = x.Field(Of String)("Id_Zona"), .Zona = x.Field(Of String)("Zona"), .Sucursal = x.Field(Of String)("Sucursal"), .id_Vendedor = x.Field(Of String)("ID_Vendedor"), .Vendedor = x.Field(Of String)("Vendedor"), .Litros = x.Field(Of Double)("Litros"), .ImpSinIVA = x.Field(Of Double)("Importe_sin_IVA"), .ImpConIVA = x.Field(Of Double)("Importe_con_IVA"), .Costo = CDbl(x.Field(Of Decimal)("Costo")), .GastoTT = If(Double.TryParse(x.Field(Of String)("GastoTT"), 0), Double.Parse(x.Field(Of String)("GastoTT")), 0)}).Where(Function(s) s.Sucursal = s_id_SucursalSel Or s_id_SucursalSel = "").Where(Function(s) s.id_Vendedor = v Or v = "0").Where(Function(s) s.Id_Zona = s_Id_ZonaSel Or s_Id_ZonaSel = "").GroupBy(Function(C) C.id_Vendedor)
            Dim utilidadMejor As Double = 0.0
            Dim utilidadPeor As Double = 0.0
            Dim mejorvendedor As String = ""
            Dim peorvendedor As String = ""
            Dim isFirstRecord As Boolean = True
            Dim ventas As Double = 0
            Dim gastos As Double = 0
            Dim costo As Double = 0
            ' For each seller, sales and cost are summed over all rows, but expenses come from the
            ' first row only. Rows with sales 1000 and 500, costs 600 and 300, and GastoTT "200"
            ' on each give a gross of 600, expenses of 200 and a profit of 400.
            For Each fq In query
                costo = fq.Sum(Function(row) row.Costo)
                ventas = fq.Sum(Function(row) row.ImpSinIVA)
                gastos = fq.First().GastoTT
                ' Adds a row with ID, name, gross (rounded to 3 decimals), expenses and profit.
                ' Math.Round rounds the profit half to even, so 2.5 becomes 2.
                dgvvendedores.Rows.Add(fq.First().id_Vendedor, fq.First().Vendedor, Math.Round(ventas - costo, 3), gastos, Math.Round(ventas - costo - gastos))
                ' utilidadMejor starts at 0, so a best seller is named only when someone's profit is
                ' above zero. If every profit is zero or negative, the label stays empty and shows
                ' $0.00. On ties the earlier seller wins.
                If utilidadMejor < Math.Round(ventas - costo - gastos) Then
                    utilidadMejor = Math.Round(ventas - costo - gastos)
                    mejorvendedor = fq.First().Vendedor.ToString()

                End If
                ' The first seller always seeds the worst value, even when its profit is positive.
                ' After that, only a strictly lower profit replaces it, so ties keep the earlier
                ' seller.
                If utilidadPeor = 0 And isFirstRecord = True Then
                    utilidadPeor = Math.Round(ventas - costo - gastos)
                    peorvendedor = fq.First().Vendedor.ToString()
                    isFirstRecord = False
                ElseIf utilidadPeor > Math.Round(ventas - costo - gastos) Then
                    utilidadPeor = Math.Round(ventas - costo - gastos)
                    peorvendedor = fq.First().Vendedor.ToString()
                End If
            Next
            lblMejorVendedor.Text = mejorvendedor
            lblPeorVendedor.Text = peorvendedor
            ' Format N uses the current culture's separators and two decimals, so 1234.5 shows as
            ' "$1,234.50" in a culture that uses commas.
            lblltsMejorvendedor.Text = String.Format("${0:N}", utilidadMejor)
            lblltsPeorVendedor.Text = String.Format("${0:N}", utilidadPeor)
            GraficaVendedores.Series("Utilidad").Points.Clear()
            If dgvvendedores.Rows.Count > 0 Then
                Dim minValue As Double = Double.MaxValue
                Dim maxValue As Double = Double.MinValue

                For Each row As DataGridViewRow In dgvvendedores.Rows

                    ' A name cell holding a single space ends the chart loop, so rows after it are
                    ' not plotted.
                    If row.Cells("ColVendedor").Value.ToString = " " Then
                        Exit For
                    End If
                    Dim yValue = Convert.ToDouble(row.Cells("col_operacion").Value)
                    Dim xValue As String = row.Cells("ColVendedor").Value.ToString

                    minValue = Math.Min(minValue, yValue)
                    maxValue = Math.Max(maxValue, yValue)

                    GraficaVendedores.Series("Utilidad").Points.AddXY(xValue, yValue)

                Next
                ' When every profit is equal, for example a single seller with 500, the axis runs
                ' from 0 to 500 so the bar is visible. Otherwise the axis spans the lowest to the
                ' highest profit.
                If minValue = maxValue Then

                    GraficaVendedores.ChartAreas(0).AxisY.Minimum = 0
                    GraficaVendedores.ChartAreas(0).AxisY.Maximum = maxValue

                Else

                    GraficaVendedores.ChartAreas(0).AxisY.Minimum = minValue
                    GraficaVendedores.ChartAreas(0).AxisY.Maximum = maxValue


                End If
            Else
                MsgBox("No se encontraron Registros", MsgBoxStyle.Information, "Informacion")

                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("error: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sets the tooltip pattern to the seller name and the profit with two decimals. It is set
    ''' again on every mouse move, and any exception, such as a missing series, is ignored.
    ''' </summary>
    Private Sub GraficaVendedores_MouseMove(sender As Object, e As MouseEventArgs) Handles GraficaVendedores.MouseMove
        Try
            GraficaVendedores.Series("Utilidad").ToolTip = "#VALX  #VALY{N2} "
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sums column col over every grid row. The function name is used as the accumulator, and each
    ''' cell value is added by late binding.
    ''' </summary>
    Private Function sumac(dgv As DataGridView, col As Integer) As Double
        sumac = 0
        For index = 0 To dgv.Rows.Count - 1
            sumac += dgv.Rows(index).Cells(col).Value
        Next
    End Function
    Private Sub ChkSegmentos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSegmentos.CheckedChanged
        If ChkSegmentos.Checked = True Then
            seleccionarTodo(lbSegmentos)
        Else
            lbSegmentos.ClearSelected()
        End If
    End Sub

    Private Sub ChkCanales_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCanales.CheckedChanged
        If ChkCanales.Checked = True Then
            seleccionarTodo(lbCanales)
        Else
            lbCanales.ClearSelected()
        End If
    End Sub

    ''' <summary>
    ''' Checking selects every region and unchecking clears them, and either way the zone and branch
    ''' boxes are unchecked. It returns early while a list handler has aminlb set.
    ''' </summary>
    Private Sub ChkRegiones_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRegiones.CheckedChanged
        If aminlb Then Exit Sub
        If ChkRegiones.Checked = True Then
            seleccionarTodo(lbRegion)
        Else
            lbRegion.ClearSelected()
        End If
        ChkZonas.Checked = False
        ChkSucursales.Checked = False
    End Sub

    ''' <summary>
    ''' The zone selection changes only when varchk is True. The branch box is unchecked either way.
    ''' </summary>
    Private Sub ChkZonas_CheckedChanged(sender As Object, e As EventArgs) Handles ChkZonas.CheckedChanged
        If aminlb Then Exit Sub
        If varchk = True Then
            If ChkZonas.Checked = True Then
                seleccionarTodo(lbZona)
            Else
                lbZona.ClearSelected()
            End If
        End If
        ChkSucursales.Checked = False
    End Sub

    ''' <summary>
    ''' Selects or clears every branch. ctlv is 0 during the change and 1 afterwards.
    ''' </summary>
    Private Sub ChkSucursales_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSucursales.CheckedChanged
        If aminlb Then Exit Sub
        ctlv = 0
        If ChkSucursales.Checked = True Then
            seleccionarTodo(lbSucursal)
        Else
            lbSucursal.ClearSelected()
        End If
        ctlv = 1
    End Sub

    ''' <summary>
    ''' Runs the detail sales query with the segment, channel, zone and branch filter tables, the
    ''' text "MXN" and both dates from Pub_FechayHora_Str. It then copies every reader row into a
    ''' new dtInfoVts. Source columns Importe_Costo and Importe_CostoC are stored as Costo and
    ''' CostoC.
    ''' </summary>
    Public Sub CargarDataTable()

        Dim dcantidad As Decimal = 0
        Dim dLts As Decimal = 0

        Dim dr As SqlDataReader

        dr = _consReportes.REP_SP_RPT_VENTAS_DIARIAS_DET_EDO(dtVtsSegmentos, dtVtsCanales, dtVtsZonas, dtVtsSucursales, "", "MXN",
Pub_FechayHora_Str(dtFechaInicio.Value, 1),
Pub_FechayHora_Str(dtFechaFin.Value, 2))
        ' The reader is obtained before Try, so Finally closes it whenever reading fails partway.
        ' An error from the query call itself is not caught here and goes to consultaPrincipal.
        Try

            dtInfoVts = New DataTable("dtInfoVts")


            CrearDtInfoVts()
            dtInfoVts.Rows.Clear()
            If dr.HasRows Then
                While dr.Read
                    RowTemDetalle = dtInfoVts.NewRow
                    RowTemDetalle("Movimiento_Fact") = Trim(dr("Movimiento_Fact"))
                    RowTemDetalle("Movimiento_ReFact") = Trim(dr("Movimiento_ReFact"))
                    RowTemDetalle("TipoDocto") = Trim(dr("TipoDocto"))
                    RowTemDetalle("Sucursal") = Trim(dr("Sucursal"))
                    RowTemDetalle("Id_Zona") = Trim(dr("Id_Zona"))
                    RowTemDetalle("Zona") = Trim(dr("Zona"))
                    RowTemDetalle("Fecha_Fact") = Format(dr("Fecha_Fact"), "dd/MM/yyyy")
                    RowTemDetalle("Fecha_ReFact") = Format(dr("Fecha_ReFact"), "dd/MM/yyyy")
                    RowTemDetalle("ID_Vendedor") = Trim(dr("ID_Vendedor"))
                    RowTemDetalle("Vendedor") = Trim(dr("Vendedor"))
                    RowTemDetalle("Folio") = Trim(dr("Folio"))
                    RowTemDetalle("ID_Cliente") = Trim(dr("ID_Cliente"))
                    RowTemDetalle("Cliente") = Trim(dr("Cliente"))
                    RowTemDetalle("Articulo") = Trim(dr("Articulo"))
                    RowTemDetalle("ArticuloR") = Trim(dr("ArticuloR"))
                    RowTemDetalle("Descripcion") = Trim(dr("Descripcion"))
                    RowTemDetalle("Litros") = FormatNumber(dr("Litros"), 2)
                    RowTemDetalle("Importe_sin_IVA") = FormatNumber(dr("Importe_sin_IVA"), 2)
                    RowTemDetalle("Importe_con_IVA") = FormatNumber(dr("Importe_con_IVA"), 2)
                    RowTemDetalle("Costo") = dr("Importe_Costo")
                    RowTemDetalle("Margen") = dr("Margen")
                    RowTemDetalle("CostoC") = dr("Importe_CostoC")
                    RowTemDetalle("MargenC") = dr("MargenC")
                    RowTemDetalle("GastoTT") = dr("GastoTT")
                    dtInfoVts.Rows.Add(RowTemDetalle)

                    dcantidad += dr("Cantidad")
                    dLts += dr("Litros")
                End While
            End If
        Finally
            dr.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Schema for dtInfoVts. The types must match the Field(Of T) reads in consultaPrincipal:
    ''' String for IDs and names, Double for the amounts, Decimal for Costo and String for GastoTT.
    ''' Changing a type here makes those reads throw.
    ''' </summary>
    Public Sub CrearDtInfoVts()
        dtInfoVts.Columns.Add("Movimiento_Fact", GetType(String))
        dtInfoVts.Columns.Add("Movimiento_ReFact", GetType(String))
        dtInfoVts.Columns.Add("TipoDocto", GetType(String))
        dtInfoVts.Columns.Add("Sucursal", GetType(String))
        dtInfoVts.Columns.Add("Id_Zona", GetType(String))
        dtInfoVts.Columns.Add("Zona", GetType(String))
        dtInfoVts.Columns.Add("Fecha_Fact", GetType(Date))
        dtInfoVts.Columns.Add("Fecha_ReFact", GetType(Date))
        dtInfoVts.Columns.Add("ID_Vendedor", GetType(String))
        dtInfoVts.Columns.Add("Vendedor", GetType(String))
        dtInfoVts.Columns.Add("Folio", GetType(Integer))
        dtInfoVts.Columns.Add("ID_Cliente", GetType(String))
        dtInfoVts.Columns.Add("Cliente", GetType(String))
        dtInfoVts.Columns.Add("Articulo", GetType(String))
        dtInfoVts.Columns.Add("ArticuloR", GetType(String))
        dtInfoVts.Columns.Add("Descripcion", GetType(String))
        dtInfoVts.Columns.Add("litros", GetType(Double))
        dtInfoVts.Columns.Add("Importe_sin_IVA", GetType(Double))
        dtInfoVts.Columns.Add("Importe_con_IVA", GetType(Double))
        dtInfoVts.Columns.Add("Costo", GetType(Decimal))
        dtInfoVts.Columns.Add("Margen", GetType(Decimal))
        dtInfoVts.Columns.Add("CostoC", GetType(String))
        dtInfoVts.Columns.Add("MargenC", GetType(String))
        dtInfoVts.Columns.Add("GastoTT", GetType(String))
    End Sub

    ''' <summary>
    ''' Header clicks have an index of -1 and are ignored. Cell 0 holds the seller ID and cell 1 the
    ''' name. The statement tab is selected before the load starts.
    ''' </summary>
    Private Sub dgvvendedores_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvvendedores.CellContentDoubleClick
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            Dim nombre = dgvvendedores.Rows(e.RowIndex).Cells(1).Value
            Dim Id_vendedor = dgvvendedores.Rows(e.RowIndex).Cells(0).Value
            ssTab.SelectedIndex = 1
            lbl_vendedor3.Text = nombre.ToString
            CargaInfo(Id_vendedor)
        End If
    End Sub

    ''' <summary>
    ''' Highlights the indicator panel of the selected tab, for tabs 0 and 1 only. Tabs 2 and 3
    ''' leave the colors as they were.
    ''' </summary>
    Private Sub ssTab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ssTab.SelectedIndexChanged
        If ssTab.SelectedIndex = 0 Then

            pnl_Tab2.BackColor = Color.MidnightBlue
            Panel6.BackColor = Color.White
        End If
        If ssTab.SelectedIndex = 1 Then

            pnl_Tab2.BackColor = Color.White
            Panel6.BackColor = Color.MidnightBlue
        End If
    End Sub

    Private Sub btnTab1_Click(sender As Object, e As EventArgs) Handles btnTab1.Click
        ssTab.SelectedIndex = 0
    End Sub

    Private Sub btnTab2_Click(sender As Object, e As EventArgs)
        ssTab.SelectedIndex = 1
    End Sub

    Private Sub btnTab3_Click(sender As Object, e As EventArgs)
        ssTab.SelectedIndex = 2
    End Sub

    Private Sub btnTab4_Click(sender As Object, e As EventArgs) Handles btnTab4.Click
        ssTab.SelectedIndex = 3
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs)

        ssTab.SelectedIndex = 0
    End Sub

    Private Sub Button7_Click_1(sender As Object, e As EventArgs)

        ssTab.SelectedIndex = 2
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)

        ssTab.SelectedIndex = 1
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs)

        ssTab.SelectedIndex = 3
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ssTab.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Clears the grid, opens the wait modal, and starts a new worker for each call with the seller
    ''' ID as its argument. The new worker is wired to the same DoWork and RunWorkerCompleted
    ''' handlers that BackgroundWorker1 uses through Handles. The modal is closed in
    ''' RunWorkerCompleted.
    ''' </summary>
    Private Sub CargaInfo(idVendedor As String)
        Limpiar()
        miBackWorker.IniciarModal(2)
        Dim bw = New BackgroundWorker
        bw.WorkerReportsProgress = True
        AddHandler bw.DoWork, AddressOf BackgroundWorker1_DoWork
        AddHandler bw.RunWorkerCompleted, AddressOf BackgroundWorker1_RunWorkerCompleted
        bw.RunWorkerAsync(idVendedor)
    End Sub

    ''' <summary>
    ''' The data source is removed first because DataGridView does not allow Rows.Clear on a bound
    ''' grid.
    ''' </summary>
    Private Sub Limpiar()
        DGV_clientes.DataSource = Nothing
        DGV_clientes.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It packs the picker dates and seller ID into ParametrosEstado and
    ''' builds the statement. An exception from TablaEstadoResultados reaches RunWorkerCompleted as
    ''' e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim idVendedor = DirectCast(e.Argument, String)

        Dim FechaInicio = dtFechaInicio.Value
        Dim FechaFinal = dtFechaFin.Value

        Dim paramValues As ParametrosEstado = New ParametrosEstado()
        paramValues.MesInicio = FechaInicio.Month
        paramValues.MesFinal = FechaFinal.Month
        paramValues.AnioInicio = FechaInicio.Year
        paramValues.AnioFinal = FechaFinal.Year
        paramValues.IdVendedor = idVendedor


        TablaEstadoResultados(paramValues)
        worker.ReportProgress(100)

    End Sub
    ''' <summary>
    ''' Latest statement inputs. When only one of them has rows, that table is bound to the grid on
    ''' its own.
    ''' </summary>
    Private dtResultadosMes As DataTable
    Private dtGastosOperacion As DataTable
    ''' <summary>
    ''' Always closes the modal first, so an error message never appears behind it.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        miBackWorker.CancelarModal()
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Critical, Me.Text)
    End Sub

    ''' <summary>
    ''' Takes Object and unboxes it to ParametrosEstado. The merged layout is built only when both
    ''' result tables have rows.
    ''' </summary>
    Private Sub TablaEstadoResultados(parameters As Object)
        Dim paramValues As ParametrosEstado = CType(parameters, ParametrosEstado)

        Dim iMesInicio As Integer = paramValues.MesInicio
        Dim iMesFinal As Integer = paramValues.MesFinal
        Dim AnioInicio As Integer = paramValues.AnioInicio
        Dim AnioFinal As Integer = paramValues.AnioFinal
        Dim idVendedor As String = paramValues.IdVendedor


        dtResultadosMes = _consReportes.CLI_SP_GeneraReporteResultadosMes(iMesInicio, iMesFinal, AnioInicio, AnioFinal, idVendedor)

        dtGastosOperacion = _consReportes.CLI_SP_GeneraReporteEstadoRVendedor(iMesInicio, iMesFinal, AnioInicio, AnioFinal, idVendedor)

        'Combinamos las dos tablas de Estado en una sola
        Dim dtEstado As New DataTable()

        If (dtResultadosMes IsNot Nothing AndAlso dtResultadosMes.Rows.Count > 0) And (dtGastosOperacion IsNot Nothing AndAlso dtGastosOperacion.Rows.Count > 0) Then
            For Each col As DataColumn In dtResultadosMes.Columns
                ' Columns are copied from dtResultadosMes so both merges line up by column name. Merge
                ' without a primary key appends rows and does not match them.
                dtEstado.Columns.Add(col.ColumnName, col.DataType)
            Next

            If dtResultadosMes IsNot Nothing AndAlso dtResultadosMes.Rows.Count > 0 Then
                dtEstado.Merge(dtResultadosMes)
            End If

            ' The layout becomes: dtResultadosMes rows, a blank row, a "GASTOS DE OPERACION" heading, the
            ' dtGastosOperacion rows, a blank row, then operating profit. The paint handlers rely on these
            ' positions.
            dtEstado.Rows.Add(dtEstado.NewRow)
            ' The single value fills column 0, the text column, and leaves the amount columns
            ' empty. The ratio pass later skips this row for that reason.
            dtEstado.Rows.Add("GASTOS DE OPERACION")

            If dtGastosOperacion IsNot Nothing AndAlso dtGastosOperacion.Rows.Count > 0 Then
                dtEstado.Merge(dtGastosOperacion)
            End If


            ' Gross profit minus total expenses, per column. For example, 5000 and 3200 give 1800.
            ' The ratio columns are filled by this subtraction too, and the ratio pass below then
            ' overwrites them.
            Dim utilidadOpRow As DataRow = dtEstado.NewRow()
            utilidadOpRow("CONCEPTO") = "UTILIDAD DE OPERACION"
            For i As Integer = 1 To dtEstado.Columns.Count - 1
                ' Row 3 of the combined table must be the gross-profit line from dtResultadosMes. The last
                ' row at this point must be the expense total from dtGastosOperacion. Convert.ToInt32 rounds
                ' half to even, so 1234.5 becomes 1234 and 1235.5 becomes 1236.
                Dim utilidadBruta = Convert.ToInt32(dtEstado.Rows(3)(i))
                Dim gastosTotales = Convert.ToInt32(dtEstado.Rows(dtEstado.Rows.Count - 1)(i))
                utilidadOpRow(i) = utilidadBruta - gastosTotales
            Next
            dtEstado.Rows.Add(dtEstado.NewRow)
            dtEstado.Rows.Add(utilidadOpRow)
            ' Rows whose first three cells are not all filled are skipped, such as the blank rows
            ' and the heading. Divisors come from columns 1, 4, 7…, which neither column set
            ' rewrites. Row order therefore does not change the result. Row 1 in the percent
            ' columns always comes out as 1.
            If dtResultadosMes.Rows.Count >= 4 AndAlso dtGastosOperacion.Rows.Count >= 2 Then
                Dim newcolumns = {3, 6, 9, 12, 15, 18, 21, 24, 27, 30, 33, 36}
                Dim newcolumns2 = {2, 5, 8, 11, 14, 17, 20, 23, 26, 29, 32, 35}

                For Each row As DataRow In dtEstado.Rows
                    If row(0).ToString() = String.Empty OrElse row(1).ToString() = String.Empty OrElse row(2).ToString() = String.Empty Then
                        Continue For
                    End If
                    For Each cell As DataColumn In dtEstado.Columns


                        ' Columns 2, 5, 8… hold the value in the column to their left divided by
                        ' that column's value in row 1. For example, 250 over 1000 gives 0.25,
                        ' which is shown as "25 %". Row 0 keeps its own value. A zero divisor
                        ' throws DivideByZeroException on the worker, and RunWorkerCompleted shows it.
                        If newcolumns2.Any(Function(num) num = dtEstado.Columns.IndexOf(cell)) Then
                            Dim divisor As Decimal = dtEstado.Rows(1)(dtEstado.Columns.IndexOf(cell) - 1)
                            Dim dividendo As Decimal = dtEstado.Rows(row.Table.Rows.IndexOf(row))(dtEstado.Columns.IndexOf(cell) - 1)

                            If row.Table.Rows.IndexOf(row) <> 0 Then
                                row(cell) = dividendo / divisor
                            End If

                        ElseIf newcolumns.Any(Function(num) num = dtEstado.Columns.IndexOf(cell)) Then
                            Dim divisor As Decimal = dtEstado.Rows(0)(dtEstado.Columns.IndexOf(cell) - 2)
                            Dim dividendo As Decimal = dtEstado.Rows(row.Table.Rows.IndexOf(row))(dtEstado.Columns.IndexOf(cell) - 2)

                            If row.Table.Rows.IndexOf(row) <> 0 Then
                                row(cell) = dividendo / divisor
                            End If

                        End If
                    Next
                Next
            End If
            ' This method runs on the worker thread, so binding goes through Invoke to run on the
            ' grid's UI thread.
            DGV_clientes.Invoke(Sub() DGV_clientes.DataSource = dtEstado)

        Else

            If dtResultadosMes.Rows.Count > 0 Then
                DGV_clientes.Invoke(Sub() DGV_clientes.DataSource = dtResultadosMes)
            End If

            If dtGastosOperacion.Rows.Count > 0 Then
                DGV_clientes.Invoke(Sub() DGV_clientes.DataSource = dtGastosOperacion)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Starts the Excel export of the given grid on BackgroundWorker2. RunWorkerAsync throws
    ''' InvalidOperationException if that worker is still busy.
    ''' </summary>
    Private Sub exportarxcl(dgvtem As DataGridView)
        BackgroundWorker2.RunWorkerAsync(dgvtem)
    End Sub

    ''' <summary>
    ''' Releases the COM reference, ignores any failure doing so, and then forces a garbage
    ''' collection.
    ''' </summary>
    Private Sub ReleaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        exportarxcl(DGV_clientes)
    End Sub
    ''' <summary>
    ''' Wait modal shared by the statement load and the Excel export.
    ''' </summary>
    Private miBackWorker As New miBackWorker
    ''' <summary>
    ''' The export is done by FrmClaseFillRate.ExportarGridAExcelconColores. The modal closes only
    ''' through ProgressChanged, so it stays open until the export returns. ReportProgress needs
    ''' WorkerReportsProgress set on BackgroundWorker2.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        miBackWorker.IniciarModal(2)
        Call New FrmClaseFillRate().ExportarGridAExcelconColores(e.Argument)
        BackgroundWorker2.ReportProgress(100)
    End Sub

    Private Sub BackgroundWorker2_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker2.ProgressChanged
        miBackWorker.CancelarModal()

    End Sub

    ''' <summary>
    ''' Reads the selection the modal selector leaves in sId_VendedorSel and sNombre_VendedorSel. An
    ''' empty ID clears both the text box and the seller filter.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim frm As New frmSelVendedor
        frm.ShowDialog()
        If sId_VendedorSel <> "" Then
            TextBox3.Text = sNombre_VendedorSel
            idselve = sId_VendedorSel
        Else
            TextBox3.Text = ""
            idselve = ""
        End If
    End Sub
    ''' <summary>
    ''' Columns 2, 3 and 4 (gross, expenses, profit) are shown as currency when numeric. For
    ''' example, 1500.5 becomes "$1,500.50". Other values keep their text.
    ''' </summary>
    Private Sub dgvvendedores_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvvendedores.CellFormatting


        Dim currencyColumns As New List(Of Integer) From {2, 3, 4}


        If currencyColumns.Contains(e.ColumnIndex) Then


            If e.RowIndex >= 0 Then

                If IsNumeric(e.Value) Then


                    e.Value = String.Format("${0:N}", Convert.ToDecimal(e.Value))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after every bind. It turns off sorting and column reordering so rows and columns stay
    ''' where the format and paint handlers expect them.
    ''' </summary>
    Private Sub DGV_clientes_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DGV_clientes.DataBindingComplete
        DGV_clientes.AllowUserToOrderColumns = False
        For Each col As DataGridViewColumn In DGV_clientes.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub
End Class
