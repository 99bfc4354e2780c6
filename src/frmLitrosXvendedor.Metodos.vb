Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmLitrosXvendedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the page of _panelSelected (0 zonas ... 5 facturas) through the iSelectTab gate of
    ''' SSTab_Selecting, marks its header and adapts the filters to that level.
    ''' </summary>
    Sub CambiarTab()
        iSelectTab = 1
        ' A value outside 0 to 5 matches no case, so the tab and markers stay as they are, but
        ' Adaptar still runs.
        Select Case _panelSelected
            Case 0
                SSTab.SelectedTab = TabZonas
                PanelSelectedZonas.BackColor = bgcolor
            Case 1
                SSTab.SelectedTab = TabSucursales
                PanelSelectedSucursales.BackColor = bgcolor
            Case 2
                SSTab.SelectedTab = TabVendedores
                PanelSelectedVendedores.BackColor = bgcolor
            Case 3
                SSTab.SelectedTab = TabClientes
                PanelSelectedClientes.BackColor = bgcolor
            Case 4
                SSTab.SelectedTab = TabArticulos
                PanelSelectedArticulos.BackColor = bgcolor
            Case 5
                SSTab.SelectedTab = TabFacturas
                PanelSelectedFacturas.BackColor = bgcolor
        End Select
        ' The drill-down handlers and the back button set click to True before calling here, and
        ' Adaptar receives that flag with the level.
        Adaptar(_panelSelected, click)
    End Sub

    ''' <summary>
    ''' Callers run this before CambiarTab, so only the new level's marker stays coloured.
    ''' </summary>
    Sub ClearColorPanel()
        PanelSelectedZonas.BackColor = Color.Transparent
        PanelSelectedSucursales.BackColor = Color.Transparent
        PanelSelectedVendedores.BackColor = Color.Transparent
        PanelSelectedClientes.BackColor = Color.Transparent
        PanelSelectedArticulos.BackColor = Color.Transparent
        PanelSelectedFacturas.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Empties every grid, totals grid and chart, colours the series and shows the page of the
    ''' level the form works at.
    ''' </summary>
    Sub initGraficasyGrids()
        ' Each totals grid is cleared with its detail grid, so no TOTAL row from an earlier query
        ' is left.
        For Each dgv As DataGridView In {dgvZonas, dgvZonasT, dgvSucursales, dgvSucursalest, dgvvendedores, dgvvendedorest,
                                         dgvClientes, dgvClientest, dgvArticulos, dgvArticulost, dgvFacturas, dgvFacturasT}
            dgv.Rows.Clear()
        Next
        For Each grafica As Chart In {GraficaZonas, GraficaSucursal, GraficaVendedores, GraficaClientes, GraficaArticulos}
            For Each serie As Series In grafica.Series
                serie.Points.Clear()
                ' Any series not named Precio gets MyBlue.
                serie.Color = If(serie.Name = "Precio", MyGreen, MyBlue)
            Next
        Next
        ClearColorPanel()
        ' Shows whatever level _panelSelected already holds. The value is not reset here.
        CambiarTab()
    End Sub

    ''' <summary>
    ''' The clients of the selected seller (or of the seller chosen in the combo, or all of them),
    ''' sorted by litres, with their totals row; counts them by litre range for the seller
    ''' drill-down's chart.
    ''' </summary>
    Sub ConsultarClientes()
        dgvClientes.Rows.Clear()
        dgvClientest.Rows.Clear()
        ' These five counters are reset on every call. The seller double-click handler charts them
        ' after this sub returns.
        CeroDocientos = 0 : DocientosQuinientos = 0 : QuinientosMil = 0 : MilTresMil = 0 : MasTresMil = 0

        ' With no seller chosen by drill-down, a real choice in the combo becomes the filter and
        ' stays in s_Id_VendedorSel, so the article and invoice queries use it too. A blank combo
        ' or SELECCIONAR leaves it empty and every seller counts.
        If s_Id_VendedorSel = "" And CmbVendedores.Text <> "SELECCIONAR" And Len(Trim(CmbVendedores.Text)) > 0 Then
            s_Id_VendedorSel = CmbVendedores.SelectedValue.ToString()
        End If

        ' When s_Id_VendedorSel is empty, the Or lets every row through, and a client sold by
        ' several sellers becomes one group.
        Dim query = From x In dtInfoVts
                    Where x.Field(Of String)("ID_Vendedor") = s_Id_VendedorSel Or s_Id_VendedorSel = ""
                    Group x By IdCliente = x.Field(Of String)("ID_Cliente") Into Grupo = Group

        Dim ltsTotal As Double = 0
        Dim importeTotal As Double = 0
        For Each cliente In query
            Dim lts As Double = cliente.Grupo.Sum(Function(r) r.Field(Of Double)("Litros"))
            Dim importe As Double = cliente.Grupo.Sum(Function(r) r.Field(Of Double)("Importe_sin_IVA"))
            ' The client name comes from the group's first row.
            dgvClientes.Rows.Add(cliente.IdCliente, cliente.Grupo.First.Field(Of String)("Cliente"), lts, importe,
                                 cliente.Grupo.Sum(Function(r) r.Field(Of Double)("Importe_con_IVA")))
            ' The upper bounds are inclusive: 200 litres counts in the first range, 200.5 in the
            ' second, 3000 in the fourth and 3000.01 in the last.
            If lts <= 200 Then
                CeroDocientos += 1
            ElseIf lts <= 500 Then
                DocientosQuinientos += 1
            ElseIf lts <= 1000 Then
                QuinientosMil += 1
            ElseIf lts <= 3000 Then
                MilTresMil += 1
            Else
                MasTresMil += 1
            End If
            ltsTotal += lts
            importeTotal += importe
        Next

        ' Both labels are set even when nothing matched, and then they show 0.00.
        lblClienteTotalLts.Text = ltsTotal.ToString("N2") & " Lts"
        lblClienteTotalPrecio.Text = "$ " & importeTotal.ToString("N2")

        If dgvClientes.Rows.Count > 0 Then
            ' Column 2 holds litres. The totals row lives in dgvClientest, so this sort never
            ' moves it.
            dgvClientes.Sort(dgvClientes.Columns(2), System.ComponentModel.ListSortDirection.Descending)
            dgvClientest.Rows.Add("TOTAL", "TOTAL", sumac(dgvClientes, 2), sumac(dgvClientes, 3), sumac(dgvClientes, 4))
            dgvClientest.Rows(0).DefaultCellStyle.BackColor = Color.LightYellow
            dgvClientest.Rows(0).DefaultCellStyle.SelectionBackColor = Color.LightYellow
            dgvClientest.Rows(0).DefaultCellStyle.SelectionForeColor = Color.Black
            ' Only a query that returns rows is logged. An empty result shows the message instead.
            _classLog.AgregarLog({Glb_Usuario, "26", "Lts X Cliente", "Consulta", "Nivel Cliente"})
        Else
            MsgBox("No se encontraron Registros", MsgBoxStyle.Information, "Informacion")
        End If
    End Sub

    ''' <summary>
    ''' The articles id_Cliente bought (from the selected seller, when there is one), sorted by
    ''' litres, with their totals row.
    ''' </summary>
    Sub ConsultarArticulos()
        dgvArticulos.Rows.Clear()
        dgvArticulost.Rows.Clear()

        ' id_Cliente must match exactly. The seller condition works as in ConsultarClientes.
        Dim query = From x In dtInfoVts
                    Where x.Field(Of String)("ID_Cliente") = id_Cliente And (x.Field(Of String)("ID_Vendedor") = s_Id_VendedorSel Or s_Id_VendedorSel = "")
                    Group x By Articulo = x.Field(Of String)("Articulo") Into Grupo = Group

        Dim ltsTotal As Double = 0
        Dim importeTotal As Double = 0
        For Each art In query
            Dim lts As Double = art.Grupo.Sum(Function(r) r.Field(Of Double)("Litros"))
            Dim importe As Double = art.Grupo.Sum(Function(r) r.Field(Of Double)("Importe_sin_IVA"))
            ' The description and ArticuloR come from the group's first row.
            dgvArticulos.Rows.Add(art.Articulo, art.Grupo.First.Field(Of String)("Descripcion"), lts, importe,
                                  art.Grupo.Sum(Function(r) r.Field(Of Double)("Importe_con_IVA")), art.Grupo.First.Field(Of String)("ArticuloR"))
            ltsTotal += lts
            importeTotal += importe
        Next

        lblArticulosTotalLts.Text = ltsTotal.ToString("N2") & " Lts"
        lblArticulosTotalPrecio.Text = "$ " & importeTotal.ToString("N2")

        ' An empty result leaves both grids empty and shows no message.
        If dgvArticulos.Rows.Count > 0 Then
            dgvArticulos.Sort(dgvArticulos.Columns(2), System.ComponentModel.ListSortDirection.Descending)
            dgvArticulost.Rows.Add("TOTAL", "TOTAL", sumac(dgvArticulos, 2), sumac(dgvArticulos, 3), sumac(dgvArticulos, 4), "")
            dgvArticulost.Rows(0).DefaultCellStyle.BackColor = Color.LightYellow
            dgvArticulost.Rows(0).DefaultCellStyle.SelectionBackColor = Color.LightYellow
            dgvArticulost.Rows(0).DefaultCellStyle.SelectionForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' The invoice lines of id_Articulo sold to id_Cliente (by the selected seller, when there is
    ''' one), with their totals row; margins are fractions of the amount without tax.
    ''' </summary>
    Sub ConsultarFacturas()
        dgvFacturas.Rows.Clear()
        dgvFacturasT.Rows.Clear()

        ' Order By with no direction sorts ascending, so the oldest invoice is listed first.
        Dim query = From x In dtInfoVts
                    Where x.Field(Of String)("ID_Cliente") = id_Cliente And x.Field(Of String)("Articulo") = id_Articulo And
                          (x.Field(Of String)("ID_Vendedor") = s_Id_VendedorSel Or s_Id_VendedorSel = "")
                    Order By x.Field(Of Date)("Fecha_Fact")

        For Each x In query
            ' Only the four cost and margin values go through CDbl. The rest are added as stored.
            dgvFacturas.Rows.Add(x("Sucursal"), x("Movimiento_Fact"), x("Fecha_Fact"), x("Folio"), x("TipoDocto"), x("Litros"), x("Importe_sin_IVA"),
                                 CDbl(x("Costo")), CDbl(x("Margen")), CDbl(x("CostoC")), CDbl(x("MargenC")), x("Movimiento_ReFact"), x("Fecha_ReFact"))
        Next

        If dgvFacturas.Rows.Count > 0 Then
            ' Columns 6, 7 and 9 hold the amount without tax, the cost and the second cost, in the
            ' order of the Rows.Add above.
            Dim importe As Double = sumac(dgvFacturas, 6)
            Dim costo As Double = sumac(dgvFacturas, 7)
            Dim costoC As Double = sumac(dgvFacturas, 9)
            ' The total margins are recomputed from the summed amounts rather than added up line
            ' by line. For example, amount 1000 and cost 800 give (1000-800)/1000 = 0.2. A zero
            ' amount gives 0 instead of dividing by zero.
            dgvFacturasT.Rows.Add("TOTAL", sumac(dgvFacturas, 5), importe, costo, If(importe = 0, 0, (importe - costo) / importe),
                                  costoC, If(importe = 0, 0, (importe - costoC) / importe))
            dgvFacturasT.Rows(0).DefaultCellStyle.BackColor = Color.LightYellow
            dgvFacturasT.Rows(0).DefaultCellStyle.SelectionBackColor = Color.LightYellow
            dgvFacturasT.Rows(0).DefaultCellStyle.SelectionForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' The sum of a grid's column.
    ''' </summary>
    Function sumac(dgv As DataGridView, iColumna As Integer) As Double
        Dim dTotal As Double = 0
        For Each fila As DataGridViewRow In dgv.Rows
            ' CDbl turns an empty cell (Nothing) into 0. Text that is not a number raises an
            ' error, which the drill-down handlers' On Error blocks catch when they are the
            ' caller.
            dTotal += CDbl(fila.Cells(iColumna).Value)
        Next
        Return dTotal
    End Function

End Class
