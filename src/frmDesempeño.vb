''' <summary>
''' Windows form that reports a month's sales plan against actual sales and lets the user drill down
''' from sellers to clients, invoices and articles. Region, zone and branch list selections are
''' copied into three one-column filter tables; these feed the seller query, which fills a grouped
''' seller grid and a one-row totals grid. Double-clicks go down a level and the back button goes
''' up; SNTab records the current level, and formateargrid and the export branch on it, so SNTab
''' must be set before a grid is loaded. Totals sit in shared fields that each level overwrites and
''' that the HTML export reads. The export fills a downloaded HTML template by token replacement,
''' writes and opens the file, then passes it and the filters to a contact-selection form.
''' </summary>
Public Class frmDesempeño
    ''' <summary>
    ''' Seller-level rows, rebuilt on every search and summed by calculartotales. The grid is bound
    ''' to a copy, so changes made to grid cells never reach this table.
    ''' </summary>
    Dim dtDesempeño As DataTable = Nothing
    Dim dtDesempeñoClientes As DataTable = Nothing
    Dim dtDesempeñoFacturas As DataTable = Nothing
    Dim dtDesempeñoArticulos As DataTable = Nothing
    ''' <summary>
    ''' Scratch row shared by all loaders and by ValoresSelecciones. Each of them reassigns it with
    ''' NewRow before filling it, so no value carries over from one call to the next.
    ''' </summary>
    Dim RowTemDetalle As DataRow
    ''' <summary>
    ''' Filled by titulo_Lbl from the selected region items. sRegion also fills the export's region
    ''' token.
    ''' </summary>
    Dim sRegion As String = ""
    Dim sId_Region As String = ""
    ''' <summary>
    ''' Drill-down keys taken from double-clicked rows. They are passed as parameters to the client,
    ''' invoice and article queries, and each lower level also reuses the keys chosen above it.
    ''' </summary>
    Dim idVen_Sel As String = ""
    Dim NomVen_Sel As String = ""
    Dim idSuc_Sel As String = ""
    Dim idCli_Sel As String = ""
    ''' <summary>
    ''' Objective of the double-clicked seller, shown in the client tab's header label.
    ''' </summary>
    Dim objetivovensel As Double = 0
    Dim Cli_Sel As String = ""
    Dim Movimiento_Sel As String = ""
    ''' <summary>
    ''' Stays 0 until the end of Load. The year and month handlers that fire while Load fills the
    ''' combos therefore exit early.
    ''' </summary>
    Dim iOpCbo As Integer = 0
    ''' <summary>
    ''' Shared totals written by calculartotales and the Totales methods and read by the export and
    ''' cambiartab. RealRegion is overwritten by every drill-down load, so its value depends on the
    ''' last grid loaded.
    ''' </summary>
    Dim objetivoRegion As Double = 0
    Dim RealRegion As Double = 0
    Dim diferenciaRegion As Double = 0
    Dim DifPercentRegion As Double = 0
    ''' <summary>
    ''' Point size of every font this form creates.
    ''' </summary>
    Dim tamFont As Integer = 9
    Private correos As New System.Net.Mail.MailMessage
    Private envios As New System.Net.Mail.SmtpClient
    Dim dtVtsRegiones As DataTable = Nothing
    Dim dtVtsZonas As DataTable = Nothing
    Dim dtVtsSucursales As DataTable = Nothing
    ''' <summary>
    ''' Current level: "Vendedores", "Clientes", "Facturas" or "Articulo". The client and invoice
    ''' levels share one tab, and cambiartab treats "Clientes" and "Facturas" alike.
    ''' </summary>
    Dim SNTab As String = "Vendedores"
    Dim DDH As Integer = 0
    ''' <summary>
    ''' True while a list handler sets an "all" check box to match the list. The check-box handlers
    ''' then skip their select-all or clear, which would otherwise change the list again.
    ''' </summary>
    Dim aminlb As Boolean = False
    Dim miBackWorker As New miBackWorker
    Private _classLog As New regLogs
    ''' <summary>
    ''' Holds a row index as a String, and bordestotal compares it numerically. Its start value "0"
    ''' makes row 0 match before any TOTAL cell is seen.
    ''' </summary>
    Dim rowtotal As String = 0
    Dim sucactual As String = ""
    Dim indexspan As Integer = 0
    Dim rowspan As Integer = 0
    ''' <summary>
    ''' Archivo and DocPDF are reset at the start of each export and then extended with the file
    ''' name, so they hold full file paths only after an export has run.
    ''' </summary>
    Dim Archivo As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    Dim DocPDF As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + "\Downloads\"
    ''' <summary>
    ''' Name of the double-clicked seller. It goes into the client label and the export's seller
    ''' token, and is passed to the contact form.
    ''' </summary>
    Dim Ven As String = ""

    ''' <summary>
    ''' RellenaGrids and the seller double-click handler address these columns by name.
    ''' formateargridGeneral addresses them by position: column 1 (IDVendedor) is hidden and columns
    ''' 3 onward are numeric. The blank-named first column holds the branch.
    ''' </summary>
    Public Sub CrearDtDesempeño(ByVal Dt As DataTable)
        Dt.Columns.Add(" ", GetType(String))
        Dt.Columns.Add("IDVendedor", GetType(String))
        Dt.Columns.Add("Nombre de Vendedor", GetType(String))
        Dt.Columns.Add("Objetivo", GetType(Double))
        Dt.Columns.Add("Real_Mes", GetType(Double))
        Dt.Columns.Add("Diferencia", GetType(Double))
        Dt.Columns.Add("%", GetType(Decimal))
    End Sub

    ''' <summary>
    ''' Clientes formatting hides column 0 (IdCliente), and column 2 (Litros) is the only numeric
    ''' one.
    ''' </summary>
    Public Sub CrearDtCliente(ByVal Dt As DataTable)
        Dt.Columns.Add("IdCliente", GetType(String))
        Dt.Columns.Add("Nombre", GetType(String))
        Dt.Columns.Add("Litros", GetType(Double))
    End Sub

    ''' <summary>
    ''' Litros must stay the last column because Facturas formatting addresses the last column. The
    ''' double-click handlers read Origen as Movimiento_Sel.
    ''' </summary>
    Public Sub CrearDtFactura(ByVal Dt As DataTable)
        Dt.Columns.Add("Fecha", GetType(String))
        Dt.Columns.Add("Origen", GetType(String))
        Dt.Columns.Add("Relacion", GetType(String))
        Dt.Columns.Add("Litros", GetType(Double))
    End Sub

    ''' <summary>
    ''' The order must stay fixed: the Articulo case of formateargrid formats columns 3 to 8 by
    ''' index, and Count - 4 lands on Margen.
    ''' </summary>
    Public Sub CrearDtArticulo(ByVal Dt As DataTable)
        Dt.Columns.Add("Articulo", GetType(String))
        Dt.Columns.Add("Nombre", GetType(String))
        Dt.Columns.Add("UnidadVta", GetType(String))
        Dt.Columns.Add("Costo", GetType(Double))
        Dt.Columns.Add("PrecioVenta", GetType(Double))
        Dt.Columns.Add("Margen", GetType(Double))
        Dt.Columns.Add("Cantidad", GetType(Double))
        Dt.Columns.Add("Litros", GetType(Double))
        Dt.Columns.Add("Importe", GetType(Double))
    End Sub

    ''' <summary>
    ''' Fills the business-day boxes and the share of them already elapsed. For example, 20 business
    ''' days and a current day of 10 give 100 * 10 / 20 = 50, shown as 50.00.
    ''' </summary>
    Sub diasHabiles()

        txtDiasHabiles.Text = VOficina.DiasHab(CInt(CmbAños.Text), Conexiones.NumMes(CmbMes.Text))
        txtNumDiaAct.Text = NetVariables.glb_iDiaHabil_Mes

        ' The box briefly holds the raw quotient; the next line reformats it to two decimals.
        txtPorcDias.Text = ((100 * CInt(txtNumDiaAct.Text)) / CInt(txtDiasHabiles.Text))
        txtPorcDias.Text = FormatNumber(CDbl(txtPorcDias.Text), 2)
    End Sub

    ''' <summary>
    ''' Gives a table a single "valor" column. The filter tables handed to the queries and to the
    ''' contact form all use this shape, and ValoresSelecciones fills them.
    ''' </summary>
    Public Sub CrearDtTempString(dt As DataTable)
        dt.Columns.Add("valor", GetType(String))
    End Sub

    ''' <summary>
    ''' The filter tables are created before any list handler can write to them. The combos are
    ''' selected while iOpCbo is still 0, so their handlers skip diasHabiles; diasHabiles is
    ''' therefore run once explicitly at the end.
    ''' </summary>
    Private Sub frmDesempeño_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtVtsRegiones = New DataTable("dtVtsRegiones")
        dtVtsZonas = New DataTable("dtVtsZonas")
        dtVtsSucursales = New DataTable("dtVtsSucursales")
        CrearDtTempString(dtVtsRegiones)
        CrearDtTempString(dtVtsZonas)
        CrearDtTempString(dtVtsSucursales)
        ' Offers the current year and the three before it. Selecting the last item below picks the
        ' current year.
        For ano = Now.Year - 3 To Now.Year
            CmbAños.Items.Add(ano)
        Next
        CmbAños.SelectedIndex = CmbAños.Items.Count - 1
        ' Expects the month combo to list the months in calendar order from index 0.
        CmbMes.SelectedIndex = Date.Now.Month - 1
        ' Default company id before the company combo loads. cmbEmpresas_SelectedIndexChanged
        ' replaces it with the combo text whenever the combo has items.
        NetVariables.Glb_Id_Empresa = "EAGLE"
        Conexiones.CargaEmpresas(cmbEmpresas, False)
        RellenarListaRegiones(lbRegion)
        RellenarListaZonas(lbZona)
        Preformatear(dgvDesempeño, dgvlabels)
        titulo_Lbl()
        iOpCbo = 1
        diasHabiles()
        DDH = NetVariables.glb_iDiaHabil_Mes
    End Sub
    ''' <summary>
    ''' The totals grid shows no header row and no row headers; the main grid starts 30 pixels high.
    ''' </summary>
    Private Sub Preformatear(grid As DataGridView, gridlabels As DataGridView)
        gridlabels.ColumnHeadersVisible = False
        gridlabels.RowHeadersVisible = False
        grid.RowHeadersVisible = False
        grid.Height = 30
    End Sub
    ''' <summary>
    ''' Runs the search: it refreshes the filter tables from the lists, checks that the picker is in
    ''' the chosen month, reads the seller rows, then binds, totals, formats and colours the grids.
    ''' Every early exit closes the modal and resets the cursor.
    ''' </summary>
    Private Sub RellenaGrids()
        miBackWorker.IniciarModal(2)
        dtDesempeño = New DataTable("dtDesempeño")
        CrearDtDesempeño(dtDesempeño)
        dtDesempeño.Rows.Clear()
        dtVtsRegiones.Clear()
        ' Region and zone filters keep only the first two characters of each selected item. Branch
        ' filters keep the whole item text.
        ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 2)
        dtVtsZonas.Rows.Clear()
        ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)
        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsSucursales, lbSucursal, 0)
        Me.Cursor = Cursors.WaitCursor
        Dim rdr As SqlClient.SqlDataReader
        ' The query takes its year and month from the combos but its day from the picker, so the
        ' search stops when the picker sits in another month. For example, combo month 3 with the
        ' picker in month 4 shows the message.
        If dtFechaFin.Value.Month <> Conexiones.NumMes(CmbMes.Text) Then
            miBackWorker.CancelarModal()
            Me.Cursor = Cursors.Default
            MessageBox.Show("Asegurese de que tiene el mismo mes en ambos controles")
            Exit Sub
        End If
        rdr = Conexiones.RPT_SP_VtasObjetivosxMes(dtVtsRegiones, dtVtsZonas, dtVtsSucursales, CmbAños.SelectedItem, (NumeroMes(CmbMes.Text)), dtFechaFin.Value.Day)
        If rdr.HasRows Then
            Do While rdr.Read
                RowTemDetalle = dtDesempeño.NewRow()
                ' Trim returns text even for numeric fields. The row converts it to the Double or
                ' Decimal type of the target column, so a non-numeric value throws here.
                RowTemDetalle(" ") = Trim(rdr("Sucursal"))
                RowTemDetalle("IDVendedor") = Trim(rdr("id_Vendedor"))
                RowTemDetalle("Nombre de Vendedor") = Trim(rdr("Vendedor"))
                RowTemDetalle("Objetivo") = Trim(rdr("Objetivo"))
                RowTemDetalle("Real_Mes") = Trim(rdr("Real"))
                ' The lower-case name still finds the Diferencia column, because DataTable column
                ' lookup falls back to a case-insensitive match.
                RowTemDetalle("diferencia") = Trim(rdr("diferencia"))
                RowTemDetalle("%") = Trim(rdr("DifPercent"))
                dtDesempeño.Rows.Add(RowTemDetalle)
            Loop
        End If
        ' When nothing is found, the grids keep their previous contents.
        If dtDesempeño.Rows.Count < 1 Then
            rdr.Close()
            rdr = Nothing
            Me.Cursor = Cursors.Default
            miBackWorker.CancelarModal()
            MessageBox.Show("No se encontraron registros")
            Exit Sub
        End If
        ' Binding a copy keeps dtDesempeño intact while PintarGridTotales blanks cells in the
        ' grid; calculartotales sums dtDesempeño right after.
        dgvDesempeño.DataSource = dtDesempeño.Copy
        rdr.Close()
        rdr = Nothing
        ' Totals come first. Column formatting runs before the colouring, and PintarGridTotales
        ' reads the displayed cell values.
        calculartotales(dtDesempeño, dgvlabels)
        formateargrid()
        PintarGridTotales(dgvDesempeño)
        pintarNegativos(dgvDesempeño, "Diferencia")
        ' Set after formateargridGeneral, which had given the totals grid a regular font.
        dgvlabels.DefaultCellStyle.Font = New Font(FontFamily.GenericSansSerif, tamFont, FontStyle.Bold)
        pintarNegativos(dgvlabels, "DIFERENCIA")
        miBackWorker.CancelarModal()
    End Sub
    ''' <summary>
    ''' Sums objectives and actuals into the shared totals and writes them as one row of seven
    ''' values. With the default halving, objectives summing 2,000 and actuals summing 1,700 give
    ''' 1,000 and 850, a difference of -150 and a percent of 100 / 1,000 * 850 = 85.
    ''' </summary>
    Private Sub calculartotales(dtgrande As DataTable, dgv As DataGridView, Optional dividirentre2 As Boolean = True)
        Dim divisor As Integer
        If dividirentre2 = True Then
            divisor = 2
        Else
            divisor = 1
        End If
        dgv.Rows.Clear()
        ' The only caller runs this after checking that the table has rows. The sum of an empty
        ' table is DBNull, which cannot be divided.
        objetivoRegion = dtgrande.Compute("Sum(Objetivo)", "") / divisor
        RealRegion = dtgrande.Compute("Sum(Real_Mes)", "") / divisor
        diferenciaRegion = RealRegion - objetivoRegion
        ' A zero objective gives a percent of 0 instead of a division by zero.
        If objetivoRegion = 0 Then
            DifPercentRegion = 0
        Else
            DifPercentRegion = (100 / objetivoRegion) * RealRegion
        End If

        dgv.Rows.Add(" ", " ", "PLAN: ", objetivoRegion, RealRegion, diferenciaRegion, DifPercentRegion)
    End Sub
    ''' <summary>
    ''' Sums dtDesempeñoFacturas directly; its only caller passes that same table.
    ''' </summary>
    Private Sub TotalesFacturas(dtgrande As DataTable)
        RealRegion = dtDesempeñoFacturas.Compute("Sum(Litros)", "")
        lblFacturas.Text = " FACTURAS - " + idCli_Sel + " " + Cli_Sel
        ' FormatNumber with -1 uses the regional default number of decimals.
        lbltotalFacturas.Text = "Total Mes: " + FormatNumber(RealRegion, -1)
    End Sub
    Private Sub TotalesArticulo(dtgrande As DataTable)
        ' RealRegion now holds the article litres, and the export reads that value.
        RealRegion = dtgrande.Compute("Sum(Litros)", "")
        lblArticulos.Text = Cli_Sel + "  ARTICULOS - MOVIMIENTO ORIGEN" + Movimiento_Sel + "  Total Mes: " + FormatNumber(RealRegion, -1)
    End Sub
    ''' <summary>
    ''' RealRegion becomes the litres total of the seller's clients. The seller's objective is
    ''' printed unformatted through CStr.
    ''' </summary>
    Private Sub TotalesClientes(dtgrande As DataTable)
        RealRegion = dtgrande.Compute("Sum(Litros)", "")
        lblClientes.Text = "CLIENTES DE - " + idVen_Sel + " , " + Ven
        lblObjetivoClientes.Text = "Objetivo: " + CStr(objetivovensel) + ",  Total Mes: " + FormatNumber(RealRegion, -1)
        lblClientes.TextAlign = ContentAlignment.BottomLeft
    End Sub
    ''' <summary>
    ''' Groups the rows by branch. Each run of equal column-0 values gets one colour from
    ''' ColorCelda, and every row of the run except the last has its column-0 text blanked. Rows
    ''' with no seller id are then greyed and bolded. This method also resets the cursor left by
    ''' RellenaGrids.
    ''' </summary>
    Private Sub PintarGridTotales(Grid As DataGridView)
        Dim countrow As Integer = 0
        For row = 0 To Grid.RowCount - 1
            Grid(1, row).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            If row < Grid.RowCount - 1 Then
                ' For branches A, A, B: row 0 equals row 1, so both get ColorCelda(0) and row 0 is
                ' blanked. Row 1 differs from row 2, so countrow becomes 1. The last row is never
                ' compared, so it is coloured only as part of a run.
                If IsTheSameCellValue(0, row) Then

                    Grid(0, row).Style.BackColor = ColorCelda(countrow)
                    Grid(0, row + 1).Style.BackColor = ColorCelda(countrow)
                    Grid(0, row).Value = ""
                Else
                    countrow += 1
                End If
            End If
        Next
        ' Column 0 is skipped so that the branch colour stays on these rows.
        For row1 = 0 To Grid.Rows.Count - 1
            If Grid.Rows(row1).Cells(1).Value.ToString.Trim.Length = 0 Then
                For col = 1 To Grid.Columns.Count - 1
                    Grid.Rows(row1).Cells(col).Style.BackColor = Color.LightGray
                    Grid.Rows(row1).Cells(col).Style.ForeColor = Color.Black
                    Grid.Rows(row1).Cells(col).Style.Font = New Font(FontFamily.GenericSansSerif, tamFont, FontStyle.Bold)
                Next
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shared by the seller grid and the totals grid, which use the same seven-column layout. It
    ''' hides the seller id, disables sorting so that the branch grouping stays in place, formats
    ''' columns 3 onward as N2 right-aligned, and sets the header colours and column widths.
    ''' </summary>
    Private Sub formateargridGeneral(dgv As DataGridView)
        dgv.Columns(1).Visible = False
        For x = 0 To dgv.Columns.Count - 1
            dgv.Columns(x).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        dgv.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        For x = 3 To dgv.Columns.Count - 1
            dgv.Columns(x).DefaultCellStyle.Format = "N2"
            dgv.Columns(x).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        dgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgv.DefaultCellStyle.Font = New Font(FontFamily.GenericSansSerif, tamFont, FontStyle.Regular)
        dgv.Columns(0).DefaultCellStyle.Font = New Font(FontFamily.GenericSansSerif, tamFont, FontStyle.Bold)
        ' The last column (the percent) is bold.
        dgv.Columns(dgv.Columns.Count - 1).DefaultCellStyle.Font = New Font(FontFamily.GenericSansSerif, tamFont, FontStyle.Bold)
        ' Custom header colours only show when visual styles are off for the headers.
        dgv.EnableHeadersVisualStyles = False
        For x = 1 To dgv.Columns.Count - 1
            dgv.Columns(x).HeaderCell.Style.BackColor = (Color.FromArgb(255, 0, 112, 192))
            dgv.Columns(x).HeaderCell.Style.ForeColor = Color.White
            dgv.Columns(x).HeaderCell.Style.Font = New Font(FontFamily.GenericSansSerif, tamFont, FontStyle.Bold)
        Next
        dgv.Columns(0).Width = 70
        dgv.Columns(2).Width = 250
        For x = 3 To dgv.Columns.Count - 1
            dgv.Columns(x).Width = 80
            dgv.Columns(x).MinimumWidth = 60
        Next
    End Sub
    ''' <summary>
    ''' Applies the column layout for the level named by SNTab, so each loader sets SNTab before
    ''' calling this.
    ''' </summary>
    Private Sub formateargrid()
        Select Case SNTab
            Case "Vendedores"

                With dgvDesempeño
                    .AutoResizeColumns()
                    formateargridGeneral(dgvDesempeño)
                End With
                With dgvlabels
                    .AutoResizeColumns()
                    formateargridGeneral(dgvlabels)
                    ' Right-aligning column 2 puts the "PLAN: " caption next to the numbers.
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With

            Case "Clientes"
                With dgvDesempeñoClientes
                    .AutoResizeColumns()
                    .Columns(0).Visible = False
                    For x = 0 To .Columns.Count - 1
                        .Columns(x).SortMode = DataGridViewColumnSortMode.NotSortable
                    Next

                    ' Column 2 is set left here and then set right again further down.
                    For x = 0 To 2
                        .Columns(x).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    Next
                    .Columns(2).DefaultCellStyle.Format = "N2"
                    For x = 0 To .Columns.Count - 1
                        .Columns(x).HeaderCell.Style.BackColor = (Color.FromArgb(255, 0, 112, 192))
                        .Columns(x).HeaderCell.Style.ForeColor = Color.White
                        .Columns(x).HeaderCell.Style.Font = New Font(FontFamily.GenericSansSerif, tamFont, FontStyle.Bold)
                    Next
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .DefaultCellStyle.Font = New Font(FontFamily.GenericSansSerif, tamFont, FontStyle.Regular)
                    .Columns(0).Width = 90
                    .Columns(1).Width = 250
                    .Columns(2).Width = 80
                    .Columns(2).MinimumWidth = 70

                End With
            Case "Facturas"
                ' Only the last column (Litros) gets a number format.
                With dgvDesempeñoFactura
                    .AutoResizeColumns()
                    .Columns(.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    .Columns(.Columns.Count - 1).DefaultCellStyle.Format = "N2"

                End With
            Case "Articulo"
                With dgvDesempeñoArticulo
                    .AutoResizeColumns()
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(3).DefaultCellStyle.Format = "C2"
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(4).DefaultCellStyle.Format = "C2"
                    .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(7).DefaultCellStyle.Format = "N2"
                    .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(8).DefaultCellStyle.Format = "C2"
                    ' Count - 4 is column 5, Margen. The "0.00%" format multiplies by 100, so a
                    ' margin of 0.25 shows as 25.00%.
                    Me.dgvDesempeñoArticulo.Columns(Me.dgvDesempeñoArticulo.Columns.Count - 4).DefaultCellStyle.Format = "0.00%"
                End With
        End Select

    End Sub
    ''' <summary>
    ''' Colours the named column red where the value is below zero and black elsewhere. Each cell is
    ''' set on every pass, so a cell whose value is now positive loses its old red.
    ''' </summary>
    Private Sub pintarNegativos(dgv As DataGridView, colName As String)

        For row = 0 To dgv.RowCount - 1
            If dgv.Rows(row).Cells(colName).Value < 0 Then
                dgv(colName, row).Style.ForeColor = Color.Red
            Else
                dgv(colName, row).Style.ForeColor = Color.Black
            End If

        Next

    End Sub


    ''' <summary>
    ''' Always reads dgvDesempeño whatever grid the caller works on. The caller must keep row + 1
    ''' within the grid.
    ''' </summary>
    Private Function IsTheSameCellValue(column As Integer, row As Integer) As Boolean
        Return dgvDesempeño(column, row).Value.ToString = dgvDesempeño(column, row + 1).Value.ToString
    End Function
    ''' <summary>
    ''' And binds tighter than Or, so the result is True for columns 0 to 4 and False from column 5
    ''' on.
    ''' </summary>
    Private Function bordestodos(column As Integer, row As Integer, dgv As DataGridView) As Boolean
        'esta funcion pinta todos los bordes blancos
        Dim celda As DataGridViewCell = dgv(column, row)

        If celda.ColumnIndex > 0 And celda.ColumnIndex < 5 Or celda.ColumnIndex = 0 Then
            Return True
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' Reads dgvDesempeño at the coordinates of the totals-grid cell. It records the latest row
    ''' index whose text starts with TOTAL and returns True for that row or for column 5.
    ''' </summary>
    Private Function bordestotal(column As Integer, row As Integer) As Boolean
        Dim celda As DataGridViewCell = dgvDesempeño(column, row)

        If Strings.Left(celda.Value, 5) = "TOTAL" Then
            rowtotal = celda.RowIndex
        End If

        If rowtotal = celda.RowIndex Or celda.ColumnIndex = 5 Then
            Return True
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' In the totals-grid handler this is only reached for columns 5 and above, so it clears top
    ''' and bottom borders on columns 5 to 8.
    ''' </summary>
    Private Function bordertopdown(column As Integer, row As Integer) As Boolean
        'esta funcion pinta bordes blancos horizontales 
        Dim celda As DataGridViewCell = dgvDesempeño(column, row)

        If celda.ColumnIndex > 0 And celda.ColumnIndex < 9 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Columns 0 and 4 get a right border line in the totals grid.
    ''' </summary>
    Private Function bordesright(column As Integer, row As Integer) As Boolean
        'esta funcion pinta bordes blancos verticales derechos
        Dim celda As DataGridViewCell = dgvDesempeño(column, row)

        If celda.ColumnIndex = 0 Or celda.ColumnIndex = 4 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Maps a group counter to a background colour: 0 to 9 each have a colour, and anything above 9
    ''' is grey.
    ''' </summary>
    Private Function ColorCelda(col As Integer) As Color
        'Esto me asegura que si son mas columnas me pinte gris...
        If col = 0 Then
            ColorCelda = Color.AliceBlue
        End If
        If col = 1 Then
            ColorCelda = Color.Orange
        End If
        If col = 2 Then
            ColorCelda = Color.LightGreen
        End If
        If col = 3 Then
            ColorCelda = Color.LightGray
        End If
        If col = 4 Then
            ColorCelda = Color.Orange
        End If
        If col = 5 Then
            ColorCelda = Color.AliceBlue
        End If
        If col = 6 Then
            ColorCelda = Color.LightGreen
        End If
        If col = 7 Then
            ColorCelda = Color.LightSalmon
        End If
        If col = 8 Then
            ColorCelda = Color.LightGoldenrodYellow
        End If
        If col = 9 Then
            ColorCelda = Color.MediumTurquoise
        End If
        If col > 9 Then
            ColorCelda = Color.LightGray
        End If
        Return ColorCelda
    End Function
    ''' <summary>
    ''' Adds one row per selected item to a filter table and returns True if at least one item was
    ''' selected. Options 0 and 2 keep the first nLen characters, so "AB-North" with nLen 2 gives
    ''' "AB"; nLen 0 keeps the whole item. Option 1 stores the month number of the item.
    ''' </summary>
    Private Function ValoresSelecciones(ByVal dt As DataTable, ByVal lista As ListBox, ByVal opt As Integer, Optional ByVal nLen As Integer = 0) As Boolean
        '  0=> Cadena actual.    1=> Solo Mes(en letras )
        Dim result As Boolean
        result = False
        For Each _fila As String In lista.SelectedItems
            RowTemDetalle = dt.NewRow()
            If opt = 0 Or opt = 2 Then
                If nLen > 0 Then
                    RowTemDetalle("valor") = Mid(_fila, 1, nLen)
                Else
                    RowTemDetalle("valor") = _fila
                End If
            ElseIf opt = 1 Then
                RowTemDetalle("valor") = NumeroMes(_fila)
            End If

            dt.Rows.Add(RowTemDetalle)
            result = True
        Next
        Return result
    End Function
    ''' <summary>
    ''' Only the exact upper-case Spanish month names match. Any other text, lower-case included,
    ''' returns 0.
    ''' </summary>
    Private Function NumeroMes(ByVal mes As String) As Integer
        Dim mesReturn As Integer
        mesReturn = 0
        Select Case mes
            Case "ENERO"
                mesReturn = 1

            Case "FEBRERO"
                mesReturn = 2

            Case "MARZO"
                mesReturn = 3

            Case "ABRIL"
                mesReturn = 4

            Case "MAYO"
                mesReturn = 5

            Case "JUNIO"
                mesReturn = 6

            Case "JULIO"
                mesReturn = 7

            Case "AGOSTO"
                mesReturn = 8

            Case "SEPTIEMBRE"
                mesReturn = 9

            Case "OCTUBRE"
                mesReturn = 10

            Case "NOVIEMBRE"
                mesReturn = 11

            Case "DICIEMBRE"
                mesReturn = 12

        End Select

        Return mesReturn
    End Function
    ''' <summary>
    ''' And binds tighter than Or, so the filter message shows when no zone is selected, or when no
    ''' branch and no region are both unselected.
    ''' </summary>
    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        If lbZona.SelectedItems.Count < 1 Or lbSucursal.SelectedItems.Count < 1 And lbRegion.SelectedItems.Count < 1 Then
            MessageBox.Show("Tiene que seleccionar los filtros para consultar")
            Exit Sub
        End If
        If CmbAños.SelectedIndex = CmbAños.Items.Count - 1 Then
            ' Only a warning: the search still runs. It fires when the chosen month lies past the
            ' current one, or when the picker is in this year, in this month or later, and on a
            ' later day than today.
            If CmbMes.SelectedIndex > Now.Month - 1 Or dtFechaFin.Value.Year = Now.Year And dtFechaFin.Value.Month >= Now.Month And dtFechaFin.Value.Day > Now.Day Then
                MessageBox.Show("Porfavor Considere que esta seleccionando una fecha del futuro")
            End If
        End If
        RellenaGrids()
        ' The log entry is written whenever the validation above passes, even if RellenaGrids then
        ' found no rows.
        Dim log(4) As String
        log(0) = NetVariables.Glb_Usuario
        log(1) = "26"
        log(2) = "Plan de Ventas"
        log(3) = "Consulta"
        log(4) = "Nivel General"
        _classLog.AgregarLog(log)
    End Sub

    ''' <summary>
    ''' Borders for the totals grid are set in layers. Columns 0 to 4 lose all borders, columns 5 to
    ''' 8 lose top and bottom, and the rest keep the grid's style; bordestotal then restores top and
    ''' bottom, and bordesright adds right lines. Handled stays False, so the default painter draws
    ''' with these borders.
    ''' </summary>
    Private Sub dgvlabels_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles dgvlabels.CellPainting
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then

        Else
            Exit Sub
        End If
        If bordestodos(e.ColumnIndex, e.RowIndex, dgvlabels) Then
            e.AdvancedBorderStyle.All = DataGridViewAdvancedCellBorderStyle.None
        Else
            If bordertopdown(e.ColumnIndex, e.RowIndex) Then
                e.AdvancedBorderStyle.Top = DataGridViewAdvancedCellBorderStyle.None
                e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None
            Else
                e.AdvancedBorderStyle.All = dgvlabels.AdvancedCellBorderStyle.All
            End If

        End If
        If bordestotal(e.ColumnIndex, e.RowIndex) Then
            e.AdvancedBorderStyle.Top = DataGridViewAdvancedCellBorderStyle.Single
            e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.Single
        End If
        If bordesright(e.ColumnIndex, e.RowIndex) Then
            e.AdvancedBorderStyle.Right = DataGridViewAdvancedCellBorderStyle.Single
        End If

    End Sub

    ''' <summary>
    ''' For the item "AB  North", sRegion is "  North", and the leading spaces separate it from
    ''' "REGION" in the label. Several regions are joined with " y ", each cut the same way.
    ''' </summary>
    Public Sub titulo_Lbl()
        sId_Region = ""
        sRegion = ""
        If lbRegion.Items.Count > 0 And lbRegion.SelectedItems.Count > 0 Then
            ' Takes the first three characters, which include the separator after a two-character
            ' id.
            sId_Region = Mid(lbRegion.SelectedItem.ToString, 1, 3)
            sRegion = Mid(lbRegion.SelectedItem.ToString, 3, lbRegion.SelectedItem.ToString.Length)
            If lbRegion.SelectedItems.Count > 1 Then
                sRegion = ""
                For Each regionName In lbRegion.SelectedItems
                    If sRegion = "" Then
                        sRegion = Mid(regionName.ToString, 3, regionName.ToString.Length)
                    Else
                        sRegion = sRegion + " y " + Mid(regionName.ToString, 3, regionName.ToString.Length)
                    End If
                Next
            End If
        End If

        lblPlanVentas.Text = "PLAN DE VENTAS REGION" + sRegion + " " + CmbMes.Text + " " + CmbAños.Text
    End Sub
    Private Sub lbRegion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbRegion.SelectedIndexChanged
        titulo_Lbl()
    End Sub
    Private Sub cmbEmpresas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEmpresas.SelectedIndexChanged
        If cmbEmpresas.Items.Count > 0 Then NetVariables.Glb_Id_Empresa = cmbEmpresas.Text.Trim

    End Sub
    ''' <summary>
    ''' Empty year text falls back to the current year before the business days are recomputed.
    ''' </summary>
    Private Sub CmbAños_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAños.SelectedIndexChanged
        If iOpCbo <= 0 Then Exit Sub
        If Len(Trim(CmbAños.Text)) <= 0 Then CmbAños.Text = Now.Year
        diasHabiles()

    End Sub
    ''' <summary>
    ''' Set True by the picker handler and cleared at the end of every month change. It lets a month
    ''' change skip the reset when the picker already lies in that month.
    ''' </summary>
    Dim vengodelpicker As Boolean
    Private Sub CmbMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMes.SelectedIndexChanged
        If vengodelpicker = True And dtFechaFin.Value.Month = NumeroMes(CmbMes.Text) Then
        Else
            If iOpCbo <= 0 Then Exit Sub
            If Len(Trim(CmbMes.Text)) <= 0 Then CmbMes.Text = Now.Month
            diasHabiles()

            ' Day 0 of the next month rolls back to the last day of the chosen month; month 12
            ' asks for month 13, which rolls into the next year and back to the 31st. Setting the
            ' picker fires its handler, which sets vengodelpicker, and the next line clears it
            ' again.
            dtFechaFin.Value = DateSerial(CmbAños.Text, NumeroMes(CmbMes.Text) + 1, 0)
        End If
        vengodelpicker = False
    End Sub

    ''' <summary>
    ''' Same day-0 rule as the month handler: day 0 of the following month is the last day of the
    ''' given month.
    ''' </summary>
    Public Function UltimoDiaDelMes(ByVal dtmFecha As Date) As Date
        Return DateSerial(Year(dtmFecha), Month(dtmFecha) + 1, 0)
    End Function

    ''' <summary>
    ''' Opens the file or link with the shell. Win32 errors show a message only when their code
    ''' equals the constant below, and are otherwise dropped silently; any other exception shows its
    ''' message.
    ''' </summary>
    Public Sub AbrirEnNavegador(ByVal target As String)
        Try
            System.Diagnostics.Process.Start(target)
        Catch ex As System.ComponentModel.Win32Exception
            If ex.ErrorCode = -2147467259 Then
                MessageBox.Show(ex.Message)
            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the current level as HTML. It downloads the template named in the settings, fills
    ''' its tokens, writes the file to Documents, opens it, and then opens the contact form to send
    ''' it. Any runtime error jumps to L2.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Both paths are reset here because the end of this method appends file names to them;
        ' without the reset a second export would append a second name.
        Archivo = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        DocPDF = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + "\Downloads\"
        On Error GoTo L2
        miBackWorker.IniciarModal(2)
        Dim url As String = My.Settings.URL_PlantillaVentas
        Dim wc As New System.Net.WebClient()

        Dim sr As New System.IO.StreamReader(wc.OpenRead(url))
        Dim contenido As String = sr.ReadToEnd()
        sr.Close() : wc.Dispose()
        Dim divTabla As String = ""
        Dim encabezado As String = ""
        Dim divPlan As String = ""
        Dim divfooter As String = ""

        Select Case SNTab
            Case "Vendedores"
                If dgvDesempeño.Rows.Count = 0 Then miBackWorker.CancelarModal() : MessageBox.Show("Porfavor, realice su consulta primero") : Exit Sub
                divPlan += " <th scope = ""col"" > </th>  "
                divPlan += " <th scope = ""col"" style="" text-align:Right""> PLAN: </th> "
                divPlan += " <th scope = ""col"" style="" text-align:Right"" >$#sumObj </th>  "
                divPlan += " <th scope = ""col"" style="" text-align:Right"">$#sumReal</th>  "
                divPlan += " $#difstring "
                divPlan += " <th scope = ""col"" style="" text-align:Right"">$#percent</th>   "
                ' Replace with count 1 changes only the first occurrence. divPlan and divfooter
                ' bring in further tokens ($#sumObj, $#sumReal, $#difstring, $#percent, $#DH,
                ' $#DM, $#DP), so the tokens that hold them must be replaced before the tokens
                ' inside them.
                contenido = Replace(contenido, "$#Plan", divPlan, 1)
                divfooter = "<tfoot> <th> Dias habiles </th> <th>  <b> $#DH</b> </th> <th> Dia actual del mes </th> <th> <b>$#DM</b> </th>   <th> Porcentaje actual</th>  <th><b>$#DP %</b></th></tfoot>"
                contenido = Replace(contenido, "$#footer", divfooter, 1)

                ' At the plan level the seller-title token is emptied.
                contenido = Replace(contenido, "$#tvendedor", "", 1)
                Dim bcol1, bcol2, bcol3, bcol4, bcol5 As String

                encabezado += "<th scope="" col""> Sucursal</th>"
                encabezado += "<th scope="" col"" style="" text-align:left"">Nombre del Vendedor</th>     "
                encabezado += "<th scope="" col"" style="" text-align:Right"">Objetivo</th>                 "
                encabezado += "<th scope="" col"" style="" text-align:Right"">Ventas Reales</th>            "
                encabezado += "<th scope="" col"" style="" text-align:Right"">Diferencia</th>               "
                encabezado += "<th scope="" col"" style="" text-align:Right"">%</th>                        "
                contenido = Replace(contenido, "$#Header", encabezado, 1)
                For fila1 = 0 To dgvDesempeño.Rows.Count - 1
                    bcol1 = dgvDesempeño(0, fila1).Value
                    bcol2 = dgvDesempeño(2, fila1).Value
                    bcol3 = dgvDesempeño(3, fila1).Value
                    bcol4 = dgvDesempeño(4, fila1).Value
                    bcol5 = dgvDesempeño(5, fila1).Value
                    Dim percent As String
                    ' The percent is recomputed from the objective and the actual after CInt
                    ' rounds each of them. For example, 1,000 and 1,205 give 100 / 1,000 * 1,205 =
                    ' 120.5.
                    If bcol3 = 0 Then
                        percent = "0"
                    Else
                        percent = (100 / CInt(bcol3) * CInt(bcol4)).ToString
                    End If

                    ' Rows with an empty seller name get a grey background.
                    If bcol2 = "" Then
                        divTabla += "<tr bgcolor=""#D3D3D3"">"
                    Else
                        divTabla += "<tr>"
                    End If
                    Dim auxbool2 As Boolean = True

                    ' Counts every row in the whole grid whose column-0 text equals this row's
                    ' text, not only the adjacent rows.
                    sucactual = dgvDesempeño(0, fila1).Value.ToString
                    rowspan = 0
                    For fila2 = 0 To dgvDesempeño.Rows.Count - 1
                        If auxbool2 = True Then
                            If dgvDesempeño(0, fila2).Value.ToString = sucactual Then
                                rowspan += 1
                            End If
                        End If

                    Next
                    ' The branch cell is written only on the first row and where the text changes.
                    ' Later rows of a run have one cell fewer, and the rowspan covers them.
                    If fila1 = 0 Then
                        divTabla += "<td rowspan = """ + CStr(rowspan) + """> " + sucactual + "</td>"
                    Else
                        If sucactual <> dgvDesempeño(0, fila1 - 1).Value.ToString Then
                            divTabla += "<td rowspan = """ + CStr(rowspan) + """> " + sucactual + "</td>"
                        End If

                    End If


                    divTabla += "<td>" + bcol2 + "</td>" + "<td style=""text-align:Right""> " + FormatNumber(bcol3, 2) + "</td>" + "<td style=""text-align:Right""> " + FormatNumber(bcol4, 2)

                    If CDbl(bcol5) < 0 Then
                        divTabla += "</td><td style=""text-align:Right; color:#FF0000 "" > " + FormatNumber(bcol5, 2)
                    Else
                        divTabla += "</td><td style=""text-align:Right""> " + FormatNumber(bcol5, 2)
                    End If

                    ' Only the first three characters are kept, so 120.5 prints as 120%.
                    divTabla += "</td><td style=""text-align:Right""> " + Strings.Left(percent, 3) + "%</td></tr>"
                Next

                ' The company id picks the logo, and one id also changes the header class. Any
                ' other id leaves $#LOGO unreplaced.
                If NetVariables.Glb_Id_Empresa = "EAGLE" Then contenido = Replace(contenido, "$#LOGO", "https://reports.example/Plantillas_Rpt/Img/logoEagle.png", 1)
                If NetVariables.Glb_Id_Empresa = "LINCOLN" Then contenido = Replace(contenido, "$#LOGO", "https://reports.example/Plantillas_Rpt/Img/logoLincoln.png", 1)
                If NetVariables.Glb_Id_Empresa = "LINCOLN" Then contenido = Replace(contenido, "bg-primary", "bg-danger", 1)
                contenido = Replace(contenido, "$#nombreempresa", NetVariables.Glb_Id_Empresa, 1)
                contenido = Replace(contenido, "$#region", sRegion, 1)
                contenido = Replace(contenido, "$#mes", CmbMes.SelectedItem.ToString, 1)
                contenido = Replace(contenido, "$#ejercicio", CmbAños.SelectedItem.ToString, 1)
                contenido = Replace(contenido, "$#sumObj", FormatNumber(objetivoRegion, 2), 1)
                contenido = Replace(contenido, "$#sumReal", FormatNumber(RealRegion, 2), 1)
                ' Plan totals come from the shared fields. cambiartab restores RealRegion from the
                ' totals grid when the user goes back up to this level.
                Dim diferencia = RealRegion - objetivoRegion
                If diferencia < 0 Then
                    contenido = Replace(contenido, "$#difstring", "<th scope=""col"" style="" text-align:Right; color:#FF0000 "">" + FormatNumber(diferencia, 2) + "</th>", 1)
                Else
                    contenido = Replace(contenido, "$#difstring", "<th scope=""col"" style="" text-align:Right"">" + FormatNumber(diferencia, 2) + "</th>", 1)
                End If
            ' Both levels export the client grid. $#sumReal takes RealRegion as last set, so after
            ' an invoice load it is the invoice litres total. With SNTab at "Articulo" neither
            ' case runs, and only the common tokens below are filled.
            Case "Clientes", "Facturas"
                If dgvDesempeñoClientes.Rows.Count = 0 Then miBackWorker.CancelarModal() : MessageBox.Show("Porfavor, realice su consulta primero") : Exit Sub
                divPlan += " <th scope = ""col"" style="" text-align:Right"" > </th>  "
                divPlan += " <th scope = ""col"" style="" text-align:Right"">Total:  $#sumReal</th>  "
                contenido = Replace(contenido, "$#Plan", divPlan, 1)
                divfooter = " <tfoot> <th> Dias habiles:<b>   $#DH </b> ,  Dia actual del mes:  <b>$#DM</b>  </th> <th style="" text-align:Right""> Porcentaje actual <b>$#DP %</b></th>  </tfoot>"
                contenido = Replace(contenido, "$#footer", divfooter, 1)

                contenido = Replace(contenido, "$#tvendedor", Ven, 1)
                Dim bcol1, bcol2 As String

                encabezado += "<th scope="" col"" style="" text-align:left"">Nombre del Cliente</th> "
                encabezado += "<th scope="" col"" style="" text-align:Right"">Ventas Reales</th>  "
                contenido = Replace(contenido, "$#Header", encabezado, 1)
                For fila1 = 0 To dgvDesempeñoClientes.Rows.Count - 1
                    bcol1 = dgvDesempeñoClientes(1, fila1).Value
                    bcol2 = dgvDesempeñoClientes(2, fila1).Value

                    divTabla += "<tr >"
                    divTabla += "<td>" + bcol1 + "</td> <td style=""text-align:Right""> " + FormatNumber(bcol2, 2) + "</td> "
                    divTabla += "</tr>"
                Next
                If NetVariables.Glb_Id_Empresa = "EAGLE" Then contenido = Replace(contenido, "$#LOGO", "https://reports.example/Plantillas_Rpt/Img/logoEagle.png", 1)
                If NetVariables.Glb_Id_Empresa = "LINCOLN" Then contenido = Replace(contenido, "$#LOGO", "https://reports.example/Plantillas_Rpt/Img/logoLincoln.png", 1)
                If NetVariables.Glb_Id_Empresa = "LINCOLN" Then contenido = Replace(contenido, "bg-primary", "bg-danger", 1)
                contenido = Replace(contenido, "$#nombreempresa", NetVariables.Glb_Id_Empresa, 1)
                contenido = Replace(contenido, "$#region", sRegion, 1)
                contenido = Replace(contenido, "$#mes", CmbMes.SelectedItem.ToString, 1)
                contenido = Replace(contenido, "$#ejercicio", CmbAños.SelectedItem.ToString, 1)
                contenido = Replace(contenido, "$#sumObj", " ", 1)
                contenido = Replace(contenido, "$#sumReal", FormatNumber(RealRegion, 2), 1)

        End Select

        ' Every level shows the plan-level percent, cut to five characters: 85.3333 becomes
        ' 85.33%.
        contenido = Replace(contenido, "$#percent", Strings.Left(CStr(DifPercentRegion), 5) + "%", 1)
        contenido = Replace(contenido, "$#tabla", divTabla, 1)
        contenido = Replace(contenido, "$#DH", txtDiasHabiles.Text, 1)
        contenido = Replace(contenido, "$#DM", txtNumDiaAct.Text, 1)
        contenido = Replace(contenido, "$#DP", txtPorcDias.Text, 1)
        contenido = Replace(contenido, "$#Name", "Desempeño" + CmbAños.Text + CmbMes.Text, 1)
        ' File names combine "Desempeño", the year text and the month name. Only an old PDF of
        ' that name is deleted; no PDF is written here.
        DocPDF = DocPDF + "\Desempeño" + CmbAños.Text + CmbMes.Text + ".PDF"
        Archivo = Archivo + "\Desempeño" + CmbAños.Text + CmbMes.Text + ".HTML"

        If My.Computer.FileSystem.FileExists(DocPDF) Then

            My.Computer.FileSystem.DeleteFile(DocPDF)

        End If
        ' Both branches write with append on. Deleting the old file first means each export writes
        ' a fresh file.
        If My.Computer.FileSystem.FileExists(Archivo) Then

            My.Computer.FileSystem.DeleteFile(Archivo)
            My.Computer.FileSystem.WriteAllText(Archivo, contenido, True)
            AbrirEnNavegador(Archivo)
        Else
            My.Computer.FileSystem.WriteAllText(Archivo, contenido, True)
            AbrirEnNavegador(Archivo)
        End If


        'Mandar datos a enviar documento 


        Dim frmE As New FrmSelContactos

        ' The zone filter is rebuilt from the current list selection into its own table. The
        ' region and branch tables go across as they were last filled.
        frmE.Archivo = Archivo
        frmE.regiones = dtVtsRegiones
        Dim dtzonastemp As New DataTable("zonas")
        CrearDtTempString(dtzonastemp)
        ValoresSelecciones(dtzonastemp, lbZona, 0, 2)
        frmE.Zonas = dtzonastemp
        frmE.Sucursales = dtVtsSucursales
        ' The selected seller's id is published in the global before the dialog opens.
        NetVariables.Glb_Id_Vendedor = idVen_Sel
        frmE.Vendedor = Ven
        frmE.etiqueta = lblPlanVentas.Text
        frmE.ShowDialog()
        miBackWorker.CancelarModal()
        Exit Sub
' Error path for anything after On Error: it closes the modal and shows the error description.
L2:
        miBackWorker.CancelarModal()
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error al intentar generar el reporte")
    End Sub

    ''' <summary>
    ''' The other two boxes are unchecked before the aminlb guard, so this also happens when
    ''' lbRegion changes this box to match the list. Their own handlers then exit on aminlb.
    ''' </summary>
    Private Sub ChkRegiones_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRegiones.CheckedChanged
        ChkZonas.Checked = False
        ChkSucursales.Checked = False
        If aminlb Then Exit Sub
        If ChkRegiones.Checked Then
            ' Each SetSelected fires lbRegion's change handlers, so zones and branches are
            ' reloaded once per item.
            seleccionarTodo(lbRegion)
        Else
            lbRegion.ClearSelected()
        End If

    End Sub

    ''' <summary>
    ''' Selects items one by one, so the list's change handlers run once for each item.
    ''' </summary>
    Private Sub seleccionarTodo(ByVal lista As ListBox)
        For x = 0 To lista.Items.Count - 1
            lista.SetSelected(x, True)
        Next
    End Sub

    ''' <summary>
    ''' Loads the selected seller's clients at the selected branch. RellenaGrids' date rule applies:
    ''' year and month come from the combos, the day from the picker. SNTab must already be
    ''' "Clientes" so that formateargrid applies the client layout.
    ''' </summary>
    Public Sub CargarGridDet1()
        miBackWorker.IniciarModal(2)
        dtDesempeñoClientes = New DataTable("dtDesempeñoClientes")
        CrearDtCliente(dtDesempeñoClientes)
        dtDesempeñoClientes.Rows.Clear()
        ' The region table is refreshed, but the client query takes only the branch and seller
        ' ids.
        dtVtsRegiones.Clear()
        ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 2)
        Dim rdr As SqlClient.SqlDataReader

        rdr = Conexiones.RPT_SP_VtasObjetivosxMesClientes(idSuc_Sel, idVen_Sel, CmbAños.SelectedItem, (NumeroMes(CmbMes.Text)), dtFechaFin.Value.Day)
        If rdr.HasRows Then
            Do While rdr.Read
                RowTemDetalle = dtDesempeñoClientes.NewRow()

                RowTemDetalle("IdCliente") = Trim(rdr("id_cliente"))
                RowTemDetalle("Nombre") = Trim(rdr("Nombre"))


                RowTemDetalle("Litros") = Trim(rdr("Litros"))
                dtDesempeñoClientes.Rows.Add(RowTemDetalle)

            Loop
        End If
        ' When no rows come back, the client grid keeps its previous rows.
        If dtDesempeñoClientes.Rows.Count < 1 Then
            rdr.Close()
            rdr = Nothing
            miBackWorker.CancelarModal()
            Me.Cursor = Cursors.Default
            MessageBox.Show("No se encontraron registros")
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        ' The grid gets a copy, so the totals below read the untouched table.
        dgvDesempeñoClientes.DataSource = dtDesempeñoClientes.Copy
        rdr.Close()
        rdr = Nothing

        TotalesClientes(dtDesempeñoClientes)
        formateargrid()
        miBackWorker.CancelarModal()
    End Sub
    ''' <summary>
    ''' Loads the invoices of the selected client. When no rows come back, only the reader and the
    ''' modal are closed: the grid keeps its old rows and the label is not updated.
    ''' </summary>
    Public Sub CargarGridDet2()
        miBackWorker.IniciarModal(2)
        dtDesempeñoFacturas = New DataTable("dtDesempeñoFacturas")
        CrearDtFactura(dtDesempeñoFacturas)
        dtDesempeñoFacturas.Rows.Clear()

        Dim rdr As SqlClient.SqlDataReader

        rdr = Conexiones.RPT_SP_VtasObjetivosxMes_Factura(idSuc_Sel, idVen_Sel, idCli_Sel, CmbAños.SelectedItem, (NumeroMes(CmbMes.Text)), dtFechaFin.Value.Day)
        If rdr.HasRows Then
            Do While rdr.Read
                RowTemDetalle = dtDesempeñoFacturas.NewRow()

                RowTemDetalle("Fecha") = Trim(rdr("Fecha"))
                RowTemDetalle("Origen") = Trim(rdr("Origen"))
                RowTemDetalle("Relacion") = Trim(rdr("Relacion"))
                RowTemDetalle("Litros") = Trim(rdr("Litros"))
                dtDesempeñoFacturas.Rows.Add(RowTemDetalle)

            Loop
        End If
        If dtDesempeñoFacturas.Rows.Count < 1 Then
            rdr.Close()
            rdr = Nothing
            miBackWorker.CancelarModal()

        Else

            Me.Cursor = Cursors.Default
            dgvDesempeñoFactura.DataSource = dtDesempeñoFacturas.Copy
            rdr.Close()
            rdr = Nothing
            ' The grid is formatted before the totals so that the label reflects the new table.
            formateargrid()
            TotalesFacturas(dtDesempeñoFacturas)
            miBackWorker.CancelarModal()
        End If
    End Sub


    ''' <summary>
    ''' Loads the articles of the selected invoice origin. Unlike the other loaders it opens no
    ''' modal; its callers handle that.
    ''' </summary>
    Public Sub CargarGridDet3()
        dtDesempeñoArticulos = New DataTable("dtDesempeñoArticulos")
        CrearDtArticulo(dtDesempeñoArticulos)
        dtDesempeñoArticulos.Rows.Clear()
        Me.Cursor = Cursors.WaitCursor
        Dim rdr As SqlClient.SqlDataReader

        rdr = Conexiones.RPT_SP_VtasObjetivosxMes_Articulo(idSuc_Sel, idVen_Sel, idCli_Sel, Movimiento_Sel, CmbAños.SelectedItem, (NumeroMes(CmbMes.Text)), dtFechaFin.Value.Day)
        If rdr.HasRows Then
            Do While rdr.Read
                RowTemDetalle = dtDesempeñoArticulos.NewRow()

                RowTemDetalle("Articulo") = Trim(rdr("Articulo"))
                RowTemDetalle("Nombre") = Trim(rdr("Nombre"))
                RowTemDetalle("UnidadVta") = Trim(rdr("UnidadVta"))
                ' The numeric fields are stored without Trim, so the row converts them from the
                ' reader's types directly.
                RowTemDetalle("Costo") = rdr("Costo")
                RowTemDetalle("PrecioVenta") = rdr("PrecioVenta")
                RowTemDetalle("Margen") = rdr("Margen")
                RowTemDetalle("Cantidad") = rdr("Cantidad")
                RowTemDetalle("Litros") = rdr("Litros")
                RowTemDetalle("Importe") = rdr("Importe")

                dtDesempeñoArticulos.Rows.Add(RowTemDetalle)

            Loop
        End If
        ' When no rows come back, the article grid keeps its previous rows.
        If dtDesempeñoArticulos.Rows.Count < 1 Then
            rdr.Close()
            rdr = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        dgvDesempeñoArticulo.DataSource = dtDesempeñoArticulos.Copy
        rdr.Close()
        rdr = Nothing

        TotalesArticulo(dtDesempeñoArticulos)
        formateargrid()
    End Sub

    ''' <summary>
    ''' Drills down from a seller row. It loads that seller's clients, selects the first client and
    ''' loads its invoices, then takes the first invoice's origin down to the article tab.
    ''' </summary>
    Private Sub dgvDesempeño_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDesempeño.CellDoubleClick
        Dim index As Integer = e.RowIndex
        If index < 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' Read from displayed text, so a total row with no seller id also drills down, with an
        ' empty seller key.
        objetivovensel = CDbl(dgvDesempeño.Rows(index).Cells("Objetivo").Value.ToString)
        Ven = dgvDesempeño.Rows(index).Cells("Nombre de Vendedor").Value.ToString
        idVen_Sel = dgvDesempeño.Rows(index).Cells("IDVendedor").Value.ToString
        idSuc_Sel = dgvDesempeño.Rows(index).Cells(" ").Value.ToString
        ' Moves to the client tab first so that SNTab is "Clientes" when CargarGridDet1 formats
        ' its grid.
        cambiartab("Bajar")
        CargarGridDet1()
        ' Stops on the client tab when the seller has no clients.
        If dgvDesempeñoClientes.Rows.Count = 0 Then Exit Sub
        idCli_Sel = dgvDesempeñoClientes.Rows(0).Cells("IdCliente").Value.ToString
        Cli_Sel = dgvDesempeñoClientes.Rows(0).Cells("Nombre").Value.ToString
        dgvDesempeñoClientes.Rows(0).Selected = True
        ' The level becomes "Facturas" so that the invoice grid gets its layout; the tab stays the
        ' same.
        SNTab = "Facturas"
        CargarGridDet2()
        ' Stops there too when that client has no invoices in the month.
        If dtDesempeñoFacturas.Rows.Count = 0 Then Me.Cursor = Cursors.Default : Exit Sub

        Movimiento_Sel = dgvDesempeñoFactura.Rows(0).Cells("Origen").Value.ToString
        dgvDesempeñoFactura.Rows(0).Selected = True
        ' From "Facturas" this moves to the article tab and sets SNTab to "Articulo" before the
        ' articles load.
        cambiartab("Bajar")
        CargarGridDet3()
        dgvDesempeñoArticulo.Rows(0).Selected = True

    End Sub

    ''' <summary>
    ''' Moves SNTab and the visible tab together. "Subir" goes one level up and "Bajar" one level
    ''' down; the client and invoice levels share TabClientes. The back button is enabled on every
    ''' level except the seller one.
    ''' </summary>
    Private Sub cambiartab(Direccion As String)
        If Direccion = "Subir" Then
            Select Case SNTab
                Case "Vendedores"
                    MessageBox.Show("No puedes Subir mas porque te encuentras en el Nivel Vendedores que es el mas Bajo")
                    Exit Sub
                Case "Clientes", "Facturas"
                    TabControl1.SelectTab(TabVendedores)
                    SNTab = "Vendedores"
                    Ven = ""
                    ' Back on the plan no seller is picked, and the export reads the plan's real
                    ' total, which the lower levels overwrote in RealRegion.
                    idVen_Sel = ""
                    RealRegion = dgvlabels(4, 0).Value
                ' Going up from the articles returns to the shared client and invoice tab at the
                ' invoice level.
                Case "Articulo"
                    TabControl1.SelectTab(TabClientes)
                    SNTab = "Facturas"
            End Select
        End If
        If Direccion = "Bajar" Then
            Select Case SNTab
                Case "Vendedores"
                    TabControl1.SelectTab(TabClientes)
                    SNTab = "Clientes"
                Case "Clientes", "Facturas"
                    TabControl1.SelectTab(TabArticulo)
                    SNTab = "Articulo"
                Case "Articulo"
                    MessageBox.Show("No puedes Bajar mas porque te encuentras en el Nivel Articulos que es el mas Bajo")
            End Select
        End If
        If SNTab = "Vendedores" Then btnAnterior.Enabled = False Else btnAnterior.Enabled = True

    End Sub
    Private Sub btnAnterior_Click(sender As Object, e As EventArgs) Handles btnAnterior.Click
        cambiartab("Subir")

    End Sub

    ''' <summary>
    ''' Paints column 0 so that each branch looks like one merged cell. It fills the background and
    ''' draws a right line. It draws a bottom line where the next row's text differs, skipping the
    ''' last two rows. It writes the text only where it differs from the row above, then marks the
    ''' cell as handled.
    ''' </summary>
    Private Sub dgvDesempeño_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles dgvDesempeño.CellPainting
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then

        Else
            Exit Sub
        End If
        If e.ColumnIndex = 0 AndAlso (Not e.RowIndex = -1) Then

            Using gridBrush As Brush = New SolidBrush(dgvDesempeño.GridColor), backColorBrush As Brush = New SolidBrush(e.CellStyle.BackColor)
                Using gridLinePen As Pen = New Pen(gridBrush)
                    e.Graphics.FillRectangle(backColorBrush, e.CellBounds)

                    ' The row guard excludes the last two rows, so they never get this separator
                    ' line.
                    If e.RowIndex < dgvDesempeño.Rows.Count - 2 AndAlso dgvDesempeño.Rows(e.RowIndex + 1).Cells(e.ColumnIndex).Value.ToString() <> e.Value.ToString() Then
                        e.Graphics.DrawLine(gridLinePen, e.CellBounds.Left, e.CellBounds.Bottom - 1, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)

                    End If

                    e.Graphics.DrawLine(gridLinePen, e.CellBounds.Right - 1, e.CellBounds.Top, e.CellBounds.Right - 1, e.CellBounds.Bottom)
                    Dim stringFormat As New StringFormat()
                    stringFormat.Alignment = StringAlignment.Near

                    stringFormat.LineAlignment = StringAlignment.Near
                    If e.Value IsNot Nothing Then
                        ' For values A, A, B, the text is drawn in rows 0 and 2 only. Text is
                        ' drawn near the top-left of the cell.
                        If e.RowIndex > 0 AndAlso dgvDesempeño.Rows(e.RowIndex - 1).Cells(e.ColumnIndex).Value.ToString() = e.Value.ToString() Then
                        Else
                            e.Graphics.DrawString(CStr(e.Value), e.CellStyle.Font, Brushes.Black, e.CellBounds.X + 2, e.CellBounds.Y + 5, stringFormat)
                        End If

                    End If


                    ' Stops the grid from painting this cell again over the custom drawing.
                    e.Handled = True
                End Using
            End Using
            e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End If


        ' Every cell of this grid is painted without borders; column 0 gets its lines from the
        ' drawing above.
        e.AdvancedBorderStyle.All = DataGridViewAdvancedCellBorderStyle.None
    End Sub

    ''' <summary>
    ''' Picks a client and reloads its invoices on the same tab. SNTab is set first so that
    ''' formateargrid uses the invoice layout.
    ''' </summary>
    Private Sub dgvDesempeñoClientes_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDesempeñoClientes.CellDoubleClick
        Dim index As Integer = e.RowIndex
        If index < 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        idCli_Sel = dgvDesempeñoClientes.Rows(index).Cells("IdCliente").Value.ToString
        Cli_Sel = dgvDesempeñoClientes.Rows(index).Cells("Nombre").Value.ToString
        SNTab = "Facturas"
        CargarGridDet2()


    End Sub


    ''' <summary>
    ''' cambiartab runs before the load so that SNTab is "Articulo" when CargarGridDet3 formats the
    ''' grid.
    ''' </summary>
    Private Sub dgvDesempeñoFactura_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDesempeñoFactura.CellDoubleClick

        Dim index As Integer = e.RowIndex
        If index < 0 Then Exit Sub
        miBackWorker.IniciarModal(2)
        cambiartab("Bajar")
        Me.Cursor = Cursors.WaitCursor
        Movimiento_Sel = dgvDesempeñoFactura.Rows(index).Cells("Origen").Value.ToString
        CargarGridDet3()
        miBackWorker.CancelarModal()

    End Sub

    ''' <summary>
    ''' Lists the active regions except id '00', sorted by name.
    ''' </summary>
    Public Sub RellenarListaRegiones(ByVal Lista As ListBox)
        ' Any error jumps to L2, which shows it; the list keeps the items added before it.
        On Error GoTo L2
        Dim sSql As String = ""
        Dim regionName As String

        sSql += " Select id_Region,Region "
        sSql += " From Gob_Regiones  "
        sSql += " Where Estatus  = 'ACTIVO'"
        sSql += " And id_region<>'00' "
        sSql += " Order By Region asc "

        Dim cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.HasRows Then
            Do While dr.Read
                ' Item text is the trimmed id, two spaces, then the name. ValoresSelecciones and
                ' titulo_Lbl cut ids and names from fixed positions in this text.
                regionName = Trim(dr("id_region")) & "  " & dr("Region")
                Lista.Items.Add(regionName)
            Loop
        End If
        dr.Close() : cmd = Nothing : dr = Nothing
        Exit Sub
L2:
        cmd = Nothing : dr = Nothing

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( CargaTiposActividades )")
    End Sub

    ''' <summary>
    ''' Lists the active zones sorted by name, as "id-zone". Errors take the same message path as
    ''' the region list.
    ''' </summary>
    Public Sub RellenarListaZonas(ByVal Lista As ListBox)
        On Error GoTo L2
        Dim sSql As String = ""
        Dim zonaName As String

        sSql += " Select id_zona, zona "
        sSql += " From Gob_Zonas  "
        sSql += " Where Estatus = 'ACTIVO'"
        sSql += " Order By zona ASC "

        Dim cmd As New SqlClient.SqlCommand(sSql, Conexiones.Glb_cnnServer())
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.HasRows Then
            Do While dr.Read
                zonaName = Trim(dr("id_zona")) + "-" + Trim(dr("zona"))
                Lista.Items.Add(zonaName)
            Loop
        End If
        dr.Close() : cmd = Nothing : dr = Nothing
        Exit Sub
L2:
        cmd = Nothing : dr = Nothing

        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( CargaTiposActividades )")
    End Sub


    ''' <summary>
    ''' Brings the "all" box into line with the selection under aminlb, then rebuilds the cascade.
    ''' The region filter is re-read, lbZona and the region table go to the zone call, the zone
    ''' selection is read after it returns, and both tables then go to the branch call.
    ''' </summary>
    Private Sub lbRegion_SelectedValueChanged(sender As Object, e As EventArgs) Handles lbRegion.SelectedValueChanged
        aminlb = True : ChkRegiones.Checked = False
        If lbRegion.SelectedItems.Count = 0 Then ChkRegiones.Checked = False
        ' An empty list also satisfies this equality, so the box ends up checked.
        If lbRegion.Items.Count = lbRegion.SelectedItems.Count Then ChkRegiones.Checked = True
        aminlb = False
        dtVtsRegiones.Rows.Clear()
        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 2)
        Conexiones.SPRellenarListaZonasXRegion(lbZona, dtVtsRegiones)
        ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)
        Conexiones.SPRellenarListaSucursalesXZonas(lbSucursal, dtVtsRegiones, dtVtsZonas)

    End Sub

    ''' <summary>
    ''' Brings the zone "all" box into line, clears the branch box, and reloads branches for the
    ''' current zones. The region table used is the one last filled by the region handler.
    ''' </summary>
    Private Sub lbZona_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbZona.SelectedIndexChanged
        ChkSucursales.Checked = False
        aminlb = True
        ChkZonas.Checked = False
        If lbZona.SelectedItems.Count = 0 Then ChkZonas.Checked = False
        If lbZona.Items.Count = lbZona.SelectedItems.Count Then ChkZonas.Checked = True
        aminlb = False
        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)

        Conexiones.SPRellenarListaSucursalesXZonas(lbSucursal, dtVtsRegiones, dtVtsZonas)
    End Sub

    ''' <summary>
    ''' Only brings the branch "all" box into line with the selection; no list is reloaded.
    ''' </summary>
    Private Sub lbSucursal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSucursal.SelectedIndexChanged
        aminlb = True
        ChkSucursales.Checked = False
        If lbSucursal.SelectedItems.Count = 0 Then ChkSucursales.Checked = False
        If lbSucursal.Items.Count = lbSucursal.SelectedItems.Count Then ChkSucursales.Checked = True
        aminlb = False
    End Sub

    ''' <summary>
    ''' Selects or clears all zones; each item change reloads the branches. The branch box is then
    ''' cleared.
    ''' </summary>
    Private Sub ChkZonas_CheckedChanged(sender As Object, e As EventArgs) Handles ChkZonas.CheckedChanged
        If aminlb Then Exit Sub
        If ChkZonas.Checked Then
            seleccionarTodo(lbZona)
        Else
            lbZona.ClearSelected()
        End If
        ChkSucursales.Checked = False
    End Sub

    Private Sub ChkSucursales_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSucursales.CheckedChanged
        If aminlb Then Exit Sub
        If ChkSucursales.Checked Then
            seleccionarTodo(lbSucursal)
        Else
            lbSucursal.ClearSelected()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the caption toggles the matching check box, which runs its handler.
    ''' </summary>
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        If Not ChkRegiones.Checked Then ChkRegiones.Checked = True Else ChkRegiones.Checked = False
    End Sub

    Private Sub labelZona_Click(sender As Object, e As EventArgs) Handles labelZona.Click
        If Not ChkZonas.Checked Then ChkZonas.Checked = True Else ChkZonas.Checked = False
    End Sub

    Private Sub labelSucursal_Click(sender As Object, e As EventArgs) Handles labelSucursal.Click
        If Not ChkSucursales.Checked Then ChkSucursales.Checked = True Else ChkSucursales.Checked = False
    End Sub

    ''' <summary>
    ''' Recomputes the current business day for the picker's date and its share of the month's
    ''' business days from txtDiasHabiles, then flags the change for the month handler.
    ''' </summary>
    Private Sub dtFechaFin_ValueChanged(sender As Object, e As EventArgs) Handles dtFechaFin.ValueChanged
        txtNumDiaAct.Text = VOficina.DiasHab(dtFechaFin.Value.Year, dtFechaFin.Value.Month, dtFechaFin.Value.Day)

        txtPorcDias.Text = ((100 * CInt(txtNumDiaAct.Text)) / CInt(txtDiasHabiles.Text))
        txtPorcDias.Text = FormatNumber(CDbl(txtPorcDias.Text), 2)

        vengodelpicker = True
    End Sub

    Private Sub lbRegion_MouseDown(sender As Object, e As MouseEventArgs) Handles lbRegion.MouseDown
    End Sub

    Private Sub lbZona_MouseDown(sender As Object, e As MouseEventArgs) Handles lbZona.MouseDown
    End Sub

    Private Sub lbSucursal_MouseDown(sender As Object, e As MouseEventArgs) Handles lbSucursal.MouseDown
    End Sub
End Class
