Imports System.Reflection

''' <summary>
''' Analisis de cliente (frmAnalisisCliente) on the AN data of tests/data/20_analisis.sql: client ANC1
''' (term 30) paid off A-1 in 20 days and A-2 in 40 (AN CENTRO), B-3 in 24 (AN NORTE); A-5 (1000, 10 days
''' overdue) and B-6 (500, not due) are open.
''' </summary>
Public Class AnalisisClienteTests
    ''' <summary>
    ''' The module, profile type and cost-visibility globals are set before the form is created, so
    ''' they are in place when it is built and shown. The no-costs test passes "NO".
    ''' </summary>
    Private Shared Function Abrir(Optional sVerCostos As String = "SI") As frmAnalisisCliente
        Glb_Modulo = "ENETREPORTESADMON" : Glb_TipoPerfil = "INCLUYENTE" : Glb_Alm_Ver_Costos = sVerCostos
        Dim frm As New frmAnalisisCliente
        frm.Show()
        Dialogos.Procesar()
        Return frm
    End Function

    Private Shared Function Ctl(Of T As Control)(frm As Form, nombre As String) As T
        ' Searches nested containers too and takes the first match. A missing name throws
        ' IndexOutOfRangeException, and a control of another type throws InvalidCastException.
        Return DirectCast(frm.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' Raises a control's event (OnLeave, OnDoubleClick) as the user would.
    ''' </summary>
    Private Shared Sub Evento(control As Control, metodo As String)
        ' OnLeave and OnDoubleClick are protected members of Control, hence the NonPublic lookup.
        ' Invoking that virtual method still runs any override in the actual control class.
        GetType(Control).GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    Private Shared Sub Consultar(frm As Form, sCliente As String)
        Dim txt = Ctl(Of TextBox)(frm, "Txtid_cliente")
        txt.Text = sCliente
        ' Leave must fire before the click. As the unknown-client test shows, leaving the box is
        ' what looks the client up and fills its name.
        Evento(txt, "OnLeave")
        Ctl(Of Button)(frm, "BtnConsultar").PerformClick()
    End Sub

    ''' <summary>
    ''' Column of month k (1..14, 14 = this month) that holds the date's sales.
    ''' </summary>
    Private Shared Function Mes(dias As Integer) As Integer
        Dim d As Date = Today.AddDays(-dias)
        ' Months are counted as year*12+month. A date in the current month gives 14 and one in the
        ' previous month gives 13. A date 100 days back lands three or four months earlier, at 11
        ' or 10.
        Return d.Year * 12 + d.Month - (Today.Year * 12 + Today.Month) + 14
    End Function

    <Fact>
    Public Sub Cliente_tecleado_y_Consultar_llenan_las_tres_pestañas()
        Using frm = Abrir()
            Consultar(frm, "ANC1")
            Assert.Equal("AN CLIENTE UNO", Ctl(Of TextBox)(frm, "TxtNombreCliente").Text)

            Assert.Equal(3, Ctl(Of DataGridView)(frm, "dgvDiasPago").Rows.Count)
            Assert.Equal("30", Ctl(Of Label)(frm, "lblPlazo").Text)
            Assert.Equal("3", Ctl(Of Label)(frm, "lblTotalFacturas").Text)
            ' Only A-2, paid in 40 days, exceeds the 30-day term.
            Assert.Equal("1", Ctl(Of Label)(frm, "lblPlazoMayor").Text)
            ' Average days are (20 + 40 + 24) / 3 = 28.
            Assert.Equal(Format(28, "N2"), Ctl(Of Label)(frm, "lblpromedio").Text)
            Assert.Equal("Total Importe: " & Format(290 + 116 + 174, "C2"), Ctl(Of Label)(frm, "lblImporte").Text)
            Dim promedio = Ctl(Of DataGridView)(frm, "dgvPromedio")
            ' By branch, AN CENTRO sums 20 + 40 = 60 days over two invoices for an average of 30,
            ' and AN NORTE has its single invoice at 24.
            Assert.Equal({"AN CENTRO", "60", Format(30, "N2"), "AN NORTE", "24", Format(24, "N2")},
                         promedio.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value))))
            ' The chart has one point per distinct month among the dates 80, 30 and 36 days back,
            ' so two or three depending on today.
            Dim meses = {80, 30, 36}.Select(Function(d) Format(Today.AddDays(-d), "yyyy-MM")).Distinct.Count
            Assert.Equal(meses, Ctl(Of DataVisualization.Charting.Chart)(frm, "GraficaDiasPago").Series("DiasPago").Points.Count)

            Assert.Equal(2, Ctl(Of DataGridView)(frm, "dgvCartera").Rows.Count)
            ' The open balance is 1000 + 500, and only A-5's 1000 is overdue.
            Assert.Equal(Format(1500, "C2"), Ctl(Of Label)(frm, "lblSaldoTotal").Text)
            Assert.Equal(Format(1000, "C2"), Ctl(Of Label)(frm, "lblSaldoVencido").Text)

            ' A-1 (100 days ago): 40 litres, amount 250, cost 200, cost C 180; A-4 is older than the 14 months.
            Dim ventas = Ctl(Of DataGridView)(frm, "dgvVentasCliente")
            Assert.Equal(4, ventas.Rows.Count)
            Dim fila = ventas.Rows(0)
            Assert.Equal({"AN CENTRO", "ANA1"}, {CStr(fila.Cells(0).Value), CStr(fila.Cells(1).Value)})
            ' Four blocks of 14 monthly columns follow the four leading columns. For this sale
            ' they hold volume 40, margin (250 - 200) / 250 = 0.2, margin C (250 - 180) / 250 =
            ' 0.28 and amount per litre 250 / 40 = 6.25.
            Assert.Equal({40, 0.2, 0.28, 6.25}, {CDbl(fila.Cells(4 + Mes(100)).Value), CDbl(fila.Cells(18 + Mes(100)).Value),
                                                 CDbl(fila.Cells(32 + Mes(100)).Value), CDbl(fila.Cells(46 + Mes(100)).Value)})
            Dim totales = Ctl(Of DataGridView)(frm, "dgvVentasClienteT")
            Assert.Equal(1, totales.Rows.Count)
            ' The totals grid holds monthly volume in columns 5 to 18, one column further right
            ' than the detail grid, and those 14 cells sum to 106 litres.
            Assert.Equal(106.0, Enumerable.Range(5, 14).Sum(Function(i) CDbl(totales.Rows(0).Cells(i).Value)))
        End Using
    End Sub

    <Fact>
    Public Sub Otra_fecha_inicial_deja_cada_mes_bajo_su_encabezado()
        Using frm = Abrir()
            Ctl(Of DateTimePicker)(frm, "dtFechaInicio").Value = Today.AddDays(-45)
            Consultar(frm, "ANC1")
            ' B-6 (5 days ago): 10 litres of ANA2 at AN NORTE, under the header of its month.
            Dim ventas = Ctl(Of DataGridView)(frm, "dgvVentasCliente")
            ' Single fails unless exactly one row matches both the branch and the article.
            Dim fila = ventas.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(0).Value) = "AN NORTE" And CStr(r.Cells(1).Value) = "ANA2")
            Dim d As Date = Today.AddDays(-5)
            ' The header is "Vol. Lts " plus the current culture's upper-cased month abbreviation,
            ' a dash and the year.
            Assert.Equal("Vol. Lts " & d.ToString("MMM").ToUpper & "-" & d.Year, ventas.Columns(4 + Mes(5)).HeaderText)
            Assert.Equal(10.0, CDbl(fila.Cells(4 + Mes(5)).Value))
        End Using
    End Sub

    <Fact>
    Public Sub El_dialogo_de_busqueda_pone_el_cliente()
        ' The handler answers the search dialog the button opens: it types the client's name and
        ' accepts.
        Using frm = Abrir(), d As New Dialogos(manejador:=Sub(dialogo)
                                                             Ctl(Of TextBox)(dialogo, "TxtBuscar").Text = "AN CLIENTE DOS"
                                                             Ctl(Of Button)(dialogo, "BtnAceptar").PerformClick()
                                                         End Sub)
            Ctl(Of Button)(frm, "BtnBuscaClienteConsulta").PerformClick()
            Assert.Equal("ANC2", Ctl(Of TextBox)(frm, "Txtid_cliente").Text)
            Assert.Equal("AN CLIENTE DOS", Ctl(Of TextBox)(frm, "TxtNombreCliente").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Cliente_inexistente_avisa_y_deja_el_texto_seleccionado()
        Using frm = Abrir(), d As New Dialogos()
            Dim txt = Ctl(Of TextBox)(frm, "Txtid_cliente")
            Ctl(Of TextBox)(frm, "TxtNombreCliente").Text = "ANTERIOR"
            txt.Text = "ANX9"
            Evento(txt, "OnLeave")
            Assert.Contains(d.Textos, Function(t) t.Contains("ANX9") And t.Contains("No Existe"))
            Assert.Equal("", Ctl(Of TextBox)(frm, "TxtNombreCliente").Text)
            ' 4 is the length of "ANX9", so the whole rejected text stays selected for retyping.
            Assert.Equal(4, txt.SelectionLength)
        End Using
    End Sub

    <Fact>
    Public Sub Consultar_sin_cliente_avisa_y_no_consulta()
        Using frm = Abrir(), d As New Dialogos()
            Ctl(Of Button)(frm, "BtnConsultar").PerformClick()
            Assert.Contains(d.Textos, Function(t) t.Contains("Selecciona un Cliente"))
            Assert.Equal(0, Ctl(Of DataGridView)(frm, "dgvVentasCliente").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Una_sucursal_limita_las_tres_pestañas()
        Using frm = Abrir()
            Ctl(Of ComboBox)(frm, "cmbSucursales").SelectedItem = "AN NORTE"
            Consultar(frm, "ANC1")
            ' With AN NORTE selected, only one paid invoice, folio 2003, is listed, only B-6's 500
            ' is open, and two of the four sales rows remain.
            Assert.Equal({"2003"}, Ctl(Of DataGridView)(frm, "dgvDiasPago").Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ColdpFolioFactura").Value)))
            Assert.Equal(Format(500, "C2"), Ctl(Of Label)(frm, "lblSaldoTotal").Text)
            Assert.Equal(2, Ctl(Of DataGridView)(frm, "dgvVentasCliente").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Los_radios_alternan_las_columnas_de_margen()
        Using frm = Abrir()
            Consultar(frm, "ANC1")
            Dim ventas = Ctl(Of DataGridView)(frm, "dgvVentasCliente")
            Dim totales = Ctl(Of DataGridView)(frm, "dgvVentasClienteT")
            ' Totals columns 19 and 46 are the first margin column and the last margin C column.
            ' Plain margin shows by default, and checking rbMargenC swaps the two blocks.
            Assert.Equal({True, False, True, False}, {ventas.Columns("ColvcMargen1").Visible, ventas.Columns("ColvcMargenC14").Visible,
                                                      totales.Columns(19).Visible, totales.Columns(46).Visible})
            Ctl(Of RadioButton)(frm, "rbMargenC").Checked = True
            Assert.Equal({False, True, False, True}, {ventas.Columns("ColvcMargen1").Visible, ventas.Columns("ColvcMargenC14").Visible,
                                                      totales.Columns(19).Visible, totales.Columns(46).Visible})
        End Using
    End Sub

    <Fact>
    Public Sub Un_perfil_sin_costos_no_ve_los_margenes()
        Using frm = Abrir("NO")
            Consultar(frm, "ANC1")
            Dim ventas = Ctl(Of DataGridView)(frm, "dgvVentasCliente")
            ' With cost visibility "NO", the margin radio group and both margin blocks stay hidden
            ' even after a query.
            Assert.False(Ctl(Of GroupBox)(frm, "GroupBox1").Visible)
            Assert.False(ventas.Columns("ColvcMargen1").Visible Or ventas.Columns("ColvcMargenC1").Visible)
            Assert.False(Ctl(Of DataGridView)(frm, "dgvVentasClienteT").Columns(19).Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Doble_clic_en_Sucursales_pinta_las_sucursales_alternas()
        Using frm = Abrir()
            Consultar(frm, "ANC1")
            Evento(Ctl(Of Label)(frm, "Label1"), "OnDoubleClick")
            ' Rows alternate colour by branch, not by row: the two AN CENTRO rows stay white and
            ' the two AN NORTE rows turn light gray.
            Assert.Equal({Color.White, Color.White, Color.LightGray, Color.LightGray},
                         Ctl(Of DataGridView)(frm, "dgvVentasCliente").Rows.Cast(Of DataGridViewRow).Select(Function(r) r.DefaultCellStyle.BackColor))
        End Using
    End Sub
End Class
