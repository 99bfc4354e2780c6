Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Logistica -> Dashboard (FrmDashboardGlobal), its article picker and detail window, over the
''' orders of company LOG1 in tests/data/50_logistica.sql (January-February 2024).
''' </summary>
Public Class LogisticaTests
    ''' <summary>
    ''' Searches the whole control tree, nested containers included, and takes the first match; a
    ''' name that matches nothing throws at the (0) index instead of returning Nothing, so a renamed
    ''' control fails the test at this lookup.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(frm As Form, nombre As String) As T
        Return CType(frm.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' Picks company LOG1, every region, zone and branch, and the range January-February 2024.
    ''' </summary>
    Private Shared Function Preparar(frm As Form) As Form
        ' The companies are matched on column 1 of each bound row.
        Dim lb1 = Ctl(Of ListBox)(frm, "lb1")
        ' There is no Exit For, so if several rows held LOG1 the last one would stay selected; if
        ' none does, the selection is left as the form set it.
        For i As Integer = 0 To lb1.Items.Count - 1
            If CType(lb1.Items(i), DataRowView)(1).ToString = "LOG1" Then lb1.SelectedIndex = i
        Next
        Ctl(Of CheckBox)(frm, "CheckBox2").Checked = True
        Ctl(Of CheckBox)(frm, "CheckBox1").Checked = True
        Ctl(Of CheckBox)(frm, "ChkSucursales").Checked = True
        Ctl(Of RadioButton)(frm, "rbRango").Checked = True
        Ctl(Of DateTimePicker)(frm, "DtInicio").Value = New Date(2024, 1, 1)
        ' The year is a leap year, so day 29 exists and the range covers all of the second month.
        Ctl(Of DateTimePicker)(frm, "DTFin").Value = New Date(2024, 2, 29)
        Return frm
    End Function

    ''' <summary>
    ''' The dashboard is opened on its own, not from MdiPrincipal, and Procesar runs between Show
    ''' and Preparar so the form is up before its filters are set.
    ''' </summary>
    Private Shared Function AbrirDashboard() As FrmDashboardGlobal
        Dim frm As New FrmDashboardGlobal
        frm.Show()
        Dialogos.Procesar()
        Return CType(Preparar(frm), FrmDashboardGlobal)
    End Function

    <Fact>
    Public Sub Logistica_Dashboard_llena_listas_y_Buscar_muestra_indicadores()
        ' The culture is saved because the run through MdiPrincipal may change it; the Finally
        ' puts back both the culture and the UI culture so later tests format numbers the same
        ' way.
        Dim cultura As CultureInfo = CultureInfo.CurrentCulture
        Dim mdi As New MdiPrincipal
        Try
            mdi.Show()
            Dialogos.Procesar()
            ' The handler is private, so it is reached by reflection with a null sender; the next
            ' line relies on it having opened FrmDashboardGlobal.
            GetType(MdiPrincipal).GetMethod("Button4_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(mdi, {Nothing, EventArgs.Empty})
            ' OpenForms looks the form up by name and gives Nothing if it was not opened, which
            ' would make Preparar fail on its first lookup.
            Dim frm As Form = Preparar(Application.OpenForms("FrmDashboardGlobal"))
            Assert.Equal({"L1  LOG NORTE", "L2  LOG SUR"}, Ctl(Of ListBox)(frm, "lb3").Items.Cast(Of String))
            Assert.Equal(3, Ctl(Of ListBox)(frm, "lb4").Items.Count)
            ' All three branches are selected because Preparar ticked ChkSucursales.
            Assert.Equal({"LOG MERIDA", "LOG MONTERREY", "LOG SALTILLO"}, Ctl(Of ListBox)(frm, "lb2").SelectedItems.Cast(Of String))

            Ctl(Of Button)(frm, "btnBuscar").PerformClick()

            ' The expected text is built with N2 in the culture in force at this point, so it
            ' follows the same separators as the label; under an English culture 60.0 gives
            ' 60.00%.
            Assert.Equal(60.0.ToString("N2") & "%", Ctl(Of Label)(frm, "lbl_NeSe").Text)
            Assert.Equal(60.0.ToString("N2") & "%", Ctl(Of Label)(frm, "lbl_FillRate").Text)
            ' 40% agrees with the counts below: 2 orders achieved out of 2 + 3 = 5.
            Assert.Equal(40.0.ToString("N2") & "%", Ctl(Of Label)(frm, "lbl_otif").Text)
            Assert.Equal(ColorTranslator.FromHtml("#680000"), Ctl(Of Label)(frm, "itm_NeSe").ForeColor)
            Assert.Equal(ColorTranslator.FromHtml("#340000"), Ctl(Of Label)(frm, "itm_Otif").ForeColor)
            ' LOGP5 has no deliveries: 5 days over 4 orders, and 13 / 4 = 3.25 rounds to 3.
            Assert.Equal("1 Días primera visita", Ctl(Of Label)(frm, "lbl_primera").Text)
            Assert.Equal("3 Días entrega completa", Ctl(Of Label)(frm, "lbl_totalidad").Text)
            Assert.Equal("2", Ctl(Of Label)(frm, "lbl_logrados").Text)
            Assert.Equal("3", Ctl(Of Label)(frm, "lbl_Fallidos").Text)
            Dim otif As Series = Ctl(Of Chart)(frm, "chart_DashBoard").Series("OTIF")
            ' One point per month of the range, labelled year-month; the second month's OTIF is
            ' 50.
            Assert.Equal({"2024-01", "2024-02"}, otif.Points.Select(Function(p) p.AxisLabel))
            Assert.Equal(50.0, otif.Points(1).YValues(0))
        Finally
            mdi.Close()
            CultureInfo.CurrentCulture = cultura
            CultureInfo.CurrentUICulture = cultura
        End Try
    End Sub

    <Fact>
    Public Sub Periodo_mensual_y_articulo_filtran_los_pedidos()
        Using frm = AbrirDashboard()
            ' With the monthly period, a start date in the middle of the month still brings in
            ' that month's orders, as the two February orders counted below show.
            Ctl(Of RadioButton)(frm, "rbMensual").Checked = True
            Ctl(Of DateTimePicker)(frm, "DtInicio").Value = New Date(2024, 2, 15)
            Ctl(Of TextBox)(frm, "TxtCodigoArticulo").Text = "LOGA2"
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            ' February's orders holding LOGA2: LOGP4 delivered complete and on time, LOGP5 not.
            Assert.Equal("1", Ctl(Of Label)(frm, "lbl_logrados").Text)
            Assert.Equal("1", Ctl(Of Label)(frm, "lbl_Fallidos").Text)
            ' The day averages are LOGP4's alone: LOGP5 has no delivery days.
            Assert.Equal("1 Días primera visita", Ctl(Of Label)(frm, "lbl_primera").Text)
            Assert.Equal("2 Días entrega completa", Ctl(Of Label)(frm, "lbl_totalidad").Text)
            ' The monthly period gives a single month, so a single point.
            Assert.Equal(1, Ctl(Of Chart)(frm, "chart_DashBoard").Series("NeSe").Points.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Sin_empresa_Buscar_y_los_detalles_avisan_y_dejan_ceros()
        ' Both resources are disposed at End Using, the Dialogos instance first.
        Using frm = AbrirDashboard(), d As New Dialogos()
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            ' Mono's bound ListBox goes back to its first item when its selection is cleared, so
            ' the list is left with no company at all.
            Ctl(Of ListBox)(frm, "lb1").DataSource = Nothing
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Ctl(Of Button)(frm, "ExportarTodos").PerformClick()
            Ctl(Of Button)(frm, "Button2").PerformClick()
            ' Four clicks leave three texts: one that starts with Error: and two Selecciona una
            ' Empresa. notices.
            Assert.Equal(3, d.Textos.Count)
            Assert.StartsWith("Error: ", d.Textos(0))
            Assert.Equal({"Selecciona una Empresa.", "Selecciona una Empresa."}, d.Textos.Skip(1))
            ' Even though the first Buscar ran with LOG1 selected, the indicators end at 0%, light
            ' gray and an empty series.
            Assert.Equal("0%", Ctl(Of Label)(frm, "lbl_NeSe").Text)
            Assert.Equal(Color.LightGray, Ctl(Of Label)(frm, "itm_Otif").ForeColor)
            Assert.Equal(0, Ctl(Of Chart)(frm, "chart_DashBoard").Series("NeSe").Points.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Articulo_inexistente_se_rechaza()
        Using frm = AbrirDashboard(), d As New Dialogos()
            ' The Leave handler is invoked directly because moving the focus out of the text box
            ' is not simulated.
            Dim salir As MethodInfo = GetType(FrmDashboardGlobal).GetMethod("TxtCodigoArticulo_Leave", BindingFlags.Instance Or BindingFlags.NonPublic)
            Ctl(Of TextBox)(frm, "TxtCodigoArticulo").Text = "NOEXISTE"
            salir.Invoke(frm, {Nothing, EventArgs.Empty})
            ' Single makes the test fail unless exactly one message was shown.
            Assert.Contains("No Existe", d.Textos.Single())
            Assert.Equal("", Ctl(Of TextBox)(frm, "TxtNombreArticulo").Text)
            ' The same handler run on a code that exists fills in the article's name.
            Ctl(Of TextBox)(frm, "TxtCodigoArticulo").Text = "LOGA1"
            salir.Invoke(frm, {Nothing, EventArgs.Empty})
            Assert.Equal("LOG ACEITE 1L", Ctl(Of TextBox)(frm, "TxtNombreArticulo").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Cliente_y_articulo_se_eligen_en_sus_dialogos()
        ' One handler serves both pickers: it tells them apart by type, because their grid, search
        ' box and accept button have different names, even differing only in case.
        Dim elegir = Sub(dlg As Form)
                         Dim grid = Ctl(Of DataGridView)(dlg, If(TypeOf dlg Is frmSelCliente, "dgvClientes", "dgvArticulos"))
                         Ctl(Of TextBox)(dlg, If(TypeOf dlg Is frmSelCliente, "TxtBuscar", "txtBuscar")).Text = If(TypeOf dlg Is frmSelCliente, "LOG CLIENTE DOS", "grasa")
                         ' After the search text filters the grid, the first row is made current,
                         ' so the accept button takes the first match.
                         grid.CurrentCell = grid.Rows(0).Cells(0)
                         Ctl(Of Button)(dlg, If(TypeOf dlg Is frmSelCliente, "BtnAceptar", "cmdAceptar")).PerformClick()
                     End Sub
        Using frm = AbrirDashboard(), d As New Dialogos(manejador:=elegir)
            Ctl(Of Button)(frm, "BtnBuscaClienteConsulta").PerformClick()
            Assert.Equal("LOGC2", Ctl(Of TextBox)(frm, "txtCiiId").Text)
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            ' LOGC2's orders: LOGP2 complete but late, LOGP4 complete and on time.
            Assert.Equal(100.0.ToString("N2") & "%", Ctl(Of Label)(frm, "lbl_FillRate").Text)
            ' The colour is compared exactly, so a change in the form's colour rule fails this
            ' line.
            Assert.Equal(ColorTranslator.FromHtml("#00af50"), Ctl(Of Label)(frm, "itm_FillRate").ForeColor)
            Assert.Equal("1", Ctl(Of Label)(frm, "lbl_Fallidos").Text)

            ' The article picker was searched with lower-case text yet returns the upper-case
            ' article, so its search does not depend on case.
            Ctl(Of Button)(frm, "BtnBuscarArticulo").PerformClick()
            Assert.Equal("LOGA2", Ctl(Of TextBox)(frm, "TxtCodigoArticulo").Text)
            Assert.Equal("LOG GRASA 1KG", Ctl(Of TextBox)(frm, "TxtNombreArticulo").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Detalles_muestran_pedidos_y_sucursales_y_exportan()
        Dim filas As New List(Of Integer)
        ' Records each detail window's row count; only the first window, opened by Button2, is
        ' exported, and every window is closed so the click that opened it can return.
        Dim revisar = Sub(dlg As Form)
                          filas.Add(Ctl(Of DataGridView)(dlg, "dgvDetalle").Rows.Count)
                          If filas.Count = 1 Then Ctl(Of Button)(dlg, "btnExportar").PerformClick()
                          dlg.Close()
                      End Sub
        Dim carpeta As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' Files already in Documents are counted first, so the check below looks only at the one
        ' this test adds; a missing folder counts as zero.
        Dim antes As Integer = If(Directory.Exists(carpeta), Directory.GetFiles(carpeta, "Libro1_Hoja1_*.csv").Length, 0)
        Using frm = AbrirDashboard(), d As New Dialogos(manejador:=revisar)
            Ctl(Of Button)(frm, "Button2").PerformClick()
            Ctl(Of Button)(frm, "ExportarTodos").PerformClick()
        End Using
        ' Five orders; three branches.
        Assert.Equal({5, 3}, filas)
        Dim archivos As String() = Directory.GetFiles(carpeta, "Libro1_Hoja1_*.csv")
        Assert.Equal(antes + 1, archivos.Length)
        ' Max compares the paths as strings, so the file read is the one whose name sorts last.
        Dim lineas As String() = File.ReadAllLines(archivos.Max())
        Assert.StartsWith("Pedido,Sucursal,Cliente", lineas(0))
        ' A header line plus one line for each of the five orders.
        Assert.Equal(6, lineas.Length)
    End Sub
End Class
