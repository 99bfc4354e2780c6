' Main window of the application. On load it closes the login form, sets the es-MX culture, hides
' the menu panels the user's profile has no group for, and shows the Ventas ribbon page. The
' ribbon is SSTab, and ResetTABS keeps exactly one of its eight pages attached at a time. The flag
' iSelectTab gates SSTab.Selecting, so only the btnTab* buttons can change the page. Menu buttons
' open report screens by class name through CambiarTab, which adds each screen as a tab of
' TabContainerPrincipal. Some buttons first write shared globals such as Glb_Id_Sucursal,
' glb_iOpc_Click or Glb_sURL_Rpts, so those values are already set when CambiarTab creates the
' form.
Imports System.Reflection
Imports System.Globalization
Imports System.Threading
Imports MdiTabControl

Public Class MdiPrincipal
    ''' <summary>
    ''' One-shot gate for SSTab_Selecting. A value of 1 lets the next selection through and is then
    ''' reset to 0, so any later selection is cancelled until a tab button sets it to 1 again. It
    ''' starts at 1 so the first selection after load is allowed.
    ''' </summary>
    Private iSelectTab As Integer = 1
    ''' <summary>
    ''' Highlight painted by ResetTABS on the SelectTab* strip of the active ribbon page;
    ''' QuitarTabSeleccionado sets every strip back to Transparent.
    ''' </summary>
    Private ColorTabSeleccionado As Color = Color.FromArgb(8, 109, 182)

    Private Sub MdiPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With Resume Next, a failing step is skipped and the next one runs, so a failure in
        ' CargaMenu does not stop ResetTABS from showing the first page.
        On Error Resume Next
        Cursor.Current = Cursors.Default

        frmLogin.Close()
        Me.DoubleBuffered = True

        Me.Text = Trim(UCase(My.Application.Info.ProductName))

        ' The culture is set on the UI thread for both formatting and resources before ResetTABS
        ' runs. ResetTABS opens the first report form through btnLitrosXSucursal_Click, so that
        ' form is created under es-MX.
        Dim culture As CultureInfo = New CultureInfo("es-MX")
        Thread.CurrentThread.CurrentCulture = culture
        Thread.CurrentThread.CurrentUICulture = culture

        CargaMenu()

        ' Starting on Ventas also opens the liters-by-branch report, because the TabVentas branch
        ' of ResetTABS calls btnLitrosXSucursal_Click.
        ResetTABS("TabVentas")
    End Sub

    Private Sub MdiPrincipal_SizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        ' Set again on every size change so the background image keeps stretching to the client
        ' area.
        Me.BackgroundImageLayout = ImageLayout.Stretch
    End Sub
    Private Sub MdiPrincipal_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        ' Repaints at the start and at the end of a user drag-resize.
        Refresh()
    End Sub

    Private Sub MdiPrincipal_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Refresh()
    End Sub
    ''' <summary>
    ''' Turns a short class name into its namespace-qualified name by scanning every type in the
    ''' executing assembly. The comparison is case-insensitive and the first type in GetTypes order
    ''' wins. For example, "frmdesempeño" becomes Namespace.frmDesempeño. If no type matches, the
    ''' name is passed on unchanged.
    ''' </summary>
    Private Sub CambiarTab(vsNombre As String)
        Dim myAssembly As [Assembly] = [Assembly].GetExecutingAssembly()
        For Each controlType As Type In myAssembly.GetTypes()
            If controlType.Name.ToUpperInvariant() = vsNombre.ToUpperInvariant() Then
                ' A type with no namespace yields a name beginning with ".", because Namespace is
                ' Nothing there.
                vsNombre = controlType.Namespace & "." & controlType.Name

                Exit For
            End If
        Next
        ' Each call creates a new instance, so clicking the same menu button twice adds two tabs.
        ' Any exception thrown while creating or adding the form is shown in a critical message
        ' box instead of propagating.
        Try
            ' CreateInstance uses the type's public parameterless constructor and matches the name
            ' case-sensitively, which is why the qualified name found above is needed.
            Dim obj = myAssembly.CreateInstance(vsNombre)
            TabContainerPrincipal.TabPages.Add(obj)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Pantalla no localizada.")
        End Try

    End Sub

    ''' <summary>
    ''' Clears all eight selector strips. The tab buttons call it just before ResetTABS paints the
    ''' strip of the new page.
    ''' </summary>
    Private Sub QuitarTabSeleccionado()
        SelectTabCartera.BackColor = Color.Transparent
        SelectTabVentas.BackColor = Color.Transparent
        SelectTabChevron.BackColor = Color.Transparent
        SelectTabEEFF.BackColor = Color.Transparent
        SelectTabLogistica.BackColor = Color.Transparent
        SelectTabActFijos.BackColor = Color.Transparent
        SelectTabDash.BackColor = Color.Transparent
        SelectTabRH.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Group names are trimmed and upper-cased before comparing, so case or padding in "Grupo" does
    ''' not matter, and a null group matches none. This only hides panels, never shows them.
    ''' </summary>
    Public Sub CargaMenu()
        ' Each flag becomes True as soon as any row of the profile carries that group. With an
        ' empty access table all three panels end up hidden.
        Dim ibuscaFinanzas As Boolean = False
        Dim ibuscaDashBoards As Boolean = False
        Dim ibuscaRh As Boolean = False

        For Each row As DataRow In Glb_dtAccesos_Perfil.Rows
            Select Case UCase(Trim(row("Grupo").ToString))
                Case "FINANZAS"
                    ibuscaFinanzas = True
                Case "DASHBOARDS"
                    ibuscaDashBoards = True
                Case "RECURSOS HUMANOS"
                    ibuscaRh = True
            End Select
        Next

        If ibuscaFinanzas = False Then
            pnlEEFF.Visible = False
        End If

        If ibuscaDashBoards = False Then
            pnlDashboard.Visible = False
        End If

        If ibuscaRh = False Then
            pnlRh.Visible = False
        End If
    End Sub

    Private Sub btnSaldoxCliente_Click(sender As Object, e As EventArgs) Handles btnSaldoxCliente.Click
        CambiarTab("frmRptSucursales")
    End Sub

    Private Sub btnAnalisisCliente_Click(sender As Object, e As EventArgs) Handles btnAnalisisCliente.Click
        CambiarTab("frmAnalisisCliente")
    End Sub

    Private Sub btnLitrosXZona_Click(sender As Object, e As EventArgs) Handles btnLitrosXZona.Click
        ' The four liters buttons open the same frmLitrosXvendedor and differ only in
        ' Glb_Id_Sucursal: "0" for zone, "1" for branch, "2" for seller and "3" for client,
        ' following the button names. Both globals are written before CambiarTab creates the form.
        Glb_Id_Sucursal = "0"
        glb_iOpc_Click = 1
        CambiarTab("frmLitrosXvendedor")
    End Sub

    Private Sub btnLitrosXSucursal_Click(sender As Object, e As EventArgs) Handles btnLitrosXSucursal.Click
        Glb_Id_Sucursal = "1"
        glb_iOpc_Click = 1
        CambiarTab("frmLitrosXvendedor")
    End Sub

    Private Sub btnLitrosXvendedor_Click(sender As Object, e As EventArgs) Handles btnLitrosXvendedor.Click
        Glb_Id_Sucursal = "2"
        glb_iOpc_Click = 1
        CambiarTab("frmLitrosXvendedor")
    End Sub

    Private Sub btnLitrosXCliente_Click(sender As Object, e As EventArgs) Handles btnLitrosXCliente.Click
        Glb_Id_Sucursal = "3"
        glb_iOpc_Click = 1
        CambiarTab("frmLitrosXvendedor")
    End Sub

    Private Sub btnRepVendedores_Click(sender As Object, e As EventArgs) Handles btnRepVendedores.Click
        CambiarTab("frmVolumenxDiaM")
    End Sub

    Private Sub btnPreComision_Click(sender As Object, e As EventArgs) Handles btnPreComision.Click
        CambiarTab("frmPreComisiones")
    End Sub

    Private Sub btnSegCan_Click(sender As Object, e As EventArgs) Handles btnSegCan.Click
        CambiarTab("frmGpoSeg")
    End Sub

    Private Sub btnRevisionDeNegocio_Click(sender As Object, e As EventArgs) Handles btnRevisionDeNegocio.Click
        CambiarTab("frmRevisionNegocio")
    End Sub

    Private Sub btnProyVentas_Click(sender As Object, e As EventArgs) Handles btnProyVentas.Click
        CambiarTab("frmProyeccionddVentas")
    End Sub

    Private Sub btnComProyeccion_Click(sender As Object, e As EventArgs) Handles btnComProyeccion.Click
        CambiarTab("FrmComentariosProyecciones")
    End Sub

    Private Sub btnPlanVtaxMes_Click(sender As Object, e As EventArgs) Handles btnPlanVtaxMes.Click
        CambiarTab("frmDesempeño")
    End Sub

    Private Sub btnCliSinAsignar_Click(sender As Object, e As EventArgs) Handles btnCliSinAsignar.Click
        CambiarTab("frmCliVndPPPA")
    End Sub

    Private Sub btnClientesMov_Click(sender As Object, e As EventArgs) Handles btnClientesMov.Click
        CambiarTab("frmClientesPerdGan")
    End Sub

    Private Sub btnEdoRes_Click(sender As Object, e As EventArgs) Handles btnEdoRes.Click
        Glb_sURL_Rpts = "http://reportes.example:8081/app_Reportes/modulos/contabilidad/conta-edoresultados.php?I=" & Glb_Usuario & "&E=" & "&G=" & Glb_GrupoUsuario
        CambiarTab("FrmRptsFinanzas")
    End Sub

    Private Sub btnBalGral_Click(sender As Object, e As EventArgs) Handles btnBalGral.Click
        Glb_sURL_Rpts = "http://reportes.example:8081/app_Reportes/modulos/contabilidad/conta-balancegral.php?I=" & Glb_Usuario & "&E=" & "&G=" & Glb_GrupoUsuario
        CambiarTab("FrmRptsFinanzas")
    End Sub

    Private Sub btnEdoOriyApl_Click(sender As Object, e As EventArgs) Handles btnEdoOriyApl.Click
        Glb_sURL_Rpts = "http://reportes.example:8081/app_Reportes/modulos/contabilidad/conta-edooryapl.php?I=" & Glb_Usuario & "&E=" & "&G=" & Glb_GrupoUsuario
        CambiarTab("FrmRptsFinanzas")
    End Sub

    Private Sub btnGastos_Click(sender As Object, e As EventArgs) Handles btnGastos.Click
        Glb_sURL_Rpts = "http://reportes.example:8081/app_Reportes/modulos/contabilidad/conta-gastos.php?I=" & Glb_Usuario & "&E=" & "&G=" & Glb_GrupoUsuario
        CambiarTab("FrmRptsFinanzas")
    End Sub

    Private Sub btnAnaliticas_Click(sender As Object, e As EventArgs) Handles btnAnaliticas.Click
        Glb_sURL_Rpts = "http://reportes.example:8081/app_Reportes/modulos/contabilidad/conta-gastos_analiticas.php?I=" & Glb_Usuario & "&E=" & "&G=" & Glb_GrupoUsuario
        CambiarTab("FrmRptsFinanzas")
    End Sub

    Private Sub btnBalResumido_Click(sender As Object, e As EventArgs) Handles btnBalResumido.Click
        Glb_sURL_Rpts = "http://reportes.example:8081/app_Reportes/modulos/contabilidad/conta-balresumido.php?I=" & Glb_Usuario & "&E=" & "&G=" & Glb_GrupoUsuario
        CambiarTab("FrmRptsFinanzas")
    End Sub

    Private Sub btnEdoResVendedores_Click(sender As Object, e As EventArgs) Handles btnEdoResVendedores.Click
        CambiarTab("frmEdoVendedores")
    End Sub

    Private Sub btnFlujoEfectivo_Click(sender As Object, e As EventArgs) Handles btnFlujoEfectivo.Click
        ' Same pattern as the other finance buttons, pointing at the cash-flow script.
        Glb_sURL_Rpts = "http://reportes.example:8081/app_Reportes/modulos/contabilidad/conta-flujo.php?I=" & Glb_Usuario & "&E=" & "&G=" & Glb_GrupoUsuario
        CambiarTab("FrmRptsFinanzas")
    End Sub

    Private Sub btnEdoResxSuc_Click(sender As Object, e As EventArgs) Handles btnEdoResxSuc.Click
        ' Same pattern as the other finance buttons, pointing at the results-by-branch script.
        Glb_sURL_Rpts = "http://reportes.example:8081/app_Reportes/modulos/contabilidad/conta-edoresultadosxsucursal.php?I=" & Glb_Usuario & "&E=" & "&G=" & Glb_GrupoUsuario
        CambiarTab("FrmRptsFinanzas")
    End Sub

    Private Sub btnCostosReparto_Click(sender As Object, e As EventArgs) Handles btnCostosReparto.Click
        CambiarTab("frmReparto")
    End Sub

    Private Sub btnTiemposReparto_Click(sender As Object, e As EventArgs) Handles btnTiemposReparto.Click
        CambiarTab("frmReportePeriodosEntrega")
    End Sub

    Private Sub btnRendimientoVehiculo_Click(sender As Object, e As EventArgs) Handles btnRendimientoVehiculo.Click
        CambiarTab("FrmRendimientoVeh")
    End Sub

    Private Sub btnActFijos_Click(sender As Object, e As EventArgs) Handles btnActFijos.Click
        CambiarTab("FrmReporteActivos")
    End Sub

    Private Sub btnDashVentas_Click(sender As Object, e As EventArgs) Handles btnDashVentas.Click
        ' CambiarTab adds an instance first. The lookup then searches Application.OpenForms by
        ' form Name, and CType yields Nothing when no open form has that name. In that case a
        ' second instance is created and added directly; otherwise the found form's tab is
        ' selected.
        CambiarTab("DashBoardVentas")
        Dim dashBoard As DashBoardVentas = CType(Application.OpenForms("DashBoardVentas"), DashBoardVentas)

        If IsNothing(dashBoard) Then

            dashBoard = New DashBoardVentas
            TabContainerPrincipal.TabPages.Add(dashBoard)
        Else
            TabContainerPrincipal.TabPages(dashBoard).Select()
        End If
    End Sub

    Private Sub btnDashLog_Click(sender As Object, e As EventArgs) Handles btnDashLog.Click
        ' Follows the same open-then-lookup sequence as btnDashVentas_Click, keyed on the form
        ' name FrmReporteLog.
        CambiarTab("FrmReporteLog")
        Dim consLOG As FrmReporteLog = CType(Application.OpenForms("FrmReporteLog"), FrmReporteLog)

        If IsNothing(consLOG) Then

            consLOG = New FrmReporteLog
            TabContainerPrincipal.TabPages.Add(consLOG)
        Else
            TabContainerPrincipal.TabPages(consLOG).Select()
        End If
    End Sub

    Private Sub btnDashAdmon_Click(sender As Object, e As EventArgs) Handles btnDashAdmon.Click
        ' Follows the same open-then-lookup sequence as btnDashVentas_Click, keyed on
        ' DashBoardAdmon.
        CambiarTab("DashBoardAdmon")
        Dim dB As DashBoardAdmon = CType(Application.OpenForms("DashBoardAdmon"), DashBoardAdmon)

        If IsNothing(dB) Then

            dB = New DashBoardAdmon
            TabContainerPrincipal.TabPages.Add(dB)
        Else
            TabContainerPrincipal.TabPages(dB).Select()
        End If
    End Sub

    ''' <summary>
    ''' Cancels every SSTab page change except the one armed by a tab button. The user therefore
    ''' cannot switch ribbon pages by clicking SSTab headers, and pages change only through
    ''' ResetTABS.
    ''' </summary>
    Private Sub SSTab_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles SSTab.Selecting

        If iSelectTab = 1 Then
            e.Cancel = False
            iSelectTab = 0
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub btnAsistencias_Click(sender As Object, e As EventArgs) Handles btnAsistencias.Click
        CambiarTab("frmNominas_Reporte_Asistencias")
    End Sub

    Private Sub btnCambiarPass_Click(sender As Object, e As EventArgs) Handles btnCambiarPass.Click
        ' Modal on the form's default instance; the main window stays blocked until that dialog
        ' closes.
        frmCambiarContraseña.ShowDialog()
    End Sub

    Private Sub btnIncidencia_Click(sender As Object, e As EventArgs) Handles btnIncidencia.Click
        ' The incident button does nothing when no incident address is configured.
        If Trim(Glb_sURL_TI_INC) = "" Then Exit Sub

        Dim sURL As String = Glb_sURL_TI_INC & "?emp=" & Glb_Id_Empresa
        sURL = sURL & "&user=" & Glb_Usuario
        sURL = sURL & "&mod=" & Glb_Modulo

        ' A blank current-screen name is sent as the placeholder XXXX. For example, with company
        ' 5, user U1, module M and no screen, the query becomes ?emp=5&user=U1&mod=M&scr=XXXX.
        If Len(Trim(Glb_NombrePantallaActual)) <= 0 Then
            sURL = sURL & "&scr=XXXX"
        Else
            sURL = sURL & "&scr=" & Trim(Glb_NombrePantallaActual)
        End If
        ' Process.Start hands the address to the system's default handler instead of opening it
        ' inside the application.
        Process.Start(sURL)
    End Sub

    Private Sub btnRebates_Click(sender As Object, e As EventArgs) Handles btnRebates.Click
        CambiarTab("frmReporteRebates")
    End Sub

    ''' <summary>
    ''' Every tab button follows the same three steps: clear all highlights, arm the Selecting gate,
    ''' then attach and highlight the requested page.
    ''' </summary>
    Private Sub btnTabCartera_Click(sender As Object, e As EventArgs) Handles btnTabCartera.Click
        QuitarTabSeleccionado()
        iSelectTab = 1
        ResetTABS("TabCartera")
    End Sub

    Private Sub btnTabVentas_Click(sender As Object, e As EventArgs) Handles btnTabVentas.Click
        QuitarTabSeleccionado()
        iSelectTab = 1
        ResetTABS("TabVentas")
    End Sub

    Private Sub btnTabRH_Click(sender As Object, e As EventArgs) Handles btnTabRH.Click
        QuitarTabSeleccionado()
        iSelectTab = 1
        ResetTABS("TabRH")
    End Sub

    Private Sub btnTabDash_Click(sender As Object, e As EventArgs) Handles btnTabDash.Click
        QuitarTabSeleccionado()
        iSelectTab = 1
        ResetTABS("TabDashboard")
    End Sub

    Private Sub btnTabChevron_Click(sender As Object, e As EventArgs) Handles btnTabChevron.Click
        QuitarTabSeleccionado()
        iSelectTab = 1
        ResetTABS("TabChevron")
    End Sub

    Private Sub btnTabEEFF_Click(sender As Object, e As EventArgs) Handles btnTabEEFF.Click
        QuitarTabSeleccionado()
        iSelectTab = 1
        ResetTABS("TabEEFF")
    End Sub

    Private Sub btnTabLogistica_Click(sender As Object, e As EventArgs) Handles btnTabLogistica.Click
        QuitarTabSeleccionado()
        iSelectTab = 1
        ResetTABS("TabLogistica")
    End Sub

    Private Sub btnTabActFijos_Click(sender As Object, e As EventArgs) Handles btnTabActFijos.Click
        QuitarTabSeleccionado()
        iSelectTab = 1
        ResetTABS("TabActFijos")
    End Sub

    ''' <summary>
    ''' Detaches all eight pages by clearing their Parent, then attaches only the requested one, so
    ''' SSTab never holds more than one page. Matching is case-sensitive on exact strings:
    ''' "TabDashboard" is the key even though the control is TabDashBoard. Any unknown name falls
    ''' back to Cartera.
    ''' </summary>
    Public Sub ResetTABS(nTab As String)

        TabCartera.Parent = Nothing
        TabVentas.Parent = Nothing
        TabChevron.Parent = Nothing
        TabLogistica.Parent = Nothing
        TabRH.Parent = Nothing
        TabEEFF.Parent = Nothing
        TabDashBoard.Parent = Nothing
        TabActFijos.Parent = Nothing

        Select Case nTab
            Case "TabCartera"
                TabCartera.Parent = SSTab
                SelectTabCartera.BackColor = ColorTabSeleccionado
            Case "TabVentas"
                TabVentas.Parent = SSTab
                SelectTabVentas.BackColor = ColorTabSeleccionado
                ' Calls the click handler directly with Nothing arguments, which works because
                ' that handler uses neither argument. Every visit to Ventas therefore opens
                ' another liters-by-branch tab.
                btnLitrosXSucursal_Click(Nothing, Nothing)
            Case "TabChevron"
                TabChevron.Parent = SSTab
                SelectTabChevron.BackColor = ColorTabSeleccionado
            Case "TabActFijos"
                TabActFijos.Parent = SSTab
                SelectTabActFijos.BackColor = ColorTabSeleccionado
            Case "TabLogistica"
                TabLogistica.Parent = SSTab
                SelectTabLogistica.BackColor = ColorTabSeleccionado
            Case "TabRH"
                TabRH.Parent = SSTab
                SelectTabRH.BackColor = ColorTabSeleccionado
            Case "TabEEFF"
                TabEEFF.Parent = SSTab
                SelectTabEEFF.BackColor = ColorTabSeleccionado
            Case "TabDashboard"
                TabDashBoard.Parent = SSTab
                SelectTabDash.BackColor = ColorTabSeleccionado
            Case Else
                TabCartera.Parent = SSTab
                SelectTabCartera.BackColor = ColorTabSeleccionado
        End Select

    End Sub

    Private Sub btnGastosActFijos_Click(sender As Object, e As EventArgs) Handles btnGastosActFijos.Click
        ' Opens the fixed-asset expenses screen.
        CambiarTab("FrmActGastos")
    End Sub

    Private Sub btnEdoResuConsolidado_Click(sender As Object, e As EventArgs) Handles btnEdoResuConsolidado.Click
        ' Same pattern as the other finance buttons, pointing at the consolidated results script.
        Glb_sURL_Rpts = "http://reportes.example:8081/app_Reportes/modulos/contabilidad/conta-edores_consolidado.php?I=" & Glb_Usuario & "&E=" & "&G=" & Glb_GrupoUsuario
        CambiarTab("FrmRptsFinanzas")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Button1 to Button5 are ordinary menu buttons; each only opens the screen whose class
        ' name it passes to CambiarTab.
        CambiarTab("FrmFillRate")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        CambiarTab("FrmVaueFillRate")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        CambiarTab("FrmSLAReporte")
    End Sub

    Private Sub btnGlobales_Click(sender As Object, e As EventArgs) Handles btnGlobales.Click
        CambiarTab("FrmTiemposGlobales")
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        CambiarTab("FrmDashboardGlobal")

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        CambiarTab("FrmDashboardxSucursal")
    End Sub

End Class
