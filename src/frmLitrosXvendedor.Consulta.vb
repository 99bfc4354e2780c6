' Loads a sales-detail query (one row per invoice line, with liters, amounts with and without tax,
' cost and margin) into an in-memory table and sets up the grids and charts that summarize it. The
' load and search handlers turn the current tab name in sNomTab into a panel code from "0" to "3",
' store it in Glb_Id_Sucursal and pass it to adaptar. Both handlers then reload the company combo,
' fix the company id and rebuild the grids and charts. Single-column filter tables hold the user's
' selections; ValoresSelecciones fills them from list boxes and CargarDataTable hands them to the
' query. RowTemDetalle is a shared scratch row used by both of those methods.
Imports System.Math
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.Office.Interop
Imports Microsoft.Office
Partial Public Class frmLitrosXvendedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the schema that CargarDataTable fills by column name. It works on the form field
    ''' dtInfoVts, so a new table must be assigned to that field before each call. Costo and Margen
    ''' are Decimal, while CostoC and MargenC hold the reader's values in String columns.
    ''' </summary>
    Sub CrearDtInfoVts()
        dtInfoVts.Columns.Add("Movimiento_Fact", GetType(System.String))
        dtInfoVts.Columns.Add("Movimiento_ReFact", GetType(System.String))
        dtInfoVts.Columns.Add("TipoDocto", GetType(System.String))
        dtInfoVts.Columns.Add("Sucursal", GetType(System.String))
        dtInfoVts.Columns.Add("Id_Zona", GetType(System.String))
        dtInfoVts.Columns.Add("Zona", GetType(System.String))
        dtInfoVts.Columns.Add("Fecha_Fact", GetType(System.DateTime))
        dtInfoVts.Columns.Add("Fecha_ReFact", GetType(System.DateTime))
        dtInfoVts.Columns.Add("ID_Vendedor", GetType(System.String))
        dtInfoVts.Columns.Add("Vendedor", GetType(System.String))
        dtInfoVts.Columns.Add("Folio", GetType(System.Int32))
        dtInfoVts.Columns.Add("ID_Cliente", GetType(System.String))
        dtInfoVts.Columns.Add("Cliente", GetType(System.String))
        dtInfoVts.Columns.Add("Articulo", GetType(System.String))
        dtInfoVts.Columns.Add("ArticuloR", GetType(System.String))
        dtInfoVts.Columns.Add("Descripcion", GetType(System.String))
        dtInfoVts.Columns.Add("litros", GetType(System.Double))
        dtInfoVts.Columns.Add("Importe_sin_IVA", GetType(System.Double))
        dtInfoVts.Columns.Add("Importe_con_IVA", GetType(System.Double))
        dtInfoVts.Columns.Add("Costo", GetType(System.Decimal))
        dtInfoVts.Columns.Add("Margen", GetType(System.Decimal))
        dtInfoVts.Columns.Add("CostoC", GetType(System.String))
        dtInfoVts.Columns.Add("MargenC", GetType(System.String))
    End Sub

    ''' <summary>
    ''' Gives a filter table its only column, "valor"; ValoresSelecciones writes into that column
    ''' and the query call receives the whole table.
    ''' </summary>
    Sub CrearDtTempString(dt As DataTable)
        dt.Columns.Add("valor", GetType(System.String))
    End Sub

    ''' <summary>
    ''' A tab change goes through only when iSelectTab is 1, and the flag is reset at once, so each
    ''' permitted change needs iSelectTab set to 1 again just before the selection moves; tab clicks
    ''' made without it are cancelled.
    ''' </summary>
    Private Sub SSTab_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles SSTab.Selecting
        If iSelectTab = 1 Then
            e.Cancel = False
            iSelectTab = 0
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub frmLitrosXvendedor_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        iOptCbos = 1
        ChkGrafica.Checked = False
        ChkGrid.Checked = False

        ' Each known tab name maps to a fixed code, for example "Vendedores" gives "2". An
        ' unmatched name leaves the previous Glb_Id_Sucursal in place, and CInt below throws if
        ' that value is not numeric.
        If sNomTab = "Zonas" Then
            Glb_Id_Sucursal = "0"
        End If

        If sNomTab = "Sucursales" Then
            Glb_Id_Sucursal = "1"
        End If
        If sNomTab = "Vendedores" Then
            Glb_Id_Sucursal = "2"
        End If
        If sNomTab = "Clientes" Then
            Glb_Id_Sucursal = "3"
        End If
        _panelSelected = CInt(Glb_Id_Sucursal)


        ' The filter tables are recreated empty on every load, so selections from an earlier
        ' session of the form do not carry over.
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

        Call adaptar(Glb_Id_Sucursal, click)

        Cursor = Cursors.WaitCursor
        CargaEmpresas(cmbEmpresas, False)
        ' The company id is set to the fixed value after the combo is filled, so it does not
        ' depend on what the combo shows.
        Glb_Id_Empresa = "EAGLE"
        Conexiones.pubRellenarSegmentosCanales(lbSegmentos, "SEGMENTO", True)
        Conexiones.pubRellenarSegmentosCanales(lbCanales, "CANAL", True)

        ChkSegmentos.Checked = True
        ChkCanales.Checked = True

        ' Columns from index 2 onward are right-aligned in each detail grid and in its companion
        ' totals grid at the same index. Each companion grid therefore needs at least as many
        ' columns as its detail grid.
        For i As Integer = 0 To dgvZonas.Columns.Count - 1
            If i > 1 Then dgvZonas.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
            If i > 1 Then dgvZonasT.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        Next i

        For i As Integer = 0 To dgvClientes.Columns.Count - 1
            If i > 1 Then dgvClientes.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
            If i > 1 Then dgvClientest.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        Next i

        For i As Integer = 0 To dgvArticulos.Columns.Count - 1
            If i > 1 Then dgvArticulos.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
            If i > 1 Then dgvArticulost.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        Next i

        For i As Integer = 0 To dgvvendedores.Columns.Count - 1
            If i > 1 Then dgvvendedores.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
            If i > 1 Then dgvvendedorest.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        Next i

        ' The branch grids start right alignment at index 1 rather than 2.
        For i As Integer = 0 To dgvSucursales.Columns.Count - 1
            If i > 0 Then dgvSucursales.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
            If i > 0 Then dgvSucursalest.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        Next i


        '------------------------ GRID RESUMEN DE FACTURAS'' GRIDS que muestra multi facturas'
        dgvFacturas.Columns(5).DefaultCellStyle.Format = "N2"
        ' These invoice-grid columns are addressed by position: 5 uses N2 and 6 and 7 use
        ' currency. Reordering the designer columns would apply these formats to different data.
        dgvFacturas.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        dgvFacturas.Columns(6).DefaultCellStyle.Format = "C2"
        dgvFacturas.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        dgvFacturas.Columns(7).DefaultCellStyle.Format = "C2"
        dgvFacturas.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        dgvFacturas.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        dgvFacturas.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        dgvFacturas.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        dgvFacturas.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha

        dgvFacturas.Columns("ColFacturasLitros").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        dgvFacturas.Columns("ColFacturasMargen").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        ' The percent format multiplies the stored value by 100, so a margin of 0.25 shows as
        ' 25.00%.
        dgvFacturas.Columns("ColFacturasMargen").DefaultCellStyle.Format = "0.00%"
        dgvFacturas.Columns("ColFacturasMargenC").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        dgvFacturas.Columns("ColFacturasMargenC").DefaultCellStyle.Format = "0.00%"
        dgvFacturas.Columns("ColFacturasCostoC").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight 'alineacion a la derecha
        dgvFacturas.Columns("ColFacturasCostoC").DefaultCellStyle.Format = "C2"

        ' The invoice totals grid uses its own positions: 1 is a number, 2, 3 and 5 are currency,
        ' and 4 and 6 are percentages.
        dgvFacturasT.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvFacturasT.Columns(1).DefaultCellStyle.Format = "N2"
        dgvFacturasT.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvFacturasT.Columns(2).DefaultCellStyle.Format = "C2"
        dgvFacturasT.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvFacturasT.Columns(3).DefaultCellStyle.Format = "C2"

        dgvFacturasT.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvFacturasT.Columns(4).DefaultCellStyle.Format = "0.00%"

        dgvFacturasT.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvFacturasT.Columns(5).DefaultCellStyle.Format = "C2"
        dgvFacturasT.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvFacturasT.Columns(6).DefaultCellStyle.Format = "0.00%"


        ' Only the start date is reset, to day 1 of the current month; the end date keeps its
        ' designer or earlier value.
        dtFechaInicio.Value = New DateTime(Now.Year, Now.Month, 1)

        Cursor = Cursors.WaitCursor
        Call initGraficasyGrids()
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Runs the detail query with the segment, channel, zone and branch filter tables, the currency
    ''' "MXN" and the two dates. Pub_FechayHora_Str formats the start date with mode 1 and the end
    ''' date with mode 2. Each returned record is copied into a fresh dtInfoVts.
    ''' </summary>
    Sub CargarDataTable()
        Dim dr As SqlDataReader
        Dim itotalVentas As Decimal = 0
        Dim dTotalLitros As Decimal = 0

        dr = Conexiones.REP_SP_RPT_VENTAS_DIARIAS_DET(dtVtsSegmentos, dtVtsCanales, dtVtsZonas, dtVtsSucursales, "", "MXN", Pub_FechayHora_Str(dtFechaInicio.Value, 1), Pub_FechayHora_Str(dtFechaFin.Value, 2))
        ' The reader is opened before Try, so if the query call itself throws there is no reader
        ' for Finally to close.
        Try
            ' A new table is built on every load because CrearDtInfoVts adds columns by name.
            ' Running it twice on the same table would throw DuplicateNameException.
            dtInfoVts = New DataTable("dtInfoVts")
            CrearDtInfoVts()

            dtInfoVts.Rows.Clear()


            If dr.HasRows Then
                While dr.Read()
                    RowTemDetalle = dtInfoVts.NewRow()
                    ' Text fields are trimmed, so padded values read from fixed-width columns
                    ' compare and group as equal.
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
                    ' Liters and amounts pass through FormatNumber with two decimals, so they are
                    ' rounded to cents as text before they are converted back into the Double
                    ' columns.
                    RowTemDetalle("Litros") = FormatNumber(dr("Litros"), 2)
                    RowTemDetalle("Importe_sin_IVA") = FormatNumber(dr("Importe_sin_IVA"), 2)
                    RowTemDetalle("Importe_con_IVA") = FormatNumber(dr("Importe_con_IVA"), 2)
                    ' Cost and margin are copied without formatting, and the source field names
                    ' differ from the table's (Importe_Costo goes into Costo).
                    RowTemDetalle("Costo") = dr("Importe_Costo")
                    RowTemDetalle("Margen") = dr("Margen")
                    RowTemDetalle("CostoC") = dr("Importe_CostoC")
                    RowTemDetalle("MargenC") = dr("MargenC")

                    dtInfoVts.Rows.Add(RowTemDetalle)
                    itotalVentas = itotalVentas + dr("Cantidad")
                    dTotalLitros = dTotalLitros + dr("Litros")
                End While
            End If
        Finally
            ' Closing in Finally frees the reader even when a row fails to convert partway through
            ' the loop.
            dr.Close()
        End Try
    End Sub

    Private Sub BtnBuscaClienteConsulta_Click(sender As System.Object, e As System.EventArgs) Handles BtnBuscaClienteConsulta.Click
        ' Any error from the dialog is skipped, and the two text boxes then show whatever the
        ' client globals hold at that point.
        On Error Resume Next
        frmSelCliente.ShowDialog()
        Txtid_cliente.Text = Glb_IdCliente
        TxtNombreCliente.Text = Glb_NombreCliente
    End Sub

    ''' <summary>
    ''' Appends one row to dt for each item selected in the list and returns True if at least one
    ''' was added, or False when nothing is selected. With opt 0 and nLen 3, an item "ABC Norte" is
    ''' stored as "ABC". Any other opt adds rows with no value. Existing rows are not cleared, so
    ''' calling it twice on the same table doubles the entries.
    ''' </summary>
    Private Function ValoresSelecciones(dt As DataTable, lista As ListBox, opt As Integer, Optional nLen As Integer = 0) As Boolean
        Dim bRes As Boolean = False
        For Each valor As String In lista.SelectedItems
            RowTemDetalle = dt.NewRow()
            If opt = 0 Then
                If nLen > 0 Then
                    RowTemDetalle("valor") = Mid(valor, 1, nLen)
                Else
                    RowTemDetalle("valor") = valor
                End If
            Else
            End If
            dt.Rows.Add(RowTemDetalle)
            bRes = True
        Next

        Return bRes
    End Function

    ''' <summary>
    ''' A search clears the stored selection id for the current tab, recomputes the panel code in
    ''' the same way as the load handler, and rebuilds the view. The modal progress dialog is opened
    ''' first and closed only after CargaInfo returns.
    ''' </summary>
    Private Sub btnBuscar_Click(sender As System.Object, e As System.EventArgs) Handles btnBuscar.Click
        Me.miBackWorker.IniciarModal(2)
        If sNomTab = "Zonas" Then
            s_Id_ZonaSel = ""
            Glb_Id_Sucursal = "0"
        End If
        If sNomTab = "Sucursales" Then
            s_id_SucursalSel = ""
            Glb_Id_Sucursal = "1"
        End If
        If sNomTab = "Vendedores" Then
            s_Id_VendedorSel = ""
            Glb_Id_Sucursal = "2"
        End If
        If sNomTab = "Clientes" Then
            s_Id_VendedorSel = ""
            Glb_Id_Sucursal = "3"
        End If
        Call adaptar(Glb_Id_Sucursal, click)
        Cursor = Cursors.WaitCursor
        CargaEmpresas(cmbEmpresas, False)
        Glb_Id_Empresa = "EAGLE"

        Cursor = Cursors.WaitCursor
        initGraficasyGrids()
        CargaInfo()
        Cursor = Cursors.Default
        ' Displays the stored branch selection and the number of branches selected in the list
        ' through the error-message routine.
        MuestraError("sucursalselected: " & s_id_SucursalSel & "SUCURSALESselected: " & lbSucursal.SelectedItems.Count)

        Me.miBackWorker.CancelarModal()

    End Sub

End Class
