' Partial form code that sets up the filter panel for whichever level is chosen by opc, recorded
' in sNomTab as Zonas, Sucursales, Vendedores, Clientes or "Fuera De rango". Adaptar shows, hides,
' enables and reloads the region, zone, branch, segment, channel and vendor controls. It then
' rebuilds the dtVts* selection tables through ValoresSelecciones so each table matches what its
' list box has selected. Adaptar reads state shared with the rest of the form: the click flag,
' which it clears on exit, _panelSelected, s_Id_ZonaSel, s_id_SucursalSel and the NetVariables
' globals glb_iOpc_Click and Glb_Id_Sucursal. The check-box and list-box handlers keep each "all"
' check box in step with its list and refresh that list's selection table on every change. The
' grid and chart check boxes collapse matching panels across five split containers.
Partial Public Class frmLitrosXvendedor
    Inherits System.Windows.Forms.Form

    Private Sub Adaptar(opc As Integer, instaclick As Boolean)
        Dim vr As Boolean = False
        ' The layout part of Adaptar only runs while the form-level click flag is True. The flag
        ' is cleared at the end of this method, so a later call that has not set it again only
        ' re-runs the enable/disable block that follows this If.
        If click = True Then
            ' Any glb_iOpc_Click other than 1 locks search, dates, company, vendor and branch
            ' filters and offers the back button; 1 does the opposite. The block after this If can
            ' still override these states.
            If NetVariables.glb_iOpc_Click <> 1 Then
                btnAnterior.Enabled = True
                btnBuscar.Enabled = False
                gbFechas.Enabled = False
                cmbEmpresas.Enabled = False
                CmbVendedores.Enabled = False
                ChkSucursales.Enabled = False
            Else
                btnBuscar.Enabled = True
                gbFechas.Enabled = True
                cmbEmpresas.Enabled = True
                CmbVendedores.Enabled = True
                ChkSucursales.Enabled = True
                btnAnterior.Enabled = False
            End If

            If opc = 0 Then
                sNomTab = "Zonas"
                'Oculto las demas tablas:
                lbRegion.Visible = True
                labelRegion.Visible = True
                ChkRegiones.Visible = True
                lbSegmentos.Visible = True
                lbCanales.Visible = True
                ChkSegmentos.Visible = True
                ChkCanales.Visible = True
                la2.Visible = False
                ChkSucursales.Visible = False
                lbSucursal.Visible = False
                la1.Visible = True
                ChkZonas.Visible = True
                lbZona.Visible = True
                lblVendedores.Visible = False
                CmbVendedores.Visible = False
                Label15.Visible = True
                cmbEmpresas.Visible = True
                btnBuscar.Visible = True
                gbFechas.Visible = True

                ' The Zonas level hides the branch list, so any branch selection left in
                ' dtVtsSucursales is discarded here.
                If dtVtsSucursales.Rows.Count <> 0 Then
                    dtVtsSucursales.Clear()
                End If
                If NetVariables.glb_iOpc_Click = 1 Then
                    lbRegion.Items.Clear()
                    lbZona.Items.Clear()
                    ' Regions are refilled before seleccionarTodo runs, so the select-all acts on
                    ' the freshly loaded items.
                    Conexiones.RellenarListaRegiones(lbRegion)
                    seleccionarTodo(lbRegion)
                    seleccionarTodo(lbSucursal)
                    seleccionarTodo(lbZona)
                Else
                End If
                ' Whatever glb_iOpc_Click is, the Zonas level leaves every filter list and its
                ' check box enabled.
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
            If opc = 1 Then
                sNomTab = "Sucursales"
                'Oculto las demas tablas:
                lbRegion.Visible = True
                labelRegion.Visible = True
                ChkRegiones.Visible = True
                la2.Visible = True
                ChkSucursales.Visible = True
                lbSucursal.Visible = True
                la1.Visible = True
                ChkZonas.Visible = True
                lbZona.Visible = True
                lblVendedores.Visible = False
                CmbVendedores.Visible = False
                Label15.Visible = True
                cmbEmpresas.Visible = True
                btnBuscar.Visible = True
                gbFechas.Visible = True
                lbSegmentos.Visible = True
                lbCanales.Visible = True
                ChkSegmentos.Visible = True
                ChkCanales.Visible = True

                ' The region and zone tables are rebuilt from the current list selections first,
                ' before this level reloads or narrows them. Zones pass 2 as the last
                ' ValoresSelecciones argument where regions and branches pass 0.
                dtVtsRegiones.Rows.Clear()
                ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 0)
                dtVtsZonas.Rows.Clear()
                ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)
                dtVtsSucursales.Rows.Clear()
                If NetVariables.glb_iOpc_Click = 1 Then
                    Conexiones.RellenarListaRegiones(lbRegion)
                    ValoresSelecciones(dtVtsSucursales, lbSucursal, 0, 0)
                    seleccionarTodo(lbRegion)
                    seleccionarTodo(lbZona)
                    seleccionarTodo(lbSucursal)

                    ' After the lists are reloaded and all their items selected, the tables are
                    ' rebuilt a second time. They then reflect the new selections rather than the
                    ' ones captured just above.
                    dtVtsRegiones.Rows.Clear()
                    ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 0)
                    dtVtsZonas.Rows.Clear()
                    ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)
                Else
                    ' Outside glb_iOpc_Click = 1, every filter is locked and the lists are
                    ' narrowed to the zone and branch remembered in s_Id_ZonaSel and
                    ' s_id_SucursalSel.
                    lbRegion.Enabled = False
                    lbZona.Enabled = False
                    ChkRegiones.Enabled = False
                    ChkZonas.Enabled = False
                    ChkSucursales.Enabled = False
                    lbSucursal.Enabled = False
                    lbSegmentos.Enabled = False
                    ChkSegmentos.Enabled = False
                    lbCanales.Enabled = False
                    ChkCanales.Enabled = False
                    If s_Id_ZonaSel <> "" Then 'si se selecciono una zona
                        If lbZona.Items.Count <> 0 Then
                            seleccionarUno(lbZona, s_Id_ZonaSel, "Zona")
                        End If
                    End If
                    Dim dt As New DataTable
                    Dim column As New DataColumn("ID", GetType(Integer))
                    dt.Columns.Add(column)
                    ' An empty s_id_SucursalSel means no single branch was chosen. In that case
                    ' every listed branch is selected instead, provided the list is not empty.
                    If s_id_SucursalSel <> "" Then 'si se selecciono una sucursal
                        seleccionarUno(lbSucursal, s_id_SucursalSel, "Sucursal")
                    Else
                        If lbSucursal.Items.Count <> 0 Then
                            seleccionarTodo(lbSucursal)
                        End If
                    End If
                End If
            End If
            If opc = 2 Then
                sNomTab = "Vendedores"
                lbRegion.Visible = True
                labelRegion.Visible = True
                ChkRegiones.Visible = True
                la2.Visible = True
                ChkSucursales.Visible = True
                lbSucursal.Visible = True
                la1.Visible = True
                ChkZonas.Visible = True
                lbZona.Visible = True
                lblVendedores.Visible = True
                CmbVendedores.Visible = True
                Label15.Visible = True
                cmbEmpresas.Visible = True
                btnBuscar.Visible = True
                gbFechas.Visible = True
                lbSegmentos.Visible = True
                lbCanales.Visible = True
                ChkSegmentos.Visible = True
                ChkCanales.Visible = True

                If NetVariables.glb_iOpc_Click = 1 Then
                    lbRegion.Items.Clear()
                    Conexiones.RellenarListaRegiones(lbRegion)
                    dtVtsRegiones.Rows.Clear()
                    lbZona.Items.Clear()
                    dtVtsZonas.Rows.Clear()
                    dtVtsSucursales.Rows.Clear()
                    seleccionarTodo(lbRegion)
                    seleccionarTodo(lbZona)
                    seleccionarTodo(lbSucursal)
                    ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 0)
                    ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)
                    ValoresSelecciones(dtVtsSucursales, lbSucursal, 0, 0)
                    Call Conexiones.pubRellenarCboVendedoresOrdenAlfabetico(CmbVendedores, True)
                Else
                    lbRegion.Enabled = False
                    lbZona.Enabled = False
                    ChkRegiones.Enabled = False
                    ChkZonas.Enabled = False
                    ChkSucursales.Enabled = False
                    lbSucursal.Enabled = False
                    ' At the Vendedores level the vendor combo follows the form's own Enabled
                    ' state, while the Clientes level below forces it off.
                    CmbVendedores.Enabled = Me.Enabled
                    lbSegmentos.Enabled = False
                    ChkSegmentos.Enabled = False
                    lbCanales.Enabled = False
                    ChkCanales.Enabled = False
                    ' The remembered branch is only selected when the list has items.
                    ' dtVtsSucursales is rebuilt afterwards either way, from whatever ends up
                    ' selected.
                    If lbSucursal.Items.Count <> 0 Then
                        seleccionarUno(lbSucursal, s_id_SucursalSel, "Sucursal")
                    End If
                    ValoresSelecciones(dtVtsSucursales, lbSucursal, 0, 0)
                End If

            End If
            If opc = 3 Then
                sNomTab = "Clientes"
                lbRegion.Visible = True
                labelRegion.Visible = True
                ChkRegiones.Visible = True
                lbSegmentos.Visible = True
                lbCanales.Visible = True
                ChkSegmentos.Visible = True
                ChkCanales.Visible = True
                la2.Visible = True
                ChkSucursales.Visible = True
                lbSucursal.Visible = True
                la1.Visible = True
                ChkZonas.Visible = True
                lbZona.Visible = True
                lblVendedores.Visible = True
                CmbVendedores.Visible = True
                Label15.Visible = True
                cmbEmpresas.Visible = True
                btnBuscar.Visible = True
                gbFechas.Visible = True

                If NetVariables.glb_iOpc_Click = 1 Then
                    lbRegion.Items.Clear()
                    Conexiones.RellenarListaRegiones(lbRegion)
                    dtVtsRegiones.Rows.Clear()
                    lbZona.Items.Clear()
                    dtVtsZonas.Rows.Clear()
                    dtVtsSucursales.Rows.Clear()
                    seleccionarTodo(lbRegion)
                    seleccionarTodo(lbZona)
                    seleccionarTodo(lbSucursal)
                    ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 0)
                    ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)
                    ValoresSelecciones(dtVtsSucursales, lbSucursal, 0, 0)
                    Call Conexiones.pubRellenarCboVendedoresOrdenAlfabetico(CmbVendedores, True)
                Else
                    lbRegion.Enabled = False
                    lbZona.Enabled = False
                    ChkRegiones.Enabled = False
                    ChkZonas.Enabled = False
                    ChkSucursales.Enabled = False
                    lbSucursal.Enabled = False
                    CmbVendedores.Enabled = False
                    lbSegmentos.Enabled = False
                    ChkSegmentos.Enabled = False
                    lbCanales.Enabled = False
                    ChkCanales.Enabled = False

                    ' The Clientes level keeps the current branch selection as is and only
                    ' refreshes its table from it.
                    ValoresSelecciones(dtVtsSucursales, lbSucursal, 0, 0)
                End If

            End If
            ' Any opc above 3 hides every filter control. A negative opc matches none of these
            ' branches, so sNomTab and the controls keep their previous state.
            If opc > 3 Then
                sNomTab = "Fuera De rango"
                lblVendedores.Visible = False
                CmbVendedores.Visible = False
                btnBuscar.Visible = False
                gbFechas.Visible = False
                Label15.Visible = False
                cmbEmpresas.Visible = False
                lbRegion.Visible = False
                labelRegion.Visible = False
                ChkRegiones.Visible = False
                la1.Visible = False
                la2.Visible = False
                lbZona.Visible = False
                lbSucursal.Visible = False
                ChkSucursales.Visible = False
                ChkZonas.Visible = False
                lbSegmentos.Visible = False
                lbCanales.Visible = False
                ChkSegmentos.Visible = False
                ChkCanales.Visible = False

            End If

            If _panelSelected = NetVariables.Glb_Id_Sucursal Then
                btnBuscar.Enabled = True
            End If
        End If
        ' This block runs whether or not click was set. When the selected panel matches
        ' Glb_Id_Sucursal, it re-enables every filter control and disables back, overriding any
        ' locking done above. Otherwise it only turns search off and back on.
        If NetVariables.Glb_Id_Sucursal = _panelSelected Then
            btnBuscar.Enabled = True
            gbFechas.Enabled = True
            cmbEmpresas.Enabled = True
            CmbVendedores.Enabled = True
            btnAnterior.Enabled = False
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
        Else
            btnBuscar.Enabled = False
            btnAnterior.Enabled = True
        End If

        ' Clearing the flag here means the next call must set click again to get the layout
        ' changes.
        click = False
    End Sub

    Private Sub dgvZonas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvZonas.CellClick

    End Sub

    Private Sub MuestraError(ByVal texto As String)
    End Sub


    ''' <summary>
    ''' Grids and charts are mutually exclusive. Checking this box unchecks ChkGrid, which raises
    ''' ChkGrid_CheckedChanged before the panels below are set. At most one of the two boxes stays
    ''' checked, and it is the one just checked.
    ''' </summary>
    Private Sub ChkGrafica_CheckedChanged(sender As Object, e As EventArgs) Handles ChkGrafica.CheckedChanged

        If ChkGrafica.Checked And ChkGrid.Checked = True Then
            ChkGrid.Checked = False
        End If

        ' All five split containers are kept in step. Unchecking the box sets Panel2Collapsed back
        ' to False, so those panels reappear.
        Me.SplitContainer1.Panel2Collapsed = ChkGrafica.Checked
        Me.SplitContainer2.Panel2Collapsed = ChkGrafica.Checked
        Me.SplitContainer3.Panel2Collapsed = ChkGrafica.Checked
        Me.SplitContainer4.Panel2Collapsed = ChkGrafica.Checked
        Me.SplitContainer5.Panel2Collapsed = ChkGrafica.Checked

    End Sub

    ''' <summary>
    ''' This mirrors ChkGrafica_CheckedChanged on Panel1. Checking this box unchecks ChkGrafica,
    ''' whose handler runs before the lines below.
    ''' </summary>
    Private Sub ChkGrid_CheckedChanged(sender As Object, e As EventArgs) Handles ChkGrid.CheckedChanged
        If ChkGrid.Checked And Me.ChkGrafica.Checked = True Then
            Me.ChkGrafica.Checked = False
        End If

        Me.SplitContainer1.Panel1Collapsed = ChkGrid.Checked
        Me.SplitContainer2.Panel1Collapsed = ChkGrid.Checked
        Me.SplitContainer3.Panel1Collapsed = ChkGrid.Checked
        Me.SplitContainer4.Panel1Collapsed = ChkGrid.Checked
        Me.SplitContainer5.Panel1Collapsed = ChkGrid.Checked
    End Sub



    ''' <summary>
    ''' Runs three rounds. Each round picks a row and column index from 1 to 6, for example Rnd =
    ''' 0.5 gives Int(6 * 0.5 + 1) = 4. It runs a search if the search button is enabled and passes
    ''' that same index pair to each grid's double-click handler. It then goes back if back is
    ''' enabled before the invoices grid handler runs.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For i = 0 To 2
            Dim n = 0
            Dim t = 6
            ' Rnd returns a value in [0, 1), so t * Rnd() + 1 lies in [1, 7) and Int truncates it
            ' to 1 through 6.
            n = Int((t * Rnd()) + 1)
            If Me.btnBuscar.Enabled = True Then
                Call btnBuscar_Click(sender, e)
            End If
            Dim x As New DataGridViewCellEventArgs(n, n)
            Call dgvZonas_CellDoubleClick(sender, x)
            Call dgvSucursales_CellDoubleClick(sender, x)
            Call dgvArticulos_CellDoubleClick(sender, x)
            Call dgvClientes_CellDoubleClick(sender, x)
            Call dgvvendedores_CellDoubleClick(sender, x)

            If Me.btnAnterior.Enabled = True Then
                Call btnAnterior_Click(sender, e)
            End If
            Call dgvFacturas_CellDoubleClick(sender, x)

        Next

    End Sub


    Private Sub lbRegion_MouseDown(sender As Object, e As MouseEventArgs) Handles lbRegion.MouseDown
        ' Holding Ctrl or pressing the left button switches the list to MultiExtended. Because the
        ' left button is already tested here, the ElseIf below is not reached, and other buttons
        ' leave the mode unchanged.
        If Control.ModifierKeys = Keys.Control Or Control.ModifierKeys = Keys.Control Or e.Button = Windows.Forms.MouseButtons.Left Then
            lbRegion.SelectionMode = SelectionMode.MultiExtended
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            lbRegion.SelectionMode = SelectionMode.MultiSimple
        End If
    End Sub

    Private Sub lbZona_MouseDown(sender As Object, e As MouseEventArgs) Handles lbZona.MouseDown
        ' Same selection-mode switch as for lbRegion, applied to the zone list.
        If Control.ModifierKeys = Keys.Control Or Control.ModifierKeys = Keys.Control Or e.Button = Windows.Forms.MouseButtons.Left Then
            lbZona.SelectionMode = SelectionMode.MultiExtended
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            lbZona.SelectionMode = SelectionMode.MultiSimple
        End If
    End Sub

    Private Sub lbSucursal_MouseDown(sender As Object, e As MouseEventArgs) Handles lbSucursal.MouseDown
        ' Same selection-mode switch as for lbRegion, applied to the branch list.
        If Control.ModifierKeys = Keys.Control Or Control.ModifierKeys = Keys.Control Or e.Button = Windows.Forms.MouseButtons.Left Then
            lbSucursal.SelectionMode = SelectionMode.MultiExtended
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            lbSucursal.SelectionMode = SelectionMode.MultiSimple
        End If
    End Sub

    Private Sub FrameAcciones_Enter(sender As Object, e As EventArgs) Handles FrameAcciones.Enter

    End Sub


    Private Sub lbSegmentos_MouseDown(sender As Object, e As MouseEventArgs) Handles lbSegmentos.MouseDown
        ' Same selection-mode switch as for lbRegion, applied to the segment list.
        If Control.ModifierKeys = Keys.Control Or Control.ModifierKeys = Keys.Control Or e.Button = Windows.Forms.MouseButtons.Left Then
            lbSegmentos.SelectionMode = SelectionMode.MultiExtended
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            lbSegmentos.SelectionMode = SelectionMode.MultiSimple
        End If
    End Sub


    Private Sub lbCanales_MouseDown(sender As Object, e As MouseEventArgs) Handles lbCanales.MouseDown
        ' Same selection-mode switch as for lbRegion, applied to the channel list.
        If Control.ModifierKeys = Keys.Control Or Control.ModifierKeys = Keys.Control Or e.Button = Windows.Forms.MouseButtons.Left Then
            lbCanales.SelectionMode = SelectionMode.MultiExtended
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            lbCanales.SelectionMode = SelectionMode.MultiSimple
        End If
    End Sub


    ''' <summary>
    ''' Selecting or clearing the list raises lbSegmentos_SelectedIndexChanged, which sets this
    ''' check box to the value it already has. No further CheckedChanged event follows, so the two
    ''' handlers do not loop.
    ''' </summary>
    Private Sub ChkSegmentos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSegmentos.CheckedChanged
        If ChkSegmentos.Checked = True Then
            seleccionarTodo(lbSegmentos)
        Else
            lbSegmentos.ClearSelected()
        End If
    End Sub

    ''' <summary>
    ''' Works like ChkSegmentos_CheckedChanged, with lbSegmentos_SelectedIndexChanged replaced by
    ''' lbCanales_SelectedIndexChanged.
    ''' </summary>
    Private Sub ChkCanales_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCanales.CheckedChanged
        If ChkCanales.Checked = True Then
            seleccionarTodo(lbCanales)
        Else
            lbCanales.ClearSelected()
        End If
    End Sub

    Private Sub lbSegmentos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSegmentos.SelectedIndexChanged
        ' The check box is set only at the two extremes. With 5 items, selecting all 5 checks it
        ' and 0 unchecks it, while 3 selected leaves it unchanged. On an empty list both tests
        ' pass, so it ends up checked.
        If lbSegmentos.SelectedItems.Count = 0 Then
            ChkSegmentos.Checked = False
        End If
        If lbSegmentos.Items.Count = lbSegmentos.SelectedItems.Count Then
            ChkSegmentos.Checked = True
        End If
        ' The segment table is rebuilt on every selection change, so dtVtsSegmentos always mirrors
        ' the list's current selection.
        dtVtsSegmentos.Rows.Clear()
        ValoresSelecciones(dtVtsSegmentos, lbSegmentos, 0, 0)
    End Sub

    Private Sub lbCanales_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbCanales.SelectedIndexChanged
        ' Same extremes rule as the segment list: only all-selected or none-selected changes
        ' ChkCanales, and an empty list leaves it checked.
        If lbCanales.SelectedItems.Count = 0 Then
            ChkCanales.Checked = False
        End If
        If lbCanales.Items.Count = lbCanales.SelectedItems.Count Then
            ChkCanales.Checked = True
        End If
        ' Rebuilt on every change so dtVtsCanales mirrors the channel list's selection.
        dtVtsCanales.Rows.Clear()
        ValoresSelecciones(dtVtsCanales, lbCanales, 0, 0)
    End Sub

    Private Sub dgvFacturas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFacturas.CellContentClick

    End Sub

    Private Sub dgvZonas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvZonas.CellContentClick

    End Sub

End Class
