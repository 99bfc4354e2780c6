Imports System.IO
Imports System.Reflection

''' <summary>
''' Ventas -> Plan Ventas Lts (frmDesempeño) over region D3 of tests/data/30_desempeno.sql: last
''' month's objectives of ANA (1000), BETO (800) and CARLA (600), read up to day 20.
''' </summary>
Public Class DesempenoTests
    ''' <summary>
    ''' The fixture's objectives belong to the month before the run date, so every month and date
    ''' the tests select is derived from this one value.
    ''' </summary>
    Private Shared ReadOnly Mes As Date = Today.AddMonths(-1)

    ''' <summary>
    ''' Find also searches nested containers, and the first match is taken. If no control has the
    ''' name, indexing the empty array throws.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(frm As Form, nombre As String) As T
        Return CType(frm.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' The handlers are private, so they are reached by reflection and called with Nothing as
    ''' sender; a handler that read its sender would see Nothing.
    ''' </summary>
    Private Shared Sub Invocar(frm As Form, metodo As String, e As EventArgs)
        GetType(frmDesempeño).GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {Nothing, e})
    End Sub

    ''' <summary>
    ''' The form on last month, day 20, with region and zone D3 selected.
    ''' </summary>
    Private Shared Function AbrirPlan() As frmDesempeño
        Dim frm As New frmDesempeño
        frm.Show()
        ' Showing the form and then pumping messages lets Load and any queued calls fill the
        ' combos and lists. Selections made earlier would find no items.
        Dialogos.Procesar()
        Ctl(Of ComboBox)(frm, "CmbAños").SelectedItem = Mes.Year
        Ctl(Of ComboBox)(frm, "CmbMes").SelectedIndex = Mes.Month - 1
        ' Day 20 of the month the combos show. The warning test moves this date into another month
        ' to trigger the same-month check.
        Ctl(Of DateTimePicker)(frm, "dtFechaFin").Value = New Date(Mes.Year, Mes.Month, 20)
        Dim lbRegion = Ctl(Of ListBox)(frm, "lbRegion")
        lbRegion.SelectedItem = "D3  DESEMPENO"
        Ctl(Of ListBox)(frm, "lbZona").SelectedItem = "D3-ZDESEMPENO"
        Return frm
    End Function

    <Fact>
    Public Sub Buscar_lista_vendedores_por_sucursal_con_plan_y_dias()
        Using frm = AbrirPlan()
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Dim grid = Ctl(Of DataGridView)(frm, "dgvDesempeño")
            ' Each row becomes name|objective|sold|difference|percent from cells 2 to 6; on a
            ' total row the Nothing name becomes an empty string. For BETO, 500 - 800 = -300 and
            ' 500 / 800 = 62.5; the branch total gives 1700 / 1800 = 94.44.
            Dim filas = grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value & "|" & r.Cells(3).Value & "|" & r.Cells(4).Value & "|" & r.Cells(5).Value & "|" & r.Cells(6).Value)
            Assert.Equal({"ANA DESEMP|1000|1200|200|120", "BETO DESEMP|800|500|-300|62.5", "|1800|1700|-100|94.44",
                          "CARLA DESEMP|600|300|-300|50", "|600|300|-300|50"}, filas)
            ' Branches grouped: only each branch's last (total) row keeps the name; totals grey.
            Assert.Equal({"", "", "DES NORTE", "", "DES SUR"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
            ' The indexer takes column, then row. The branch column keeps one back colour on
            ' seller and total rows, while the objective column (3) is grey only on the total row
            ' (2).
            Assert.Equal(grid(0, 0).Style.BackColor, grid(0, 2).Style.BackColor)
            Assert.Equal(Color.LightGray, grid(3, 2).Style.BackColor)
            Assert.Equal(Color.Empty, grid(3, 0).Style.BackColor)
            ' Column 5 is the difference: BETO's -300 (row 1) is red and ANA's +200 (row 0) is
            ' black.
            Assert.Equal(Color.Red, grid(5, 1).Style.ForeColor)
            Assert.Equal(Color.Black, grid(5, 0).Style.ForeColor)
            ' The plan line halves the sum of every row.
            Dim plan = Ctl(Of DataGridView)(frm, "dgvlabels").Rows(0)
            ' Objectives 1000 + 800 + 1800 + 600 + 600 = 4800, halved 2400; sold 4000 gives 2000;
            ' differences 200 - 300 - 100 - 300 - 300 = -800 gives -400. Halving cancels the total
            ' rows being counted alongside their sellers.
            Assert.Equal({"PLAN: ", "2400", "2000", "-400"}, {plan.Cells(2).Value, CStr(plan.Cells(3).Value), CStr(plan.Cells(4).Value), CStr(plan.Cells(5).Value)})
            Assert.Equal(Color.Red, plan.Cells(5).Style.ForeColor)
            Dim total As Integer = VOficina.DiasHab(Mes.Year, Mes.Month)
            Dim dia20 As Integer = VOficina.DiasHab(Mes.Year, Mes.Month, 20)
            Assert.Equal(CStr(total), Ctl(Of TextBox)(frm, "txtDiasHabiles").Text)
            Assert.Equal(CStr(dia20), Ctl(Of TextBox)(frm, "txtNumDiaAct").Text)
            Assert.Equal(FormatNumber(100 * dia20 / total, 2), Ctl(Of TextBox)(frm, "txtPorcDias").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Sin_filtros_o_con_otro_mes_en_el_dia_avisa()
        Using frm = AbrirPlan(), d As New Dialogos()
            ' The last day of the previous month, so the date and the month combo disagree.
            Ctl(Of DateTimePicker)(frm, "dtFechaFin").Value = New Date(Mes.Year, Mes.Month, 1).AddDays(-1)
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            ' The date is still in another month, yet the second message is about filters: the
            ' filter check comes before the month check.
            Ctl(Of ListBox)(frm, "lbZona").ClearSelected()
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Assert.Equal({"Asegurese de que tiene el mismo mes en ambos controles", "Tiene que seleccionar los filtros para consultar"}, d.Textos)
            Assert.Equal(0, Ctl(Of DataGridView)(frm, "dgvDesempeño").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Doble_clic_baja_por_clientes_y_facturas_hasta_articulos_y_Anterior_sube()
        Using frm = AbrirPlan()
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            ' Cell (2, 0) is ANA's name. One double click goes straight to the articles tab,
            ' loading her clients, the first client's invoices and that invoice's articles on the
            ' way.
            Invocar(frm, "dgvDesempeño_CellDoubleClick", New DataGridViewCellEventArgs(2, 0))
            Dim tabs = Ctl(Of TabControl)(frm, "TabControl1")
            Assert.Equal("TabArticulo", tabs.SelectedTab.Name)
            ' ANA's clients up to day 20 (the day-25 invoice is left out), then the first one's invoices.
            Dim clientes = Ctl(Of DataGridView)(frm, "dgvDesempeñoClientes")
            Assert.Equal({"ABARROTES UNO|900", "TALLER DOS|300"}, clientes.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & "|" & r.Cells(2).Value))
            ' FormatNumber with -1 digits uses the current culture's default number of decimals.
            Assert.Equal("Objetivo: 1000,  Total Mes: " & FormatNumber(1200, -1), Ctl(Of Label)(frm, "lblObjetivoClientes").Text)
            Dim facturas = Ctl(Of DataGridView)(frm, "dgvDesempeñoFactura")
            Assert.Equal("D3F1", facturas.Rows.Cast(Of DataGridViewRow).Single().Cells("Origen").Value)
            Dim articulos = Ctl(Of DataGridView)(frm, "dgvDesempeñoArticulo")
            Assert.Equal({"D3-ACE", "D3-ANT"}, articulos.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
            ' The line's cost 45,000 on 200 units at 300 (amount 60,000): unit cost 225, margin 25%.
            Assert.Equal({225.0, 0.25}, {CDbl(articulos(3, 0).Value), CDbl(articulos(5, 0).Value)})
            Dim anterior = Ctl(Of Button)(frm, "btnAnterior")
            ' One step up from articles lands on the clients tab, which also holds the invoice
            ' grid.
            anterior.PerformClick()
            Assert.Equal("TabClientes", tabs.SelectedTab.Name)
            ' A double click on the invoices' header row stays on the clients, with no modal left.
            Invocar(frm, "dgvDesempeñoFactura_CellDoubleClick", New DataGridViewCellEventArgs(1, -1))
            Assert.Equal("TabClientes", tabs.SelectedTab.Name)
            Assert.DoesNotContain("Cargando", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Text))
            Invocar(frm, "dgvDesempeñoFactura_CellDoubleClick", New DataGridViewCellEventArgs(1, 0))
            Assert.Equal("TabArticulo", tabs.SelectedTab.Name)
            anterior.PerformClick()
            anterior.PerformClick()
            Assert.Equal("TabVendedores", tabs.SelectedTab.Name)
            Assert.False(anterior.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Exportar_escribe_el_HTML_y_lo_envia_a_los_contactos_marcados()
        ' The config's smtp section sets a pickup directory, so mail sent with these settings is
        ' written there as a file instead of being delivered.
        Dim smtp As Net.Configuration.SmtpSection = Configuration.ConfigurationManager.GetSection("system.net/mailSettings/smtp")
        Dim buzon As String = smtp.SpecifiedPickupDirectory.PickupDirectoryLocation
        ' CreateDirectory does nothing if the folder exists; the snapshot lets the new mail be
        ' found by difference.
        Directory.CreateDirectory(buzon)
        Dim antes As String() = Directory.GetFiles(buzon)
        Dim contactos As New List(Of String)
        Dim nombre As String = ""
        ' Enviar first with none checked, then with the first contact checked.
        Dim elegir = Sub(dlg As Form) dlg.BeginInvoke(Sub()
                                                          Dim lista = Ctl(Of CheckedListBox)(dlg, "clbContactos")
                                                          contactos.AddRange(lista.Items.Cast(Of String))
                                                          Ctl(Of Button)(dlg, "btnEnviar").PerformClick()
                                                          lista.SetItemChecked(0, True)
                                                          Ctl(Of Button)(dlg, "btnEnviar").PerformClick()
                                                      End Sub)
        Using frm = AbrirPlan(), d As New Dialogos(manejador:=elegir)
            Ctl(Of Button)(frm, "Button1").PerformClick()
            Assert.Equal({"Porfavor, realice su consulta primero"}, d.Textos)
            Assert.DoesNotContain("Cargando", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Text))
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            ' Down to ANA's articles and back: the report keeps the plan's totals.
            Invocar(frm, "dgvDesempeño_CellDoubleClick", New DataGridViewCellEventArgs(2, 0))
            Ctl(Of Button)(frm, "btnAnterior").PerformClick()
            Ctl(Of Button)(frm, "btnAnterior").PerformClick()
            Ctl(Of Button)(frm, "Button1").PerformClick()
            ' The report's name is built from the year and the month combo's text. It is read
            ' after the form is closed.
            nombre = "Desempeño" & Mes.Year & Ctl(Of ComboBox)(frm, "CmbMes").Text & ".HTML"
            Assert.Contains("Seleccione al menos un contacto", d.Textos)
            Assert.Contains("Correo enviado", d.Textos)
        End Using
        Dim html As String = File.ReadAllText(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), nombre))
        Assert.DoesNotContain("$#", html)
        Assert.Contains("<td>BETO DESEMP</td>", html)
        ' 2000 and -400 close header cells, so the plan line's totals are written in the table
        ' header.
        Assert.Contains(FormatNumber(2400, 2), html)
        Assert.Contains(FormatNumber(2000, 2) & "</th>", html)
        Assert.Contains(FormatNumber(-400, 2) & "</th>", html)
        ' Region D3's manager; the branch contact is not of the selection and no seller was picked.
        Assert.Equal({"GERENTE DESEMPENO <gerente.d3@quadenia.example>"}, contactos)
        Dim correo As String = File.ReadAllText(Directory.GetFiles(buzon).Except(antes).Single())
        Assert.Contains("gerente.d3@quadenia.example", correo)
        Assert.Contains("Subject: PLAN DE VENTAS REGION", correo)
        Assert.Contains("content-disposition: attachment", correo.ToLower)
    End Sub

    <Fact>
    Public Sub DiasHab_cuenta_lunes_a_viernes_y_el_dia_habil_de_hoy()
        ' February 2027 starts on a Monday: 20 working days; the 10th (Wednesday) is the 8th.
        Assert.Equal(20, VOficina.DiasHab(2027, 2))
        ' Counts working days from the 1st through the given day: five in the first week plus
        ' Monday to Wednesday of the second give 8.
        Assert.Equal(8, VOficina.DiasHab(2027, 2, 10))
        ' Called for its effect on NetVariables.glb_iDiaHabil_Mes. For a past month that global
        ' equals the count through the month's last day, the 31st.
        VOficina.DiasHab(Today.AddYears(-1).Year, 1)
        Assert.Equal(VOficina.DiasHab(Today.AddYears(-1).Year, 1, 31), NetVariables.glb_iDiaHabil_Mes)
        VOficina.DiasHab(Today.AddYears(1).Year, 1)
        ' For a month still to come, the global is left at 0.
        Assert.Equal(0, NetVariables.glb_iDiaHabil_Mes)
    End Sub
End Class
