Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Litros por zona / sucursal / vendedor / cliente (frmLitrosXvendedor) and frmSelCliente over
''' tests/data/10_litros.sql: July 2011 of region Q1. LTS MONTERREY 7400 L (ANA 6600: clients 3500,
''' 2500, 450, 150; BETO 800), LTS SALTILLO 1200 (CARLA), LTS MERIDA 300 (DIEGO, zone LTS SUR).
''' </summary>
Public Class LitrosTests
    Implements IDisposable
    ''' <summary>
    ''' Saved so Dispose can restore it; CStr of numbers in Filas depends on es-MX.
    ''' </summary>
    Private ReadOnly _cultura As CultureInfo = CultureInfo.CurrentCulture

    Public Sub New()
        ' MdiPrincipal puts the UI thread in es-MX before any report tab opens.
        CultureInfo.CurrentCulture = New CultureInfo("es-MX")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CultureInfo.CurrentCulture = _cultura
    End Sub

    Private Shared Function Ctl(Of T As Control)(frm As Form, nombre As String) As T
        Return CType(frm.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' Joins the chosen columns of each row with |. CStr formats numbers under the current culture
    ''' and turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function Filas(frm As Form, grid As String, ParamArray cols() As Integer) As String()
        Return Ctl(Of DataGridView)(frm, grid).Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", cols.Select(Function(c) CStr(r.Cells(c).Value)))).ToArray
    End Function

    ''' <summary>
    ''' As the Litros buttons of MdiPrincipal open it (level 0 zonas ... 3 clientes), on one month of 2011.
    ''' </summary>
    Private Shared Function Abrir(nivel As String, Optional mes As Integer = 7) As frmLitrosXvendedor
        ' Set before the form is created. The tests show the starting tab follows Glb_Id_Sucursal
        ' (0 zones, 1 branches, 2 sellers, 3 clients).
        Glb_Id_Sucursal = nivel
        glb_iOpc_Click = 1
        Dim frm As New frmLitrosXvendedor
        frm.Show()
        Dialogos.Procesar()
        Ctl(Of DateTimePicker)(frm, "dtFechaInicio").Value = New Date(2011, mes, 1)
        ' The last day of the month: the 1st plus one month minus one day, e.g. the 30th for month
        ' 6.
        Ctl(Of DateTimePicker)(frm, "dtFechaFin").Value = New Date(2011, mes, 1).AddMonths(1).AddDays(-1)
        Return frm
    End Function

    ''' <summary>
    ''' A double click on the row of grid whose column col holds valor.
    ''' </summary>
    Private Shared Sub DobleClic(frm As Form, grid As String, col As Integer, valor As String)
        ' IndexOf gives -1 for a missing value, which would reach the handler as the header row.
        Dim fila As Integer = Filas(frm, grid, col).ToList.IndexOf(valor)
        ' Each handler is named after its grid, so grid names double as handler names; sender is
        ' Nothing.
        GetType(frmLitrosXvendedor).GetMethod(grid & "_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {Nothing, New DataGridViewCellEventArgs(col, fila)})
    End Sub

    Private Shared Function Pagina(frm As Form) As String
        Return Ctl(Of TabControl)(frm, "SSTab").SelectedTab.Name
    End Function

    Private Shared Sub BajarAFacturas(frm As Form)
        ' Each level needs the grid above it filled, so the double clicks follow the drill order.
        Ctl(Of Button)(frm, "btnBuscar").PerformClick()
        DobleClic(frm, "dgvSucursales", 0, "LTS MONTERREY")
        DobleClic(frm, "dgvvendedores", 1, "ANA LTS")
        DobleClic(frm, "dgvClientes", 1, "LTS TRANSPORTES TRES")
        DobleClic(frm, "dgvArticulos", 0, "LTA1")
    End Sub

    <Fact>
    Public Sub Por_Sucursal_Buscar_lista_sucursales_con_totales_mejor_peor_y_grafica()
        Using frm = Abrir("1"), d As New Dialogos()
            Assert.Equal("TabSucursales", Pagina(frm))
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Assert.Empty(d.Textos)
            ' The TOTAL row sums the branches: 7400 + 1200 + 300 = 8900 and 296000.25 + 48000 +
            ' 12000 = 356000.25. Its column 5 equals 356000.25 × 1.16 to the cent.
            Assert.Equal({"LTS MONTERREY|7400|296000.25", "LTS SALTILLO|1200|48000", "LTS MERIDA|300|12000"}, Filas(frm, "dgvSucursales", 0, 1, 2))
            Assert.Equal({"TOTAL|8900|356000.25|412960.29"}, Filas(frm, "dgvSucursalest", 0, 1, 2, 5))
            Assert.Equal("LTS MONTERREY", Ctl(Of Label)(frm, "lblMejorSucursal").Text)
            ' The labels use a thousands separator and two decimals, unlike the 0 Lts shown when
            ' nothing is found.
            Assert.Equal("300.00 Lts", Ctl(Of Label)(frm, "lblltsPeorSucursal").Text)
            Assert.Equal("LTS MERIDA", Ctl(Of Label)(frm, "lblPeorSucursal").Text)
            Assert.Equal("8,900.00 Lts", Ctl(Of Label)(frm, "lblSucursalLitrosTotales").Text)
            Dim grafica = Ctl(Of Chart)(frm, "GraficaSucursal")
            ' Chart points follow the grid order.
            Assert.Equal({7400.0, 1200.0, 300.0}, grafica.Series("Litros").Points.Select(Function(p) p.YValues(0)))
            Assert.Equal(3, grafica.Series("Precio").Points.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Buscar_con_menos_filtros_cambia_las_cifras()
        Using frm = Abrir("1"), d As New Dialogos()
            Dim segmentos = Ctl(Of ListBox)(frm, "lbSegmentos")
            ' Without that segment only ANA's 6600 litres remain. SALTILLO and MERIDA drop out,
            ' and MONTERREY falls from 7400.
            segmentos.SetSelected(segmentos.Items.IndexOf("LTS MENUDEO"), False)
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Assert.Equal({"LTS MONTERREY|6600"}, Filas(frm, "dgvSucursales", 0, 1))
            segmentos.SetSelected(segmentos.Items.IndexOf("LTS MENUDEO"), True)
            Dim sucursales = Ctl(Of ListBox)(frm, "lbSucursal")
            sucursales.ClearSelected()
            ' With the segment back on and one branch selected, only its 300 litres remain.
            sucursales.SetSelected(sucursales.Items.IndexOf("LTS MERIDA"), True)
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Assert.Equal({"LTS MERIDA|300"}, Filas(frm, "dgvSucursales", 0, 1))
        End Using
    End Sub

    <Fact>
    Public Sub Doble_clic_baja_de_sucursal_a_facturas_y_Anterior_sube()
        Using frm = Abrir("1"), d As New Dialogos()
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            DobleClic(frm, "dgvSucursales", 0, "LTS MONTERREY")
            Assert.Equal("TabVendedores", Pagina(frm))
            ' 6600 + 800 = 7400, MONTERREY's litres.
            Assert.Equal({"LTV1|ANA LTS|6600", "LTV2|BETO LTS|800"}, Filas(frm, "dgvvendedores", 0, 1, 2))
            Assert.Equal("LTS MONTERREY", Ctl(Of Label)(frm, "LblSucursalVendedor").Text)
            DobleClic(frm, "dgvvendedores", 1, "ANA LTS")
            Assert.Equal("TabClientes", Pagina(frm))
            ' Clients are ordered by litres, largest first; the total row keeps ANA's 6600.
            Assert.Equal({"LTC4|3500", "LTC3|2500", "LTC2|450", "LTC1|150"}, Filas(frm, "dgvClientes", 0, 2))
            Assert.Equal({"TOTAL|6600|264000.25"}, Filas(frm, "dgvClientest", 0, 2, 3))
            ' The clients counted by litre range: 0-200, 201-500, 501-1000, 1001-3000, over 3000.
            Assert.Equal({1.0, 1.0, 0.0, 1.0, 1.0}, Ctl(Of Chart)(frm, "GraficaClientes").Series("Cliente").Points.Select(Function(p) p.YValues(0)))
            DobleClic(frm, "dgvClientes", 1, "LTS TRANSPORTES TRES")
            Assert.Equal("TabArticulos", Pagina(frm))
            ' This client's two articles: 2000 + 500 = 2500 litres, matching its row above.
            Assert.Equal({"LTA1|2000|80000", "LTA2|500|20000.25"}, Filas(frm, "dgvArticulos", 0, 2, 3))
            Assert.Equal("LTS TRANSPORTES TRES", Ctl(Of Label)(frm, "lblNombreCliente").Text)
            DobleClic(frm, "dgvArticulos", 0, "LTA1")
            Assert.Equal("TabFacturas", Pagina(frm))
            ' Two invoices make up LTA1's 2000 litres (1200 + 800). Each has a cost of 75 % of its
            ' amount, e.g. 36000 of 48000, hence 0.25.
            Assert.Equal({"LTS-0003|1003|1200|48000|36000|0.25", "LTS-0004|1004|800|32000|24000|0.25"}, Filas(frm, "dgvFacturas", 1, 3, 5, 6, 7, 8))
            Assert.Equal({"TOTAL|2000|80000|60000|0.25|64000|0.2"}, Filas(frm, "dgvFacturasT", 0, 1, 2, 3, 4, 5, 6))
            Dim anterior = Ctl(Of Button)(frm, "btnAnterior")
            ' Each Anterior climbs one level, back to the tab the form opened on.
            For Each esperada In {"TabArticulos", "TabClientes", "TabVendedores", "TabSucursales"}
                anterior.PerformClick()
                Assert.Equal(esperada, Pagina(frm))
            Next
            ' Back at the level it opened at: Buscar again, no Anterior.
            Assert.False(anterior.Enabled)
            Assert.True(Ctl(Of Button)(frm, "btnBuscar").Enabled)
            Assert.Empty(d.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Doble_clic_en_el_movimiento_escribe_la_factura_en_Documentos()
        ' The settings object is reached by reflection, through the static Default property and
        ' the string Item indexer.
        Dim tipo = GetType(frmLitrosXvendedor).Assembly.GetType("quadeNia.My.MySettings")
        Dim ajustes = tipo.GetProperty("Default", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim item = tipo.GetProperty("Item", {GetType(String)})
        ' Kept so Finally can put it back, leaving the setting unchanged for other tests.
        Dim antes = item.GetValue(ajustes, {"URL_PlantillaFactura"})
        ' The value App.config gives it (Mono gives a test run the settings' defaults).
        item.SetValue(ajustes, "Plantillas/Facturas.Html", {"URL_PlantillaFactura"})
        Dim archivo As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Factura.HTML")
        ' A marker text shows whether the invoice file was rewritten rather than left over from an
        ' earlier run.
        File.WriteAllText(archivo, "factura anterior")
        Try
            Using frm = Abrir("1"), d As New Dialogos()
                BajarAFacturas(frm)
                ' A double click on an invoice number writes that invoice to Factura.HTML in
                ' Documents.
                DobleClic(frm, "dgvFacturas", 1, "LTS-0003")
                Dim html As String = File.ReadAllText(archivo)
                Assert.DoesNotContain("factura anterior", html)
                Assert.DoesNotContain("$#", html)
                ' The amounts add up: 68,000.25 + 10,880.04 = 78,880.29, also written out in
                ' words.
                For Each texto In {"Factura:  1003", "UUID-LTS-0003", "LTC3 LTS TRANSPORTES TRES", "TTR110701AB3", "<td>LTA1</td>", "<td>LTA2</td>",
                                   "<td>3,200.04</td><td>20,000.25</td>", "68,000.25", "10,880.04", "<b>78,880.29</b>", "LTV1 ANA LTS", "21/07/2011",
                                   "SETENTA Y OCHO MIL OCHOCIENTOS OCHENTA PESOS 29/100 M.N.", "logoEagle.png"}
                    Assert.Contains(texto, html)
                Next
            End Using
        Finally
            item.SetValue(ajustes, antes, {"URL_PlantillaFactura"})
        End Try
    End Sub

    <Fact>
    Public Sub Por_Zona_empieza_en_zonas_y_baja_a_las_sucursales_de_la_zona()
        Using frm = Abrir("0"), d As New Dialogos()
            Assert.Equal("TabZonas", Pagina(frm))
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            ' LTS NORTE holds MONTERREY and SALTILLO: 7400 + 1200 = 8600. LTS SUR has MERIDA's 300
            ' and is the worst zone.
            Assert.Equal({"Q1|LTS NORTE|8600", "Q2|LTS SUR|300"}, Filas(frm, "dgvZonas", 0, 1, 2))
            Assert.Equal("LTS SUR", Ctl(Of Label)(frm, "lblPeorZona").Text)
            Assert.Equal(2, Ctl(Of Chart)(frm, "GraficaZonas").Series("Litros").Points.Count)
            DobleClic(frm, "dgvZonas", 1, "LTS NORTE")
            Assert.Equal("TabSucursales", Pagina(frm))
            ' Only the chosen zone's branches are listed; MERIDA belongs to the other zone.
            Assert.Equal({"LTS MONTERREY|7400", "LTS SALTILLO|1200"}, Filas(frm, "dgvSucursales", 0, 1))
            Ctl(Of Button)(frm, "btnAnterior").PerformClick()
            Assert.Equal("TabZonas", Pagina(frm))
        End Using
    End Sub

    <Fact>
    Public Sub Un_periodo_sin_ventas_avisa_que_no_hay_registros()
        ' Month 6 has no sales in the fixture.
        Using frm = Abrir("1", mes:=6), d As New Dialogos()
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Assert.Equal({"No se encontraron Registros"}, d.Textos)
            Assert.Empty(Filas(frm, "dgvSucursales", 0))
            ' With no rows, the total label falls back to 0 Lts without decimals.
            Assert.Equal("0 Lts", Ctl(Of Label)(frm, "lblSucursalLitrosTotales").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Por_Vendedor_lista_todos_los_vendedores_y_el_combo_filtra_uno()
        Using frm = Abrir("2"), d As New Dialogos()
            Assert.Equal("TabVendedores", Pagina(frm))
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            ' All sellers of every branch, ordered by litres.
            Assert.Equal({"ANA LTS|6600", "CARLA LTS|1200", "BETO LTS|800", "DIEGO LTS|300"}, Filas(frm, "dgvvendedores", 1, 2))
            ' Setting the combo's Text is enough for the next search to keep only that seller.
            Ctl(Of ComboBox)(frm, "CmbVendedores").Text = "CARLA LTS"
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Assert.Equal({"CARLA LTS|1200"}, Filas(frm, "dgvvendedores", 1, 2))
        End Using
    End Sub

    <Fact>
    Public Sub Por_Cliente_lista_los_clientes_de_todos_los_vendedores()
        Using frm = Abrir("3"), d As New Dialogos()
            Assert.Equal("TabClientes", Pagina(frm))
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            ' Every client of every seller, largest first; they add up to 8900.
            Assert.Equal({"LTC4|3500", "LTC3|2500", "LTC6|1200", "LTC5|800", "LTC2|450", "LTC7|300", "LTC1|150"}, Filas(frm, "dgvClientes", 0, 2))
            Assert.Equal({"TOTAL|8900"}, Filas(frm, "dgvClientest", 0, 2))
            Assert.Empty(d.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Ocultar_grafica_u_ocultar_grid_pliega_esa_parte_en_cada_nivel()
        Using frm = Abrir("1")
            ' SplitContainer1 to 5, one per level, each with its chart in Panel2.
            Dim divisiones = Enumerable.Range(1, 5).Select(Function(i) Ctl(Of SplitContainer)(frm, "SplitContainer" & i)).ToList
            Dim grafica = Ctl(Of CheckBox)(frm, "ChkGrafica")
            grafica.Checked = True
            ' ChkGrafica collapses the chart panel, and ChkGrid collapses the other one.
            Assert.All(divisiones, Sub(sc) Assert.True(sc.Panel2Collapsed And Not sc.Panel1Collapsed And TypeOf sc.Panel2.Controls(0) Is Chart))
            grafica.Checked = False
            Ctl(Of CheckBox)(frm, "ChkGrid").Checked = True
            Assert.All(divisiones, Sub(sc) Assert.True(sc.Panel1Collapsed And Not sc.Panel2Collapsed))
            ' Checking one box while the other is checked leaves only the one just checked.
            grafica.Checked = True
            Assert.False(Ctl(Of CheckBox)(frm, "ChkGrid").Checked)
            Assert.All(divisiones, Sub(sc) Assert.True(sc.Panel2Collapsed And Not sc.Panel1Collapsed))
        End Using
    End Sub

    <Fact>
    Public Sub SelCliente_filtra_Aceptar_deja_el_cliente_y_Cancelar_lo_vacia()
        Dim vistos As New List(Of String)
        ' BeginInvoke defers the work until the dialog's loop runs. Typing transp leaves one
        ' client, so the filter ignores case and matches part of the name.
        Dim elegir = Sub(dlg As Form) dlg.BeginInvoke(Sub()
                                                          Ctl(Of TextBox)(dlg, "TxtBuscar").Text = "transp"
                                                          vistos.AddRange(Filas(dlg, "dgvClientes", 0, 1))
                                                          Ctl(Of Button)(dlg, "BtnAceptar").PerformClick()
                                                      End Sub)
        Using frm = Abrir("1")
            ' Each Dialogos is disposed before the next, so only the first has the handler. The
            ' second closes the dialog with Cancel, which empties both boxes.
            Using d As New Dialogos(manejador:=elegir)
                Ctl(Of Button)(frm, "BtnBuscaClienteConsulta").PerformClick()
            End Using
            Assert.Equal({"LTC3|LTS TRANSPORTES TRES"}, vistos)
            Assert.Equal("LTC3", Ctl(Of TextBox)(frm, "Txtid_cliente").Text)
            Assert.Equal("LTS TRANSPORTES TRES", Ctl(Of TextBox)(frm, "TxtNombreCliente").Text)
            Using d As New Dialogos()
                Ctl(Of Button)(frm, "BtnBuscaClienteConsulta").PerformClick()
            End Using
            Assert.Equal("", Ctl(Of TextBox)(frm, "Txtid_cliente").Text)
            Assert.Equal("", Ctl(Of TextBox)(frm, "TxtNombreCliente").Text)
        End Using
    End Sub

    <Fact>
    Public Sub NumeroaPesos_escribe_el_importe_con_letra()
        ' CStr uses es-MX here, whose decimal separator is a point, so 21.5 reaches NumeroaPesos
        ' as 21.5.
        Assert.Equal("UN PESO 00/100 M.N.", Conexiones.NumeroaPesos(CStr(1.0), "MXN"))
        Assert.Equal("VEINTIUN PESOS 50/100 M.N.", Conexiones.NumeroaPesos(CStr(21.5), "MXN"))
        Assert.Equal("CIEN PESOS 00/100 M.N.", Conexiones.NumeroaPesos(CStr(100.0), "MXN"))
        ' Cents follow the words as nn/100: 116000.01 gives 01/100.
        Assert.Equal("CIENTO DIECISEIS MIL PESOS 01/100 M.N.", Conexiones.NumeroaPesos(CStr(116000.01), "MXN"))
        ' A round million takes DE before the currency word.
        Assert.Equal("DOS MILLONES DE PESOS 00/100 M.N.", Conexiones.NumeroaPesos(CStr(2000000.0), "MXN"))
        ' USD switches the word to DOLARES and the suffix to USD.
        Assert.Equal("UN MILLON QUINIENTOS UN DOLARES 99/100 USD", Conexiones.NumeroaPesos(CStr(1000501.99), "USD"))
    End Sub
End Class
