Imports System.IO
Imports System.Reflection

''' <summary>
''' Edo. vendedores (frmEdoVendedores) over tests/data/40_edovendedores.sql: January and February
''' 2025 of the branch "EDO SUCURSAL".
''' </summary>
Public Class EdoVendedoresTests
    Implements IDisposable
    ''' <summary>
    ''' Captured when xUnit creates the class for a test and put back in Dispose. Each test runs in
    ''' es-MX and leaves the thread's culture as it found it.
    ''' </summary>
    Private ReadOnly _cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' MdiPrincipal puts its thread in es-MX before it opens any report (the form reads dates as
    ''' dd/MM/yyyy); the tests open the form the same way.
    ''' </summary>
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-MX")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = _cultura
    End Sub

    Private Shared Function Ctl(Of T As Control)(frm As Form, nombre As String) As T
        Return DirectCast(frm.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' Unlike Invocar, arguments are passed as given: callers pass the form itself as sender.
    ''' </summary>
    Private Shared Sub Llamar(frm As Form, metodo As String, ParamArray args() As Object)
        frm.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, args)
    End Sub

    ''' <summary>
    ''' Opens the form on the test branch and months, as a user would leave the filters.
    ''' </summary>
    Private Shared Function Abrir(Optional desde As Date = Nothing) As frmEdoVendedores
        Dim frm As New frmEdoVendedores
        frm.Show()
        Dialogos.Procesar()
        Dim sucursales = Ctl(Of ListBox)(frm, "lbSucursal")
        ' Clearing first leaves only the test branch selected. IndexOf gives -1 for a missing
        ' name, and SetSelected then throws.
        sucursales.ClearSelected()
        sucursales.SetSelected(sucursales.Items.IndexOf("EDO SUCURSAL"), True)
        ' An omitted Date is Date.MinValue, which equals Nothing, so the start defaults to the
        ' first day of the fixture's period.
        Ctl(Of DateTimePicker)(frm, "dtFechaInicio").Value = If(desde = Nothing, New Date(2025, 1, 1), desde)
        Ctl(Of DateTimePicker)(frm, "dtFechaFin").Value = New Date(2025, 2, 28)
        Return frm
    End Function

    Private Shared Function Filas(frm As Form) As Dictionary(Of String, Object())
        ' Keyed by the seller id in cell 0; ToDictionary throws on a repeated id. Values stay
        ' boxed so they compare with the expected doubles.
        Return Ctl(Of DataGridView)(frm, "dgvvendedores").Rows.Cast(Of DataGridViewRow)().ToDictionary(
            Function(r) CStr(r.Cells(0).Value), Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray())
    End Function

    ''' <summary>
    ''' Double clicks ANA's row and waits for the worker to bind the statement.
    ''' </summary>
    Private Shared Function Estado(frm As Form) As DataGridView
        Ctl(Of Button)(frm, "btnBuscar").PerformClick()
        Dim fila = Ctl(Of DataGridView)(frm, "dgvvendedores").Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "EV01")
        ' Column 1 of EV01's row, with the form itself as sender.
        Llamar(frm, "dgvvendedores_CellContentDoubleClick", frm, New DataGridViewCellEventArgs(1, fila.Index))
        Dim dgv = Ctl(Of DataGridView)(frm, "DGV_clientes")
        ' Polls for up to 20 seconds, pumping messages so the worker's completion, raised through
        ' the message loop, can bind the grid. If it never does, an empty grid comes back and the
        ' assertions fail.
        Dim fin = Now.AddSeconds(20)
        Do While dgv.Rows.Count = 0 AndAlso Now < fin
            Dialogos.Procesar(100)
        Loop
        Return dgv
    End Function

    <Fact>
    Public Sub Buscar_da_utilidades_por_vendedor_mejor_peor_y_grafica()
        ' Dialogos is created before the form, so boxes raised during Load are answered too.
        ' Disposal runs in reverse, form first.
        Using d As New Dialogos(), frm = Abrir()
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Dim vendedores = Filas(frm)
            Assert.Equal(3, vendedores.Count)
            ' sales 3000 - cost 1900; expenses of the range only (not March's 999)
            Assert.Equal({"EV01", "ANA EDO", 1100.0, 750.0, 350.0}, vendedores("EV01"))
            ' BETO: 50 - 400 = -350, the worst; ANA's 350 is the best.
            Assert.Equal({"EV02", "BETO EDO", 50.0, 400.0, -350.0}, vendedores("EV02"))
            Assert.Equal("ANA EDO", Ctl(Of Label)(frm, "lblMejorVendedor").Text)
            Assert.Equal("BETO EDO", Ctl(Of Label)(frm, "lblPeorVendedor").Text)
            Dim puntos = Ctl(Of DataVisualization.Charting.Chart)(frm, "GraficaVendedores").Series("Utilidad").Points
            ' Points follow the grid order; the third seller's profit is 100.
            Assert.Equal({350.0, -350.0, 100.0}, puntos.Select(Function(p) p.YValues(0)).ToArray())
            Assert.Empty(d.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Sin_ventas_en_el_rango_avisa()
        ' A start a few days before the period's end leaves no sales in range.
        Using d As New Dialogos(), frm = Abrir(New Date(2025, 2, 26))
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Assert.Equal({"No se encontraron Registros"}, d.Textos)
            Assert.Equal(0, Ctl(Of DataGridView)(frm, "dgvvendedores").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub El_filtro_de_vendedor_deja_solo_al_elegido_y_Cancelar_lo_quita()
        ' The lambda captures this variable, not its value, so changing it before the second call
        ' makes the handler press Cancel instead.
        Dim boton As String = "btnAceptar"
        Dim responder = Sub(dlg As Form)
                            Ctl(Of TextBox)(dlg, "txtBuscar").Text = "BETO EDO"
                            Ctl(Of Button)(dlg, boton).PerformClick()
                        End Sub
        Using d As New Dialogos(manejador:=responder), frm = Abrir()
            Llamar(frm, "Button9_Click", frm, EventArgs.Empty)
            ' Aceptar copies the name typed in the search dialog into TextBox3, which then narrows
            ' the search to EV02.
            Assert.Equal("BETO EDO", Ctl(Of TextBox)(frm, "TextBox3").Text)
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Assert.Equal({"EV02"}, Filas(frm).Keys.ToArray())

            boton = "btnCancelar"
            Llamar(frm, "Button9_Click", frm, EventArgs.Empty)
            ' Cancel empties it, and the next search again returns all three sellers.
            Assert.Equal("", Ctl(Of TextBox)(frm, "TextBox3").Text)
            Ctl(Of Button)(frm, "btnBuscar").PerformClick()
            Assert.Equal(3, Filas(frm).Count)
            Assert.Empty(d.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Doble_clic_da_el_estado_de_resultados_mensual()
        Using d As New Dialogos(), frm = Abrir()
            Dim dgv = Estado(frm)
            Dim conceptos = dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()).ToArray()
            Assert.Equal({"LITROS", "VENTAS", "COSTO DE VENTA", "UTILIDAD BRUTA", "", "GASTOS DE OPERACION", "GASOLINA", "SUELDO",
                          "TOTAL GASTOS", "", "UTILIDAD DE OPERACION"}, conceptos)
            Assert.Equal({"CONCEPTO", "ENE 2025", "% ENE 2025", "$/LT ENE 2025", "FEB 2025", "% FEB 2025", "$/LT FEB 2025"},
                         dgv.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText).ToArray())
            ' January: gross 800 - expenses 400 = 400, 20 % of sales 2000, 4 per litre (100 L);
            ' February: 300 - 350 = -50.
            Dim operacion = dgv.Rows(10).Cells.Cast(Of DataGridViewCell)().Skip(1).Select(Function(c) Math.Round(CDbl(c.Value), 4)).ToArray()
            Assert.Equal({400.0, 0.2, 4.0, -50.0, -0.05, -1.0}, operacion)
            ' Row 7 is SUELDO: 0.3 of February's 1000 in sales is 300. The third argument compares
            ' to 4 decimal places.
            Assert.Equal(0.3, CDbl(dgv.Rows(7).Cells("% FEB 2025").Value), 4)
            Assert.Equal("ANA EDO", Ctl(Of Label)(frm, "lbl_vendedor3").Text)
            Assert.Empty(d.Textos)
            ' BETO sold nothing in February: the ratios divide by zero, and the error is shown.
            Dim beto = Ctl(Of DataGridView)(frm, "dgvvendedores").Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "EV02")
            Llamar(frm, "dgvvendedores_CellContentDoubleClick", frm, New DataGridViewCellEventArgs(1, beto.Index))
            Dim fin = Now.AddSeconds(20)
            ' Waits for the error box rather than for rows, since this statement fails.
            Do While d.Textos.Count = 0 AndAlso Now < fin
                Dialogos.Procesar(100)
            Loop
            ' The expected text is the runtime's own DivideByZeroException message, so it follows
            ' the runtime's language.
            Assert.Equal({New DivideByZeroException().Message}, d.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Exportar_escribe_el_estado_en_un_CSV_y_cierra_el_modal()
        Dim documentos = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Dim antes = Directory.GetFiles(documentos, "*.csv")
        Using d As New Dialogos(), frm = Abrir()
            Estado(frm)
            Ctl(Of Button)(frm, "Button6").PerformClick()
            ' Fetched as a non-public instance property. Polling IsBusy lets the export finish
            ' while messages are pumped.
            Dim trabajador = DirectCast(frm.GetType().GetProperty("BackgroundWorker2", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), ComponentModel.BackgroundWorker)
            Dim fin = Now.AddSeconds(20)
            Do While trabajador.IsBusy AndAlso Now < fin
                Dialogos.Procesar(100)
            Loop
            ' One more pump lets the completion handlers run after IsBusy turns false.
            Dialogos.Procesar()
            Dim nuevos = Directory.GetFiles(documentos, "*.csv").Except(antes).ToArray()
            ' Found by difference with the earlier snapshot, so older CSV files in Documents don't
            ' count.
            Assert.Single(nuevos)
            Dim texto = File.ReadAllText(nuevos(0))
            Assert.Contains("CONCEPTO", texto)
            Assert.Contains("UTILIDAD DE OPERACION", texto)
            Dim modal = frm.GetType().GetField("miBackWorker", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm)
            Assert.Null(modal.GetType().GetField("_modal", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(modal))
        End Using
    End Sub
End Class
