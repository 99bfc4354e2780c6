Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' The start and the main window: frmLogin, frmCambiarContraseña, MdiPrincipal's pages, menu and
''' tabs, and the dashboards it opens (data in tests/data/05_principal.sql, dated from today).
''' </summary>
Public Class PrincipalTests
    Implements IDisposable

    ''' <summary>
    ''' The test framework builds a new instance for each test, so this holds the culture at the
    ''' start of each test, and Dispose restores it.
    ''' </summary>
    Private ReadOnly _cultura As CultureInfo = CultureInfo.CurrentCulture

    ''' <summary>
    ''' Takes any Control, not just a Form, so the search can start inside a panel, as Paginas does.
    ''' </summary>
    Private Shared Function Control(Of T As Control)(frm As Control, nombre As String) As T
        Return DirectCast(frm.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>Runs a form's private event handler, as a click on a button hidden in the designer would.</summary>
    Private Shared Sub Pulsar(frm As Form, manejador As String)
        ' The handler is private, so it is reached by reflection and receives a null sender and
        ' empty arguments.
        frm.GetType().GetMethod(manejador, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>The program's default instance of a form (My.Forms), the one MdiPrincipal closes.</summary>
    Private Shared Function Predeterminada(nombre As String) As Form
        ' My.Forms is a non-public static property of the program's My.MyProject type, read by
        ' reflection from the assembly that holds MdiPrincipal.
        Dim formas = GetType(MdiPrincipal).Assembly.GetType("quadeNia.My.MyProject") _
            .GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        ' Reading a My.Forms property gives the default instance, and creates it when none exists.
        Return DirectCast(formas.GetType().GetProperty(nombre).GetValue(formas), Form)
    End Function

    ''' <summary>Logs in through the startup form; the main window when the pair is right.</summary>
    Private Shared Function Entrar(usuario As String, clave As String, Optional login As Form = Nothing) As MdiPrincipal
        ' Without a given form, the default frmLogin instance is used, the one the program itself
        ' shows.
        login = If(login, Predeterminada("frmLogin"))
        login.Show()
        Dialogos.Procesar()
        Control(Of TextBox)(login, "txtUsuario").Text = usuario
        Control(Of TextBox)(login, "txtPassword").Text = clave
        Control(Of Button)(login, "btnAceptar").PerformClick()
        Dialogos.Procesar()
        ' OpenForms gives Nothing when MdiPrincipal is not open, so a failed login returns
        ' Nothing.
        Return CType(Application.OpenForms("MdiPrincipal"), MdiPrincipal)
    End Function

    ''' <summary>MdiPrincipal's own SSTab (the report forms in its tabs have theirs).</summary>
    Private Shared Function Paginas(mdi As Form) As TabControl
        ' The search starts in pnlHeader so Find does not return an SSTab of a report form hosted
        ' in the window.
        Return Control(Of TabControl)(Control(Of Panel)(mdi, "pnlHeader"), "SSTab")
    End Function

    Private Shared Function Valor(punto As DataPoint) As Double
        Return punto.YValues(0)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the forms first because closing one changes OpenForms while it is being
        ' walked.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) TypeOf f Is MdiPrincipal Or TypeOf f Is frmLogin).ToList()
            frm.Close()
        Next
        CultureInfo.CurrentCulture = _cultura
        CultureInfo.CurrentUICulture = _cultura
    End Sub

    <Fact>
    Public Sub Login_correcto_abre_MdiPrincipal_y_cierra_el_login()
        Using New Dialogos()
            Dim login As Form = Predeterminada("frmLogin")
            Dim mdi = Entrar("PRADMIN", "clave1", login)
            Assert.NotNull(mdi)
            ' A successful login disposes the login form, not just hides it.
            Assert.True(login.IsDisposed)
            Assert.Equal("PRADMIN", Glb_Usuario)
            Assert.Equal("PR DIRECCION", Glb_GrupoUsuario)
            Assert.Equal("INCLUYENTE", Glb_TipoPerfil)
            Assert.Equal("ENETREPORTESADMON", Glb_Modulo)
            Assert.Equal("https://soporte.example/incidencias/alta.php", Glb_sURL_TI_INC)
            ' The signed-in profile brings four access rows.
            Assert.Equal(4, Glb_dtAccesos_Perfil.Rows.Count)
            Assert.True(Control(Of Panel)(mdi, "pnlDashboard").Visible)
            Assert.Equal("TabVentas", Paginas(mdi).SelectedTab.Name)
        End Using
    End Sub

    <Fact>
    Public Sub Login_vacio_o_incorrecto_avisa_y_se_queda()
        Using d As New Dialogos(), login As New frmLogin
            ' The same login form is reused for both tries: an empty password, then a wrong one,
            ' each showing one message and leaving the form open.
            Assert.Null(Entrar("PRADMIN", "", login))
            Assert.Null(Entrar("PRADMIN", "mala", login))
            Assert.Equal({"Capture el usuario y la contraseña.", "Usuario o contraseña incorrectos."}, d.Textos)
            Assert.False(login.IsDisposed)
            Assert.True(login.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Login_Cancelar_cierra_la_forma_principal()
        Dim login As New frmLogin
        login.Show()
        Dialogos.Procesar()
        Control(Of Button)(login, "btnCancelar").PerformClick()
        Assert.True(login.IsDisposed)
    End Sub

    <Fact>
    Public Sub Perfil_sin_DASHBOARDS_no_tiene_panel_Dashboards()
        Using New Dialogos()
            Dim mdi = Entrar("PRVENTAS", "clave2")
            Assert.False(Control(Of Panel)(mdi, "pnlDashboard").Visible)
            Assert.False(Control(Of Panel)(mdi, "pnlEEFF").Visible)
            Assert.False(Control(Of Panel)(mdi, "pnlRh").Visible)
            Assert.True(Control(Of Panel)(mdi, "pnlVentas").Visible)
            ' A group left null in the access table is skipped; the rows after it still count.
            Control(Of Panel)(mdi, "pnlDashboard").Visible = True
            Glb_dtAccesos_Perfil = New DataTable
            Glb_dtAccesos_Perfil.Columns.Add("Grupo")
            Glb_dtAccesos_Perfil.Rows.Add(DBNull.Value)
            Glb_dtAccesos_Perfil.Rows.Add("FINANZAS")
            ' CargaMenu reads the replaced global table, whose only named group is FINANZAS.
            mdi.CargaMenu()
            Assert.False(Control(Of Panel)(mdi, "pnlDashboard").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Botones_del_encabezado_cambian_de_pagina()
        Using New Dialogos()
            Dim mdi = Entrar("PRADMIN", "clave1")
            Dim ssTab = Paginas(mdi)
            For Each par In {("btnTabDash_Click", "TabDashBoard"), ("btnTabEEFF_Click", "TabEEFF"), ("btnTabCartera_Click", "TabCartera"),
                             ("btnTabLogistica_Click", "TabLogistica"), ("btnTabRH_Click", "TabRH"), ("btnTabChevron_Click", "TabChevron"),
                             ("btnTabActFijos_Click", "TabActFijos")}
                Pulsar(mdi, par.Item1)
                ' Each header handler leaves exactly one page in SSTab, the one for its section.
                Assert.Equal({par.Item2}, ssTab.TabPages.Cast(Of TabPage).Select(Function(t) t.Name).ToArray())
            Next
            ' Ventas is a visible button, so a real click is used, after ActFijos was the last
            ' page shown.
            Control(Of Button)(mdi, "btnTabVentas").PerformClick()
            Assert.Equal("TabVentas", ssTab.TabPages(0).Name)
            ' The Ventas marker takes the highlight colour and ActFijos' marker, selected just
            ' before, goes transparent.
            Assert.Equal(Color.FromArgb(8, 109, 182), Control(Of Control)(mdi, "SelectTabVentas").BackColor)
            Assert.Equal(Color.Transparent, Control(Of Control)(mdi, "SelectTabActFijos").BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub Estados_Financieros_abren_FrmRptsFinanzas_con_la_direccion_de_su_reporte()
        Dim reportes As New Dictionary(Of String, String) From {
            {"btnEdoRes", "conta-edoresultados"}, {"btnBalGral", "conta-balancegral"},
            {"btnEdoOriyApl", "conta-edooryapl"}, {"btnGastos", "conta-gastos"},
            {"btnAnaliticas", "conta-gastos_analiticas"}, {"btnBalResumido", "conta-balresumido"},
            {"btnFlujoEfectivo", "conta-flujo"}, {"btnEdoResxSuc", "conta-edoresultadosxsucursal"},
            {"btnEdoResuConsolidado", "conta-edores_consolidado"}}
        Using New Dialogos()
            Dim mdi = Entrar("PRADMIN", "clave1")
            Dim pestanas = Control(Of MdiTabControl.TabControl)(mdi, "TabContainerPrincipal")
            Pulsar(mdi, "btnTabEEFF_Click")
            For Each reporte In reportes
                Control(Of Button)(mdi, reporte.Key).PerformClick()
                ' The address is built from the report's page name plus the user and group of the
                ' signed-in session.
                Assert.Equal("http://reportes.example:8081/app_Reportes/modulos/contabilidad/" & reporte.Value &
                             ".php?I=PRADMIN&E=&G=PR DIRECCION", Glb_sURL_Rpts)
                ' Last takes the newest open viewer, which is why each viewer is closed before the
                ' next button is clicked.
                Dim visor As Form = Application.OpenForms.Cast(Of Form).Last(Function(f) TypeOf f Is FrmRptsFinanzas)
                ' The tab control's indexer by form gives the page that hosts the viewer, or
                ' Nothing when there is none.
                Assert.NotNull(pestanas.TabPages(visor))
                visor.Close()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DashBoardVentas_con_dos_vendedores_muestra_todo_y_cerrar_su_pestana_la_cierra()
        Using New Dialogos()
            Dim mdi = Entrar("PRADMIN", "clave1")
            Pulsar(mdi, "btnDashVentas_Click")
            Dim dash = Application.OpenForms("DashBoardVentas")
            Assert.NotNull(dash)
            ' Today 470 L (9,900), yesterday 40 L (1,000); one cancelled invoice and one live credit note.
            Assert.Equal("470.00", Control(Of Label)(dash, "lblVtaLtsDiaHoy").Text)
            Assert.Equal("9,900.00", Control(Of Label)(dash, "lblVtaImpDiaHoy").Text)
            Assert.Equal("40.00", Control(Of Label)(dash, "lblVtaLtsDiaAyer").Text)
            Assert.Equal("1,000.00", Control(Of Label)(dash, "lblVtaImpDiaAyer").Text)
            Assert.Equal("1,600.00", Control(Of Label)(dash, "lblImp_CANC_Mes").Text)
            Assert.Equal("350.00", Control(Of Label)(dash, "lblImp_NCR_Mes").Text)
            Dim lts = Control(Of Chart)(dash, "ChartVtasLts").Series(0).Points
            Assert.Equal(700.0, Valor(lts(0)))
            Assert.Equal(900.0, Valor(lts(1)))
            ' Only two sellers this month: both charts get their two points and the drawing goes on to the clients.
            Dim ayer = If(Today.Day > 1, 1.0, 0.0)
            Dim low = Control(Of Chart)(dash, "ChartLowVendedores").Series(0).Points
            Assert.Equal({120.0, 350.0 + 40 * ayer}, low.Select(AddressOf Valor).ToArray())
            Assert.Equal(2, Control(Of Chart)(dash, "ChartTopVendedores").Series(0).Points.Count)
            Dim clientes = Control(Of DataGridView)(dash, "GridClientes").Rows.Cast(Of DataGridViewRow) _
                .ToDictionary(Function(r) CStr(r.Cells("ColId_Cliente").Value))
            Assert.Equal(7500.0 + 1000 * ayer, CDbl(clientes("PRC1").Cells("ColImporte").Value))
            Assert.Equal(2400.0, CDbl(clientes("PRC2").Cells("ColImporte").Value))

            Dim pestanas = Control(Of MdiTabControl.TabControl)(mdi, "TabContainerPrincipal")
            Dim cerrar = pestanas.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control)) _
                .Single(Function(h) h.Controls(0).Text = dash.Text).Controls(1)
            ' OnClick is protected, so the close button's click is raised by reflection.
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cerrar, {EventArgs.Empty})
            Assert.True(dash.IsDisposed)
            ' Closing from the tab both disposes the form and removes its page.
            Assert.Null(pestanas.TabPages(dash))
            Assert.Null(Application.OpenForms("DashBoardVentas"))
        End Using
    End Sub

    <Fact>
    Public Sub Consultas_Usuarios_lista_el_rango_del_mas_reciente_al_mas_antiguo()
        Using New Dialogos()
            Dim mdi = Entrar("PRADMIN", "clave1")
            Pulsar(mdi, "btnDashLog_Click")
            Dim frm = Application.OpenForms("FrmReporteLog")
            Control(Of DateTimePicker)(frm, "dtpDesde").Value = Today.AddDays(-2)
            Control(Of DateTimePicker)(frm, "dtpHasta").Value = Today.AddDays(-1)
            Control(Of Button)(frm, "btnBuscar").PerformClick()
            Dim grid = Control(Of DataGridView)(frm, "GridLog")
            ' The two days come newest first; records outside the range do not appear.
            Assert.Equal({"PR PLAN", "PR ZONA"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Detalle").Value)).ToArray())
            Assert.Equal("PRVENTAS", grid.Rows(0).Cells("Usuario").Value)
        End Using
    End Sub

    <Fact>
    Public Sub DashBoardAdmon_muestra_la_cartera_vencida_por_cliente()
        Using New Dialogos()
            Dim mdi = Entrar("PRADMIN", "clave1")
            Pulsar(mdi, "btnDashAdmon_Click")
            Dim frm = Application.OpenForms("DashBoardAdmon")
            Dim grid = Control(Of DataGridView)(frm, "GridClientes")
            Dim filas = grid.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells("ColId_Cliente").Value))
            Assert.Equal(2500.0, CDbl(filas("PRC1").Cells("ColSaldo_Vencido").Value))
            ' PRC2 has no overdue balance, so it gets no row.
            Assert.False(filas.ContainsKey("PRC2"))
            ' Lower bounds only, since other data may add to the totals.
            Assert.True(CDbl(Control(Of Label)(frm, "lblSaldoTotal").Text) >= 3700)
            Assert.True(CDbl(Control(Of Label)(frm, "lblSaldoVencido").Text) >= 2500)
        End Using
    End Sub

    ''' <summary>Shows frmCambiarContraseña as MdiPrincipal does (ShowDialog) and fills it.</summary>
    Private Shared Function CambiarContrasena(actual As String, nueva As String, confirmar As String, textos As List(Of String)) As Boolean
        ' The form changes the password of the current global user, so that user is set before it
        ' opens.
        Glb_Usuario = "PRCAMBIO"
        Dim cerrada As Boolean
        Using d As New Dialogos(manejador:=Sub(f)
                                               Control(Of TextBox)(f, "txtActual").Text = actual
                                               Control(Of TextBox)(f, "txtNueva").Text = nueva
                                               Control(Of TextBox)(f, "txtConfirmar").Text = confirmar
                                               ' Clicked once the timer's tick is over, so the tick can answer the message box.
                                               Dim alCerrar As FormClosedEventHandler = Sub() cerrada = True
                                               AddHandler f.FormClosed, alCerrar
                                               ' BeginInvoke posts the click until after this
                                               ' handler has returned, once the form's own loop is
                                               ' running.
                                               f.BeginInvoke(New MethodInvoker(Sub()
                                                                                   Control(Of Button)(f, "btnAceptar").PerformClick()
                                                                                   ' The handler is removed before the fallback Close,
                                                                                   ' so a form closed here is not counted as having
                                                                                   ' closed itself.
                                                                                   RemoveHandler f.FormClosed, alCerrar
                                                                                   If Not cerrada Then f.Close()
                                                                               End Sub))
                                           End Sub)
            Call New frmCambiarContraseña().ShowDialog()
            textos.AddRange(d.Textos)
        End Using
        ' True only when the form closed on its own after Aceptar.
        Return cerrada
    End Function

    Private Shared Function ContrasenaGuardada() As String
        Using cnn As SqlConnection = Conexiones.Glb_cnnServer()
            ' The password is read straight from the table, so the tests can check what was
            ' stored.
            Return CStr(New SqlCommand("SELECT password FROM usuarios WHERE usuario = 'PRCAMBIO'", cnn).ExecuteScalar())
        End Using
    End Function

    <Fact>
    Public Sub Cambiar_contrasena_guarda_la_nueva()
        Dim textos As New List(Of String)
        Assert.True(CambiarContrasena("vieja1", "nueva2", "nueva2", textos))
        Assert.Equal({"La contraseña se cambió correctamente."}, textos)
        ' The stored text is exactly the new password, and the old one no longer lets the user in.
        Assert.Equal("nueva2", ContrasenaGuardada())
        Using New Dialogos()
            Assert.Null(Entrar("PRCAMBIO", "vieja1"))
            Assert.NotNull(Entrar("PRCAMBIO", "nueva2"))
        End Using
    End Sub

    <Fact>
    Public Sub Cambiar_contrasena_con_confirmacion_distinta_o_actual_erronea_avisa()
        Dim textos As New List(Of String)
        Dim antes = ContrasenaGuardada()
        ' The first try gives the real current password, so only the mismatched confirmation makes
        ' it fail; an empty current password gives the capture notice instead.
        Assert.False(CambiarContrasena(antes, "otra1", "otra2", textos))
        Assert.False(CambiarContrasena("mala", "otra1", "otra1", textos))
        Assert.False(CambiarContrasena("", "otra1", "otra1", textos))
        Assert.Equal({"La confirmación no coincide con la contraseña nueva.", "La contraseña actual no es correcta.",
                      "Capture la contraseña actual, la nueva y su confirmación."}, textos)
        ' None of the three failed tries changed the stored password.
        Assert.Equal(antes, ContrasenaGuardada())
    End Sub
End Class
