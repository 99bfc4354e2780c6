' Drives the drill-down screens of a liters-per-seller report. ConsultarVendedores groups the rows
' of dtInfoVts into one grid row per seller, with totals, best and worst seller, and a chart. Each
' double-click handler saves the chosen key into shared fields (s_id_SucursalSel,
' s_Id_VendedorSel, id_Cliente, id_Articulo), loads the next level, copies the header labels
' forward, sets _panelSelected to that level (2 to 5) and then calls ClearColorPanel and
' CambiarTab. btnAnterior goes back one level and clears the key of the tab being left. The
' ModificarTamaño helpers size the header panels by whether the branch selection is "TODAS".
Imports ThoughtWorks.QRCode.Codec
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Public Class frmLitrosXvendedor
    Inherits System.Windows.Forms.Form

#Region "Methods"
    ''' <summary>
    ''' Fills dgvvendedores with one row per seller, filtered by seller and by branch. For example,
    ''' if sellers A, B and C sold 100, 40 and 70 liters, the best is A with 100, the worst is B
    ''' with 40, and the total is 210 Lts. It also fills the chart and puts the totals in the
    ''' separate grid dgvvendedorest.
    ''' </summary>
    Public Sub ConsultarVendedores()


        ' The grid is cleared first so that the chart loop, the sort and the sumac totals below
        ' see only rows from this query.
        dgvvendedores.Rows.Clear()
        ' Stays "*" (every seller) when the combo shows SELECCIONAR or is blank.
        Dim sIdVendedor As String = "*"
        If CmbVendedores.Text <> "SELECCIONAR" Then

            ' The filter uses the combo's SelectedValue, which is the seller id, and not the name
            ' shown in the combo.
            If Len(Trim(Me.CmbVendedores.Text)) > 0 Then sIdVendedor = CmbVendedores.SelectedValue.ToString()
        End If


        ' sIdVendedor is used as a Like pattern rather than as a plain string, so *, ?, # or brackets
        ' in it act as wildcards.
        Dim query = From x In dtInfoVts
                    Select Id_Zona = x.Field(Of String)("Id_Zona"),
                           Zona = x.Field(Of String)("Zona"),
                           Sucursal = x.Field(Of String)("Sucursal"),
                           id_Vendedor = x.Field(Of String)("ID_Vendedor"),
                           Vendedor = x.Field(Of String)("Vendedor"),
                           Litros = x.Field(Of Double)("Litros"),
                           ImpSinIVA = x.Field(Of Double)("Importe_sin_IVA"),
                           ImpConIVA = x.Field(Of Double)("Importe_con_IVA")
                    Where (id_Vendedor Like sIdVendedor) And (Sucursal = s_id_SucursalSel Or s_id_SucursalSel = "")


        ' The rows are grouped by seller id, and the seller's name comes from the first row of
        ' each group.
        Dim myGroupQuery = query.GroupBy(Function(C) C.id_Vendedor)

        Dim litrosVendedor As Double
        Dim TotalLts As Double = 0

        Dim ImporteSinIVA As Double
        Dim ImporteConIVA As Double = 0

        ' ltMejor starts at 0, so a seller only becomes best with liters above zero. If every
        ' seller has 0 liters, MejorVendedor stays empty.
        Dim ltMejor As Double = 0

        Dim ltPeor As Double = 0

        Dim MejorVendedor As String = ""
        Dim PeorVendedor As String = ""
        ' bandera marks the first group, which sets the starting worst value before any
        ' comparisons are made.
        Dim bandera As Boolean = True

        Dim totalImporte As Double = 0
        For Each nombre In myGroupQuery

            litrosVendedor = nombre.Sum(Function(row) row.Litros)

            ImporteSinIVA = nombre.Sum(Function(row) row.ImpSinIVA)
            ' This holds only the current seller's amount with IVA and is overwritten on every
            ' group. The total shown on screen is totalImporte, which
            ' excludes IVA.
            ImporteConIVA = nombre.Sum(Function(row) row.ImpConIVA)



            ' The column order is id, name, liters, amount without IVA, amount with IVA. The sort
            ' and the sumac calls below refer to indexes 2, 3 and 4 of this order.
            dgvvendedores.Rows.Add({nombre.First.id_Vendedor, nombre.First.Vendedor, litrosVendedor, ImporteSinIVA, ImporteConIVA})
            If ltMejor < litrosVendedor Then
                ltMejor = litrosVendedor
                MejorVendedor = nombre.First.Vendedor.ToString
            End If
            ' On the first group, ltPeor is still 0 and bandera is True, so that group becomes the
            ' worst. After that, bandera stays False and only a smaller liters value replaces it.
            ' With 100, 40 and 70, the worst goes from 100 to 40 and stays there.
            If ltPeor = 0 And bandera Then
                ltPeor = litrosVendedor
                PeorVendedor = nombre.First.Vendedor.ToString
                bandera = False
            Else

                If ltPeor > litrosVendedor Then
                    ltPeor = litrosVendedor
                    PeorVendedor = nombre.First.Vendedor.ToString
                End If

            End If


            ' The running totals add up every group, whether or not it was best or worst.
            TotalLts += litrosVendedor
            totalImporte = totalImporte + ImporteSinIVA
        Next


        ' The "N2" format uses the current culture's separators and always shows two decimals.
        lblLitrosTotales.Text = TotalLts.ToString("N2") & " Lts"
        lblMejorVendedor.Text = MejorVendedor

        lblltsMejorvendedor.Text = ltMejor.ToString("N2") & " Lts"

        lblPeorVendedor.Text = PeorVendedor

        lblltsPeorVendedor.Text = ltPeor.ToString("N2") & " Lts"
        lblVendedorMonto.Text = "$" & totalImporte.ToString("N2")
        ' Both series are emptied so that repeated queries do not pile points onto the previous
        ' chart.
        GraficaVendedores.Series("Vendedor").Points.Clear()
        GraficaVendedores.Series("Precio").Points.Clear()
        If dgvvendedores.Rows.Count > 0 Then
            For Each grilla As DataGridViewRow In dgvvendedores.Rows
                ' The loop stops at the first row whose seller cell holds a single space.
                If grilla.Cells("ColVendedor").Value.ToString = " " Then Exit For
                ' The chart is filled before the sort, so the points follow the grouping order
                ' while the grid ends up sorted by liters.
                GraficaVendedores.Series("Vendedor").Points.AddXY(grilla.Cells("ColVendedor").Value.ToString, grilla.Cells("ColLitros").Value)
                GraficaVendedores.Series("Precio").Points.AddXY(grilla.Cells("ColVendedor").Value.ToString, grilla.Cells("ColPrecio").Value)
            Next

            ' Column index 2 holds the liters, so the sellers are listed from most to fewest
            ' liters.
            dgvvendedores.Sort(dgvvendedores.Columns(2), System.ComponentModel.ListSortDirection.Descending)

            dgvvendedorest.Rows.Clear()
            ' The TOTAL row lives in a separate grid, so it is not moved by the sort above. sumac
            ' receives the indexes of the liters, amount without IVA and amount with IVA columns.
            dgvvendedorest.Rows.Add({"TOTAL", "TOTAL", sumac(dgvvendedores, 2), sumac(dgvvendedores, 3), sumac(dgvvendedores, 4)})
            ' The grid was just cleared, so its last row is the TOTAL row added above.
            dgvvendedorest.Rows(dgvvendedorest.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightYellow
            dgvvendedorest.Rows(dgvvendedorest.Rows.Count - 1).DefaultCellStyle.SelectionBackColor = Color.LightYellow
            dgvvendedorest.Rows(dgvvendedorest.Rows.Count - 1).DefaultCellStyle.SelectionForeColor = Color.Black

            ' The two log entries differ only in their last element, which records whether any
            ' rows were found.
            Dim aLog() As String = {Glb_Usuario, "26", "Lts X Vendedor", "Consulta", "Nivel Vendedor"}
            _classLog.AgregarLog(aLog)
        Else
            Dim aLog() As String = {Glb_Usuario, "26", "Lts X Vendedor", "Consulta", "Nivel Vendedor con error"}
            _classLog.AgregarLog(aLog)
            MsgBox("No se encontraron Registros", MsgBoxStyle.Information, "Informacion")
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Moves back one level. It clears the key of the current tab (sNomTab), then lowers
    ''' _panelSelected. The lowest allowed level depends on Glb_Id_Sucursal: 0 for "1", 2 for "2"
    ''' and 3 for "3". For example, with "2" at level 3 the index becomes 2 and the seller tab is
    ''' shown. At level 2 it would become 1, so it is reset to 2, a message is shown and the sub
    ''' exits.
    ''' </summary>
    Private Sub btnAnterior_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAnterior.Click

        Select Case sNomTab
            Case "Sucursales"
                s_Id_ZonaSel = ""
            Case "Vendedores"
                ' When the seller tab is left, the combo goes back to SELECCIONAR, which makes
                ' ConsultarVendedores query all sellers again.
                CmbVendedores.Text = "SELECCIONAR"
                s_Id_VendedorSel = ""
            Case "Clientes"
                id_Cliente = ""
            Case "FueraDeRango"
                id_Cliente = ""
        End Select

        click = True
        _panelSelected = _panelSelected - 1

        ' Going below level 0 is refused and the index is kept at 0.
        If _panelSelected < 0 Then
            _panelSelected = 0
            MsgBox("Se encuentra visualizando la información de las Zonas, no existe información anterior.  ", MsgBoxStyle.Information, "Error Anterior")


        Else

            If Glb_Id_Sucursal = "1" Then

                ' When this branch reaches level 0, it reloads the zones grid before switching
                ' tabs. It then still reaches the common ClearColorPanel and CambiarTab calls at
                ' the end.
                If _panelSelected < 1 Then
                    RellenarGridZonas()
                    ClearColorPanel()
                    _panelSelected = 0
                    CambiarTab()

                End If


            End If

            If Glb_Id_Sucursal = "2" Then

                If _panelSelected < 2 Then
                    _panelSelected = 2
                    MsgBox("Se encuentra visualizando la información de los vendedores, no existe información anterior.  ", MsgBoxStyle.Information, "Error Anterior")
                    Exit Sub

                End If

            End If

            If Glb_Id_Sucursal = "3" Then

                If _panelSelected < 3 Then
                    _panelSelected = 3
                    MsgBox("Se encuentra visualizando la información de los vendedores, no existe información anterior.  ", MsgBoxStyle.Information, "Error Anterior")
                    Exit Sub

                End If

            End If
            ClearColorPanel()
            CambiarTab()

        End If

    End Sub

    ''' <summary>
    ''' Jumps straight to level 0 without clearing any of the stored keys.
    ''' </summary>
    Private Sub btnTabSucursales_Click(ByVal sender As Object, ByVal e As EventArgs)
        ClearColorPanel()
        _panelSelected = 0
        CambiarTab()
    End Sub

    ''' <summary>
    ''' Divides the invoice header width among the label panels. For example, with a width of 425,
    ''' "TODAS" gives (425-25)/3 = 133.33, which is stored as 133 in three panels and hides the
    ''' branch panel. Any other selection gives 400/4 = 100 for four panels.
    ''' </summary>
    Public Sub ModificarTamañoEtiquetas()
        Dim wSubEtiqueta As Integer = PanelFactEtiquetas.Width

        Select Case s_id_SucursalSel
            Case "TODAS"
                wSubEtiqueta = (wSubEtiqueta - 25) / 3
                PanelFacSucursal.Width = 0
            Case Else
                wSubEtiqueta = (wSubEtiqueta - 25) / 4
                PanelFacSucursal.Width = wSubEtiqueta
        End Select

        PanelFacVendedor.Width = wSubEtiqueta
        PanelFacCliente.Width = wSubEtiqueta
        PanelFacArticulo.Width = wSubEtiqueta
    End Sub

    ''' <summary>
    ''' The company id is taken from the combo's text, not from its SelectedValue.
    ''' </summary>
    Private Sub cmbEmpresas_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Glb_Id_Empresa = cmbEmpresas.Text
    End Sub

    ''' <summary>
    ''' Shows the branches tab and collapses the zone button by setting its width to 0.
    ''' </summary>
    Public Sub OcultarComponentesZona()

        SSTab.SelectedTab = TabSucursales

        PanelSelectedZonas.BackColor = bgcolor

        PanelBtnZonas.Width = 0
        LblSucursalVendedor.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the sellers tab and sets every branch panel width to 0, so no branch column appears in
    ''' the later headers.
    ''' </summary>
    Public Sub OcultarComponentesSucursal()

        SSTab.SelectedTab = TabVendedores

        PanelSelectedVendedores.BackColor = bgcolor
        btnTabVendedores.Cursor = Cursors.Hand

        PanelBtnSucursal.Width = 0
        LblSucursalVendedor.Visible = False

        PanelCliSucursal.Width = 0
        PanelArtSucursal.Width = 0
        PanelFacSucursal.Width = 0

    End Sub

    ''' <summary>
    ''' Under "TODAS", the seller label takes the full width minus 10 and the branch label is
    ''' hidden. Otherwise, the seller label gets whatever width the branch label leaves.
    ''' </summary>
    Public Sub ModificarTamañoEtiquetasClientes()
        Dim wSubEtiqueta As Integer = PanelEtiquetasCliente.Width

        Select Case s_id_SucursalSel
            Case "TODAS"
                wSubEtiqueta = wSubEtiqueta - 10
                PanelCliSucursal.Width = 0
                PanelCliVendedor.Width = wSubEtiqueta
            Case Else
                PanelCliVendedor.Width = wSubEtiqueta - PanelCliSucursal.Width
        End Select

    End Sub

    ''' <summary>
    ''' For example, with a width of 320, "TODAS" gives (320-20)/2 = 150 each to the seller and
    ''' client panels. Any other selection gives 300/3 = 100 each to three panels.
    ''' </summary>
    Public Sub ModificarTamañoEtiquetasArticulos()
        Dim wSubEtiqueta As Integer = PanelEtiquetasArticulos.Width

        Select Case s_id_SucursalSel
            Case "TODAS"
                wSubEtiqueta = (wSubEtiqueta - 20) / 2
                PanelArtSucursal.Width = 0
                PanelArtVendedor.Width = wSubEtiqueta
                PanelArtCliente.Width = wSubEtiqueta
            Case Else
                wSubEtiqueta = (wSubEtiqueta - 20) / 3
                PanelArtSucursal.Width = wSubEtiqueta
                PanelArtVendedor.Width = wSubEtiqueta
                PanelArtCliente.Width = wSubEtiqueta
        End Select

    End Sub

    ''' <summary>
    ''' Drills from a branch row down to its sellers. The branch has to be stored in
    ''' s_id_SucursalSel before ConsultarVendedores runs, because its filter reads that field.
    ''' </summary>
    Private Sub dgvSucursales_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvSucursales.CellDoubleClick

        ' Any runtime error jumps to errores, which restores the cursor, closes the modal and shows
        ' the error.
        On Error GoTo errores
        miBackWorker.IniciarModal(2)
        ' Clearing both selections first means that if the click is rejected, no branch or seller
        ' filter is left over from an earlier drill-down.
        s_id_SucursalSel = ""
        s_Id_VendedorSel = ""
        click = True
        glb_iOpc_Click = 2

        On Error GoTo errores

        Dim row As Integer = e.RowIndex

        ' A header cell gives a negative row index. That jump reaches errores with Err.Number 0,
        ' so only the cursor and modal cleanup runs.
        If row < 0 Then
            GoTo errores
        End If

        Cursor = Cursors.WaitCursor

        s_id_SucursalSel = dgvSucursales.Rows.Item(row).Cells("ColNomSucursal").Value

        ' The TOTAL row is not a branch, so double-clicking it only runs the cleanup.
        If s_id_SucursalSel = "TOTAL" Then
            GoTo errores
        End If

        Dim rowIndex = dgvSucursales.CurrentCell.RowIndex

        If rowIndex <= (dgvSucursales.Rows.Count - 1) And dgvSucursales.Rows.Count >= 1 Then

            ' Only a double-click on the branch name column drills down. Other columns just run
            ' the cleanup.
            If dgvSucursales.Columns(e.ColumnIndex).Name.Trim = "ColNomSucursal" Then

                iCtrlVendedores = 1
                ConsultarVendedores()
                LblSucursalVendedor.Text = s_id_SucursalSel
                ClearColorPanel()
                _panelSelected = 2
                CambiarTab()

            End If

        End If

        Cursor = Cursors.Default
        miBackWorker.CancelarModal()
        Exit Sub
errores:
        Cursor = Cursors.Default
        miBackWorker.CancelarModal()
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, Me.Text)
    End Sub

    ''' <summary>
    ''' Drills from a seller row down to that seller's clients. Without an Exit Sub, the normal path
    ''' also falls into errores, where Err.Number is 0, so only the cleanup runs.
    ''' </summary>
    Private Sub dgvvendedores_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvvendedores.CellDoubleClick


        On Error GoTo errores
        miBackWorker.IniciarModal(2)
        s_Id_VendedorSel = ""
        click = True
        glb_iOpc_Click = 2

        On Error GoTo errores

        Dim row As Integer = e.RowIndex

        If row < 0 Then
            GoTo errores
        End If

        Cursor = Cursors.WaitCursor

        ' The cells are read before the column check, so a double-click on any column updates the
        ' stored seller and the combo text.
        s_Id_VendedorSel = dgvvendedores.Rows.Item(row).Cells("ColIdVendedor").Value
        Dim nombreVendedor As String = dgvvendedores.Rows.Item(row).Cells("ColVendedor").Value
        Dim litrosVendidos As Double = dgvvendedores.Rows.Item(row).Cells("ColLitros").Value

        CmbVendedores.Text = nombreVendedor

        Dim rowIndex = dgvvendedores.CurrentCell.RowIndex

        If rowIndex <= (dgvvendedores.Rows.Count - 1) And dgvvendedores.Rows.Count >= 1 Then

            If dgvvendedores.Columns(e.ColumnIndex).Name.Trim = "ColVendedor" Then
                ' The chart points below read the bucket values CeroDocientos through MasTresMil
                ' after ConsultarClientes has run.
                ConsultarClientes()
                ClearColorPanel()
                _panelSelected = 3
                ModificarTamañoEtiquetasClientes()
                CambiarTab()

                ' The seller header inherits the branch label from the seller tab, so the chosen
                ' path carries forward.
                lblSucursalCliente.Text = LblSucursalVendedor.Text
                lblvendedor.Text = nombreVendedor
                lblLtsClientes.Text = String.Concat(litrosVendidos.ToString("N2"), " Lts")

                GraficaClientes.Series("Cliente").Points.Clear()

                ' Five liter ranges from 0 to 3000 and above; each point is labelled with its
                ' range.
                GraficaClientes.Series("Cliente").Points.AddXY("De 0 a 200", CeroDocientos)
                GraficaClientes.Series("Cliente").Points.AddXY("De 201 a 500", DocientosQuinientos)
                GraficaClientes.Series("Cliente").Points.AddXY("De 501 a 1000", QuinientosMil)
                GraficaClientes.Series("Cliente").Points.AddXY("De 1001 a 3000", MilTresMil)
                GraficaClientes.Series("Cliente").Points.AddXY("De 3001 en adelante", MasTresMil)
            End If

        End If


errores:
        Cursor = Cursors.Default
        miBackWorker.CancelarModal()
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, Me.Text)

    End Sub

    ''' <summary>
    ''' Drills from a client row down to the articles sold to that client. A negative row index or
    ''' the TOTAL row leads only to the cleanup in errores.
    ''' </summary>
    Private Sub dgvClientes_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvClientes.CellDoubleClick

        On Error GoTo errores

        miBackWorker.IniciarModal(2)
        click = True
        glb_iOpc_Click = 2

        On Error GoTo errores

        Dim row As Integer = e.RowIndex

        If row < 0 Then
            GoTo errores
        End If

        Cursor = Cursors.WaitCursor

        id_Cliente = dgvClientes.Rows.Item(row).Cells("Col_id_cliente").Value

        If id_Cliente = "TOTAL" Then
            GoTo errores
        End If


        Dim cliente As String = dgvClientes.Rows.Item(row).Cells("ColCliente").Value
        Dim litros As Double = dgvClientes.Rows.Item(row).Cells("ColClienteLitros").Value

        Dim rowIndex = dgvClientes.CurrentCell.RowIndex

        If rowIndex <= (dgvClientes.Rows.Count - 1) And dgvClientes.Rows.Count >= 1 Then

            If dgvClientes.Columns(e.ColumnIndex).Name.Trim = "ColCliente" Then

                ConsultarArticulos()
                ClearColorPanel()
                _panelSelected = 4

                ' The labels are copied from the client tab's labels, so the article header
                ' repeats the branch, seller and client chosen earlier.
                lblSucursalArt.Text = lblSucursalCliente.Text
                lblVendedorArt.Text = lblvendedor.Text
                lblNombreCliente.Text = cliente
                lblLitrosCliente.Text = String.Concat(litros.ToString("N2"), " Lts")

                ' The panels are resized before CambiarTab shows the articles tab.
                ModificarTamañoEtiquetasArticulos()
                CambiarTab()

                GraficaArticulos.Series("Articulos").Points.Clear()
                GraficaArticulos.Series("Precio").Points.Clear()

                For Each grilla As DataGridViewRow In dgvArticulos.Rows
                    ' As in the seller chart, the loop stops at the first row whose article cell
                    ' is a single space.
                    If grilla.Cells("ColArticulo").Value.ToString = " " Then Exit For
                    GraficaArticulos.Series("Articulos").Points.AddXY(grilla.Cells("ColArticulo").Value.ToString, grilla.Cells("ColArticuloLitros").Value)
                    GraficaArticulos.Series("Precio").Points.AddXY(grilla.Cells("ColArticulo").Value.ToString, grilla.Cells("ColArticuloImporte").Value)
                Next

            End If

        End If


errores:
        Cursor = Cursors.Default
        miBackWorker.CancelarModal()
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, Me.Text)

    End Sub

    ''' <summary>
    ''' Drills from an article row down to its invoices. Unlike the other handlers, this one never
    ''' opens the modal, so errores only resets the cursor and reports the error.
    ''' </summary>
    Private Sub dgvArticulos_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvArticulos.CellDoubleClick

        On Error GoTo errores


        glb_iOpc_Click = 2

        Dim row As Integer = e.RowIndex
        Dim descripcion As String = ""

        If row < 0 Then
            ' A header row exits before the wait cursor is set, so there is nothing to restore.
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        id_Articulo = dgvArticulos.Rows.Item(row).Cells("ColArticulo").Value

        If id_Articulo = "TOTAL" Then
            GoTo errores
        End If


        descripcion = dgvArticulos.Rows.Item(row).Cells("ColArticuloDescripcion").Value

        Dim rowIndex = dgvArticulos.CurrentCell.RowIndex

        If rowIndex <= (dgvArticulos.Rows.Count - 1) And dgvArticulos.Rows.Count >= 1 Then

            ' A double-click on either the article code column or the description column drills
            ' down.
            If dgvArticulos.Columns(e.ColumnIndex).Name.Trim = "ColArticulo" Or dgvArticulos.Columns(e.ColumnIndex).Name.Trim = "ColArticuloDescripcion" Then

                ConsultarFacturas()
                ClearColorPanel()
                _panelSelected = 5


                lblFacSucursal.Text = lblSucursalCliente.Text
                lblFacVendedor.Text = lblvendedor.Text
                lblFacCliente.Text = lblNombreCliente.Text
                lblFacArticulo.Text = id_Articulo
                lblFacDescripcion.Text = descripcion

                CambiarTab()
                ' The sizing runs after the tab switch, and its split depends on s_id_SucursalSel
                ' as set by the branch drill-down.
                ModificarTamañoEtiquetas()
            End If

        End If


errores:
        Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, Me.Text)
    End Sub

End Class
