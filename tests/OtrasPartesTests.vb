Imports System.IO
Imports System.Reflection

''' <summary>
''' The public parts nothing in the program opens: the vehicle picker (FrmModal_Vehiculo with
''' ConsultasActivos, data in tests/data/60_activos.sql), frmPeriodosResumen, the comments template
''' of _ConsultasRpBDP, FrmClaseFillRate's Excel export and Arregladiseeño.
''' </summary>
Public Class OtrasPartesTests
    ''' <summary>
    ''' Searches nested containers too and takes the first match; a missing name throws at the index
    ''' instead of returning Nothing.
    ''' </summary>
    Private Shared Function Control(Of T As Control)(frm As Form, nombre As String) As T
        Return DirectCast(frm.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' The placeholder row a grid adds for new entries is left out, so only data rows are counted.
    ''' </summary>
    Private Shared Function Filas(grid As DataGridView) As Integer
        Return grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
    End Function

    ''' <summary>Raises a grid's mouse event (CellClick, CellContentDoubleClick) as a user's click would.</summary>
    Private Shared Sub Pulsar(grid As DataGridView, evento As String, columna As Integer, fila As Integer)
        ' The grid's protected On method is called by reflection with the given column and row, so
        ' the form's handlers run without a real mouse.
        GetType(DataGridView).GetMethod("On" & evento, BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(grid, {New DataGridViewCellEventArgs(columna, fila)})
    End Sub

    ''' <summary>
    ''' Shows frm as its callers do (ShowDialog) and runs accion on it once it is up; True when the
    ''' form closed itself. A form accion leaves open is closed with Abort.
    ''' </summary>
    Private Shared Function Dialogo(frm As Form, accion As Action(Of Form)) As Boolean
        ' The action runs inside ShowDialog's loop, so its exception is kept here and thrown again
        ' once ShowDialog has returned.
        Dim falla As Exception = Nothing
        Dim cerrado, solo As Boolean
        AddHandler frm.FormClosing, Sub() cerrado = True
        Using d As New Dialogos(manejador:=Sub(f)
                                               Try
                                                   accion(f)
                                               Catch ex As Exception
                                                   falla = ex
                                               Finally
                                                   ' The flag is read before any forced close, so
                                                   ' setting Abort below, which also raises
                                                   ' FormClosing, never counts as the form closing
                                                   ' itself.
                                                   solo = cerrado
                                                   ' Setting DialogResult on a modal form ends
                                                   ' ShowDialog, so the test cannot hang on a form that
                                                   ' stays open.
                                                   If Not solo Then f.DialogResult = DialogResult.Abort
                                               End Try
                                           End Sub)
            frm.ShowDialog()
        End Using
        ' The original exception is kept as the inner exception.
        If falla IsNot Nothing Then Throw New Exception("En el dialogo: " & falla.Message, falla)
        Return solo
    End Function

    <Fact>
    Public Sub Vehiculo_escribir_filtra_la_lista()
        Using frm As New FrmModal_Vehiculo
            frm.Show()
            Dialogos.Procesar()
            Dim grid = Control(Of DataGridView)(frm, "dgv_terrenos")
            Dim sucursal = Control(Of ComboBox)(frm, "cmb_T1_Tipo")
            ' Three vehicles before any filter, and the branch list starts with TODAS.
            Assert.Equal(3, Filas(grid))
            Assert.Equal("TODAS", sucursal.Items(0))
            Assert.Contains("ACT SALTILLO", sucursal.Items.Cast(Of String))

            ' The lower-case text still matches PIPA rows, so the name filter does not depend on
            ' case; the branch choice below narrows the same list further.
            Control(Of TextBox)(frm, "txt_T1_nombre").Text = "pipa"
            Assert.Equal(2, Filas(grid))
            sucursal.SelectedItem = "ACT SALTILLO"
            Assert.Equal("PIPA 02", grid.Rows(0).Cells(3).Value)
            Assert.Equal(1, Filas(grid))
            sucursal.SelectedItem = "TODAS"
            ' With the branch back to TODAS, 0601 is found at the end of the long id in column 8.
            Control(Of TextBox)(frm, "TextBox1").Text = "0601"
            Assert.Equal("ACTV-0000601", grid.Rows(0).Cells(8).Value)
            Assert.Equal(1, Filas(grid))
        End Using
    End Sub

    <Fact>
    Public Sub Vehiculo_clic_elige_y_Aceptar_lo_devuelve()
        Dim frm As New FrmModal_Vehiculo
        Dim cerrado = Dialogo(frm, Sub(f)
                                      ' Clicking column 1 of row 0 selects the first listed
                                      ' vehicle; Aceptar then closes the form with it.
                                      Pulsar(Control(Of DataGridView)(f, "dgv_terrenos"), "CellClick", 1, 0)
                                      Control(Of Button)(f, "cmdAceptar").PerformClick()
                                  End Sub)
        Assert.True(cerrado)
        Assert.Equal("CAMIONETA 03", frm.nombrV)
        Assert.Equal(603, frm.idVehiculo)
        Assert.Equal("ACTV-0000603", frm.idLargo)
    End Sub

    <Fact>
    Public Sub Vehiculo_doble_clic_elige_y_cierra_con_oop_solo_en_operacion()
        Dim vistas As Integer
        Dim frm As New FrmModal_Vehiculo With {.oop = True}
        Dim cerrado = Dialogo(frm, Sub(f)
                                      Dim grid = Control(Of DataGridView)(f, "dgv_terrenos")
                                      ' With oop set only two of the three vehicles are listed,
                                      ' and a double-click on row 1 closes the form by itself with
                                      ' that vehicle.
                                      vistas = Filas(grid)
                                      Pulsar(grid, "CellContentDoubleClick", 3, 1)
                                  End Sub)
        Assert.Equal(2, vistas)
        Assert.True(cerrado)
        Assert.Equal("PIPA 02", frm.nombrV)
        Assert.Equal(602, frm.idVehiculo)
        Assert.Equal("ACTV-0000602", frm.idLargo)
    End Sub

    <Fact>
    Public Sub Vehiculo_Cancelar_devuelve_SIN_SELECCION()
        Dim frm As New FrmModal_Vehiculo
        Dim cerrado = Dialogo(frm, Sub(f)
                                      ' A selection is made first, so the check shows that
                                      ' Cancelar replaces it with SIN SELECCION and -1.
                                      Pulsar(Control(Of DataGridView)(f, "dgv_terrenos"), "CellClick", 1, 0)
                                      Control(Of Button)(f, "cmdCancelar").PerformClick()
                                  End Sub)
        Assert.True(cerrado)
        Assert.Equal("SIN SELECCION", frm.nombrV)
        Assert.Equal(-1, frm.idVehiculo)
    End Sub

    <Fact>
    Public Sub PeriodosResumen_muestra_los_cuatro_periodos_y_el_total()
        Dim dias As New DataGridView
        ' The columns are typed as the form's source grid would be: text day, numeric litres and
        ' returns, text share.
        For Each columna In {("Dia", GetType(String)), ("Litros", GetType(Double)), ("Devolucion", GetType(Double)), ("Part", GetType(String))}
            dias.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = columna.Item1, .ValueType = columna.Item2})
        Next
        For dia = 1 To 31
            ' Every day has 10 L and a 1% share, and only day 22 has 5 L returned.
            dias.Rows.Add(CStr(dia), 10.0, If(dia = 22, 5.0, 0.0), "1%")
        Next
        Using frm As New frmPeriodosResumen With {.DataGridT = dias}
            frm.Show()
            Dialogos.Procesar()
            Dim grid = Control(Of DataGridView)(frm, "DGV_periodos")
            Dim vistas = grid.Rows.Cast(Of DataGridViewRow).Select(
                Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue)))).ToArray()
            ' Days 1-7, 8-14 and 15-21 give 7 × 10 = 70 L and 7%; 22-31 gives 10 × 10 = 100 L, the
            ' 5 L returned and 10%; the total row shows 310 L, 5 L and 31 with no % sign, and a
            ' dash stands for no returns.
            Assert.Equal({"01-07|70 Lts|-|7%", "08-14|70 Lts|-|7%", "15-21|70 Lts|-|7%", "22-31|100 Lts|5 Lts|10%", "Total|310 Lts|5 Lts|31"}, vistas)
        End Using
    End Sub

    <Fact>
    Public Sub DatatTableComentarios_toma_un_renglon_de_su_formato()
        Dim dt As DataTable = New _ConsultasRpBDP().DataTableComentarios()
        ' The values are positional: the fourth fills Anio and the last fills Tipo.
        dt.Rows.Add(1, "V01", "Cliente cerro", 2025, 3, "F-100", 2, "MOV-100", "C01", "ART1", "VENTA")
        Assert.Equal("ComentariosVentas_Proyeccion", dt.TableName)
        Assert.Equal(2025, dt.Rows(0)("Anio"))
        Assert.Equal("VENTA", dt.Rows(0)("Tipo"))
    End Sub

    <Fact>
    Public Sub Exporta_a_Excel_deDT_escribe_encabezado_y_renglones()
        Dim dt As New DataTable
        dt.Columns.Add("Clave") : dt.Columns.Add("Litros", GetType(Integer))
        ' The second row's null has to come out as an empty field.
        dt.Rows.Add("A1", 15) : dt.Rows.Add("B2", DBNull.Value)
        Dim carpeta = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' The paths that already exist are kept, so Except below finds the single file this export
        ' writes, and Single fails if there is none or more than one.
        Dim antes = If(Directory.Exists(carpeta), Directory.GetFiles(carpeta, "Libro1_Hoja1_*.csv"), {})

        Call New FrmClaseFillRate().Exporta_a_Excel_deDT(dt)

        Dim nuevo = Directory.GetFiles(carpeta, "Libro1_Hoja1_*.csv").Except(antes).Single()
        Try
            Assert.Equal({"Clave,Litros", "A1,15", "B2,"}, File.ReadAllLines(nuevo))
        Finally
            ' The file is deleted even when the check fails, so later runs start from the same
            ' folder contents.
            File.Delete(nuevo)
        End Try
    End Sub

    <Fact>
    Public Sub Arregladiseeno_abre()
        Using frm As New Arregladiseeño
            frm.Show()
            ' Only the title and the visibility are checked once the form is up.
            Dialogos.Procesar(100)
            Assert.True(frm.Visible)
            Assert.Equal("Arregladiseeño", frm.Text)
        End Using
    End Sub
End Class
