' Handles the form's drill-down actions. Double-clicking an invoice fills an HTML template with a
' stored procedure's rows, writes the result to the user's Documents folder and opens it.
' Double-clicking a zone loads its branches and switches tab. The region, zone and branch list
' boxes cascade: each selection change clears the DataTables that depend on it and refills the
' next list down, and the "select all" check boxes and the lists keep each other in step. While a
' list handler sets a check box it raises the shared flag aminlb, so the check-box handlers return
' at once instead of reselecting the list.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net

Partial Public Class frmLitrosXvendedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only a double-click on a data row in ColMovimiento does any work. Every path, including the
    ''' normal one, falls through to L1, where Err.Number is 0 unless an error jumped there, so a
    ''' message appears only on failure.
    ''' </summary>
    Private Sub dgvFacturas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFacturas.CellDoubleClick
        ' Any error jumps to L1, which closes the reader and the modal and shows the error: a failed
        ' download, a null date or a non-numeric amount.
        On Error GoTo L1
        ' The modal opened here is closed at L1 by CancelarModal, whether the handler succeeds,
        ' fails or does nothing.
        Me.miBackWorker.IniciarModal(2)
        Dim dr As SqlDataReader = Nothing

        If dgvFacturas.Columns(e.ColumnIndex).Name = "ColMovimiento" Then
            ' The setting is resolved against the executing assembly's file URI. A relative value
            ' therefore points beside the executable, and an absolute URL replaces the base
            ' entirely. Either way WebClient can open it, whether it is a local file or a web
            ' address.
            Dim direccion As String = New Uri(New Uri(Reflection.Assembly.GetExecutingAssembly().Location), My.Settings.URL_PlantillaFactura).AbsoluteUri
            Dim webclient As WebClient = New WebClient()
            Dim sr As StreamReader
            ' The whole template is read into Texto, and every $# placeholder below is replaced
            ' within this one string.
            sr = New StreamReader(webclient.OpenRead(direccion))
            Dim Texto As String = sr.ReadToEnd()
            sr.Close() : webclient.Dispose()

            Dim iRows As Integer
            Dim sMovimiento As String
            Dim cbb As String = ""
            Dim CanLetra As String = ""
            Dim tabla As String = ""

            Dim nombreempresa, uuid, fechatimbrado, selloCFD, selloSAT, noCertificado, noCertificadoSAT, cadenaSAT, detalle11, telefonoempresa, detalle22, rfcempresa1, lugarexpedicion As String
            Dim regimenfiscal, usocfdi, metodopago, formapago, noctapago, moneda, tcambio, obser2, docto, serieFiscal, folio, fecha, movimiento As String
            Dim id_cliente, nombre, rfc, direccionC, entrecalles, colonia, ciudad, edo, pais, cp, tipocredito, plazo, fechavence, concepto, id_vendedor, nombrevendedor, emailvendedor As String
            Dim articulo, unidadvta, descripcion2, c_claveprodserv, c_claveunidad, cantidad, precioventa, descuentoart, impuesto, impuestoart, subtotalart, importeart As String
            Dim subtotal, impuestos, impuestosret, descuentos, total, Totalrenglones, caso, Serviciotaller, Mecanico, Cfdi_TipoRelacion As String

            iRows = e.RowIndex
            Cursor.Current = Cursors.WaitCursor


            ' RowIndex is -1 for the header row, so nothing is queried for a header click.
            If iRows >= 0 Then
                sMovimiento = dgvFacturas.Rows(iRows).Cells("ColMovimiento").Value


                ' The reader returns one row per invoice line, and each row also repeats the
                ' header, customer and total columns.
                dr = Conexiones.SP_ReporteCFDI_33_A(sMovimiento)


                ' Each row overwrites the header and total variables, so the last row's values are
                ' the ones written; only tabla grows, by one <tr> per row. An invoice with three
                ' lines gives three table rows and the totals read from the third row. With no
                ' rows the variables stay unassigned and their placeholders are replaced with
                ' nothing.
                While dr.Read
                    nombreempresa = dr("nombreempresa").ToString
                    uuid = dr("uuid").ToString
                    ' CDate raises on a null or non-date value, which sends control to L1 with the
                    ' error shown.
                    fechatimbrado = Format(CDate(dr("fechatimbrado")), "dd/MM/yyyy")
                    selloCFD = dr("sellocfd").ToString
                    selloSAT = dr("sellosat").ToString
                    noCertificado = dr("nocertificado").ToString
                    noCertificadoSAT = dr("nocertificadosat").ToString
                    cadenaSAT = dr("cadenasat").ToString
                    detalle11 = dr("detalle1").ToString
                    telefonoempresa = dr("telefonoempresa").ToString
                    detalle22 = RTrim(dr("detalle2").ToString)
                    rfcempresa1 = dr("rfcempresa").ToString
                    lugarexpedicion = dr("lugarexpedicion").ToString
                    regimenfiscal = dr("regimenfiscal").ToString
                    usocfdi = dr("usocfdi").ToString
                    metodopago = dr("metodopago").ToString
                    formapago = dr("formapago").ToString
                    noctapago = dr("noctapago").ToString
                    moneda = dr("moneda").ToString
                    tcambio = dr("tcambio").ToString
                    obser2 = dr("observaciones").ToString
                    docto = dr("tipodocto").ToString
                    serieFiscal = dr("seriefiscal").ToString
                    folio = dr("folio").ToString
                    fecha = Format(dr("fecha"), "dd/MM/yyyy hh:mm:ss")
                    movimiento = dr("movimiento").ToString
                    id_cliente = dr("id_cliente").ToString
                    nombre = dr("nombre").ToString
                    rfc = dr("rfc").ToString
                    direccionC = dr("direccion").ToString
                    entrecalles = dr("entrecalles").ToString
                    colonia = dr("colonia").ToString
                    ciudad = dr("ciudad").ToString
                    edo = dr("edo").ToString
                    pais = dr("pais").ToString
                    cp = dr("cp").ToString
                    tipocredito = dr("tipocredito").ToString
                    plazo = dr("plazo").ToString
                    fechavence = Format(dr("fechavence"), "dd/MM/yyyy")
                    concepto = dr("concepto").ToString
                    id_vendedor = dr("id_vendedor").ToString
                    nombrevendedor = dr("nombrevendedor").ToString
                    emailvendedor = dr("emailvendedor").ToString
                    articulo = dr("articulo").ToString
                    unidadvta = dr("unidadvta").ToString
                    descripcion2 = dr("descripcion").ToString
                    c_claveprodserv = dr("c_claveprodserv").ToString
                    c_claveunidad = dr("c_claveunidad").ToString
                    cantidad = dr("cantidad").ToString
                    precioventa = dr("precioventa").ToString
                    descuentoart = dr("descuentoart").ToString

                    ' The two tax columns are shown in one cell joined by "/ ", so values A and B
                    ' become "A/ B".
                    impuesto = dr("impuesto").ToString + "/ " + dr("ivaart").ToString
                    impuestoart = dr("impuestoart").ToString
                    subtotalart = dr("subtotalart").ToString

                    importeart = dr("importeart").ToString
                    ' CDbl followed by "N2" gives two decimals with the current culture's group
                    ' separator; for example, 1234.5 becomes "1,234.50" under en-US. A non-numeric
                    ' value raises and goes to L1.
                    precioventa = CDbl(precioventa).ToString("N2")
                    descuentoart = CDbl(descuentoart).ToString("N2")
                    impuestoart = CDbl(impuestoart).ToString("N2")
                    importeart = CDbl(importeart).ToString("N2")
                    ' Eleven cells per line, in this order: article, unit, description, product
                    ' key, unit key, quantity, price, discount, tax, tax amount and line amount.
                    tabla = tabla + "<tr><td>" + articulo + "</td><td>" + unidadvta + "</td><td>" + descripcion2 + "</td>"
                    tabla = tabla + "<td>" + c_claveprodserv + "</td><td>" + c_claveunidad + "</td>"
                    tabla = tabla + "<td>" + cantidad + "</td><td>" + precioventa + "</td><td>" + descuentoart + "</td>"
                    tabla = tabla + "<td>" + impuesto + "</td><td>" + impuestoart + "</td><td>" + importeart + "</td></tr>"

                    subtotal = dr("subtotal").ToString    'subtotal
                    impuestos = dr("impuestos").ToString    'imp
                    impuestosret = dr("impuestosret").ToString   'imp ret
                    descuentos = dr("descuentos").ToString    'Descuento
                    total = dr("total").ToString    'TOTAL
                    ' The totals are formatted the same way as the line amounts, so a total of
                    ' 5000 prints as "5,000.00" under en-US.
                    subtotal = CDbl(subtotal).ToString("N2")
                    impuestos = CDbl(impuestos).ToString("N2")
                    impuestosret = CDbl(impuestosret).ToString("N2")
                    descuentos = CDbl(descuentos).ToString("N2")
                    total = CDbl(total).ToString("N2")
                    Totalrenglones = dr("renglones").ToString
                    caso = dr("caso").ToString
                    Serviciotaller = dr("serviciotaller").ToString
                    Mecanico = dr("mecanico").ToString
                    Cfdi_TipoRelacion = dr("Cfdi_TipoRelacion").ToString
                    ' The amount in words is built from the raw total column, not the N2 string,
                    ' together with the row's currency code.
                    CanLetra = Conexiones.NumeroaPesos(CStr(dr("total")), dr("c_Moneda").ToString)     ' importe con letra
                    cbb = dr("cbb").ToString
                End While
                dr.Close()

                ' The logo placeholder is filled according to the company id; the second id also
                ' swaps the bg-primary class for bg-danger throughout the template. Any other id
                ' leaves $#LOGO in the output.
                If NetVariables.Glb_Id_Empresa = "EAGLE" Then
                    Texto = Replace(Texto, "$#LOGO", "https://apps.example/Plantillas_Rpt/Img/logoEagle.png", 1, -1, CompareMethod.Binary)
                ElseIf NetVariables.Glb_Id_Empresa = "LINCOLN" Then
                    Texto = Replace(Texto, "$#LOGO", "https://apps.example/Plantillas_Rpt/Img/logoLincoln.png", 1, -1, CompareMethod.Binary)
                    Texto = Replace(Texto, "bg-primary", "bg-danger", 1, -1, CompareMethod.Binary)
                End If

                ' Each Replace starts at position 1, replaces every occurrence (count -1) and
                ' compares case-sensitively, so $#Nombre below does not match $#nombreempresa.
                Texto = Replace(Texto, "$#nombreempresa", nombreempresa, 1, -1, CompareMethod.Binary) 'RazonSocialEmisor
                ' $#rfcempresa must be replaced before $#rfc. In the other order, $#rfc would
                ' match the start of $#rfcempresa and leave the receiver's RFC followed by
                ' "empresa".
                Texto = Replace(Texto, "$#rfcempresa", rfcempresa1, 1, -1, CompareMethod.Binary) 'RfcEmisor
                Texto = Replace(Texto, "$#detalle1", detalle11, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#detalle2", detalle22, 1, -1, CompareMethod.Binary)

                Texto = Replace(Texto, "$#RegimenFiscal", regimenfiscal, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#FechaTimbrado", fechatimbrado, 1, -1, CompareMethod.Binary) 'FechaTimbrado
                Texto = Replace(Texto, "$#LugarExpedicion", lugarexpedicion, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#rfc", rfc, 1, -1, CompareMethod.Binary) 'RFC Receptor
                Texto = Replace(Texto, "$#id_cliente", id_cliente, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#Nombre", nombre, 1, -1, CompareMethod.Binary) 'Nombre Recptor
                Texto = Replace(Texto, "$#entrecalles", entrecalles, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#colonia", colonia, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#cp", cp, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#ciudad", ciudad, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#edo", edo, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#pais", pais, 1, -1, CompareMethod.Binary)

                Texto = Replace(Texto, "$#UsoCFDI", usocfdi, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#observaciones", obser2, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#SerieFiscal", serieFiscal, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#folio", folio, 1, -1, CompareMethod.Binary)

                Texto = Replace(Texto, "$#UUID", uuid, 1, -1, CompareMethod.Binary) 'uuid

                Texto = Replace(Texto, "$#fechavence", fechavence, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#PLAZO", plazo, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#ID_VENDEDOR", id_vendedor, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#NVendedor", nombrevendedor, 1, -1, CompareMethod.Binary)

                Texto = Replace(Texto, "$#FormaPago", formapago, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#MetodoPago", metodopago, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#Moneda", moneda, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#NoCtaPago", noctapago, 1, -1, CompareMethod.Binary)

                Texto = Replace(Texto, "$#subtotal", subtotal, 1, -1, CompareMethod.Binary) 'sUB tOTAL
                Texto = Replace(Texto, "$#descuentos", descuentos, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#impuestos", impuestos, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#impret", impuestosret, 1, -1, CompareMethod.Binary)
                ' $#subtotal is already gone, and $#total is not part of $#tabla, so this touches
                ' only the total placeholder.
                Texto = Replace(Texto, "$#total", total, 1, -1, CompareMethod.Binary)

                Texto = Replace(Texto, "$#CanLetra", CanLetra, 1, -1, CompareMethod.Binary) 'Cantidad con letra

                Texto = Replace(Texto, "$#selloCFD", selloCFD, 1, -1, CompareMethod.Binary) 'Sello CFD
                Texto = Replace(Texto, "$#SSAT", selloSAT, 1, -1, CompareMethod.Binary) 'Sello SAT
                Texto = Replace(Texto, "$#CadenaSAT", cadenaSAT, 1, -1, CompareMethod.Binary) 'Cadena original

                Texto = Replace(Texto, "$#noCertificado", noCertificado, 1, -1, CompareMethod.Binary) 'No de certificado
                Texto = Replace(Texto, "$#NCerSAT", noCertificadoSAT, 1, -1, CompareMethod.Binary) 'No de certificado SAT

                ' The accumulated rows are inserted as markup, so the template's table body
                ' receives every line of the invoice at once.
                Texto = Replace(Texto, "$#tabla", tabla, 1, -1, CompareMethod.Binary)
                Texto = Replace(Texto, "$#CBB", cbb, 1, -1, CompareMethod.Binary) ' codigo bi dimensional
                ' The path is fixed, so each invoice opened replaces the previous Factura.HTML in
                ' Documents.
                Dim direct As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                direct = direct + "\Factura.HTML"

                ' The existing file is deleted first, so the append flag on WriteAllText starts
                ' from an empty file and no earlier invoice is kept.
                If My.Computer.FileSystem.FileExists(direct) Then ' SI EXISTE ELIMINARLO
                    My.Computer.FileSystem.DeleteFile(direct)
                    My.Computer.FileSystem.WriteAllText(direct, Texto, True)
                    AbrirEnNavegador(direct)
                Else
                    My.Computer.FileSystem.WriteAllText(direct, Texto, True)
                    AbrirEnNavegador(direct)
                End If

            End If

        End If

L1:
        ' dr is still Nothing if the download or a step before the query failed; otherwise the
        ' reader is closed here on both the normal and the error path.
        If dr IsNot Nothing Then dr.Close()
        Me.miBackWorker.CancelarModal()
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, Me.Text)

    End Sub
    ''' <summary>
    ''' Process.Start with a file path opens the file in the program associated with its extension.
    ''' A Win32Exception shows its message only for the one error code tested; other Win32Exceptions
    ''' are ignored, and any other exception shows its message.
    ''' </summary>
    Sub AbrirEnNavegador(ByVal target As String)    'ABRIR el archivo en el navegador
        Try
            System.Diagnostics.Process.Start(target)
        Catch ex As ComponentModel.Win32Exception
            If ex.ErrorCode = -2147467259 Then
                MessageBox.Show(ex.Message)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' #VALX and #VALY are chart tooltip keywords; {N2} formats the value as a number with two
    ''' decimals and {C2} as currency. If either series name is missing, the exception is swallowed
    ''' and no tooltip changes.
    ''' </summary>
    Private Sub GraficaSucursal_MouseMove(sender As Object, e As MouseEventArgs) Handles GraficaSucursal.MouseMove
        Try
            Me.GraficaSucursal.Series("Litros").ToolTip = "#VALX  #VALY{N2} Lts "
            Me.GraficaSucursal.Series("Precio").ToolTip = "#VALX  #VALY{C2}"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same format as the branch chart, but the litres series here is named "Vendedor".
    ''' </summary>
    Private Sub GraficaVendedores_MouseMove(sender As Object, e As MouseEventArgs) Handles GraficaVendedores.MouseMove
        Try
            Me.GraficaVendedores.Series("Vendedor").ToolTip = "#VALX  #VALY{N2} Lts "
            Me.GraficaVendedores.Series("Precio").ToolTip = "#VALX  #VALY{C2}"
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' #VALY has no format here, so the client count shows as stored, without decimals forced.
    ''' </summary>
    Private Sub GraficaClientes_MouseMove(sender As Object, e As MouseEventArgs) Handles GraficaClientes.MouseMove
        Try
            Me.GraficaClientes.Series("Cliente").ToolTip = "#VALX  #VALY Clientes"
            Me.GraficaClientes.Series("Precio").ToolTip = "#VALX  #VALY{C2}"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The article chart shows litres with two decimals and the price series as currency.
    ''' </summary>
    Private Sub GraficaArticulos_MouseMove(sender As Object, e As MouseEventArgs) Handles GraficaArticulos.MouseMove
        Try
            Me.GraficaArticulos.Series("Articulos").ToolTip = "#VALX  #VALY{N2} Lts "
            Me.GraficaArticulos.Series("Precio").ToolTip = "#VALX  #VALY{C2}"
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Errors jump silently to L1, which only restores the cursor and closes the modal; no message
    ''' is shown.
    ''' </summary>
    Private Sub dgvZonas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvZonas.CellDoubleClick
        On Error GoTo L1
        Me.miBackWorker.IniciarModal(2)

        ' The selection ids are cleared before reading the row, so an early exit leaves no stale
        ' zone, branch or seller selected.
        s_Id_ZonaSel = "" : s_id_SucursalSel = "" : s_Id_VendedorSel = ""

        click = True
        NetVariables.glb_iOpc_Click = 2

        On Error GoTo L1

        Dim iRows As Integer
        iRows = e.RowIndex

        ' A header-row double-click has RowIndex -1 and exits.
        If iRows < 0 Then
            GoTo L1
        End If
        Cursor = Cursors.WaitCursor
        s_Id_ZonaSel = dgvZonas.Rows(iRows).Cells("Col_Id_Zona").Value
        ' The "TOTAL" row is the summary line, not a zone, so it triggers no drill-down.
        If s_Id_ZonaSel = "TOTAL" Then GoTo L1

        If dgvZonas.CurrentCell.RowIndex <= dgvZonas.Rows.Count - 1 And dgvZonas.Rows.Count >= 1 Then

            ' Only the zone-name column drills down: it loads the branches, clears the panel
            ' colours, marks panel 1 as selected and switches tab.
            If dgvZonas.Columns(e.ColumnIndex).Name.Trim = "ColZonaNombre" Then
                ConsultarSucursales()
                LblSucursalVendedor.Text = s_id_SucursalSel
                ClearColorPanel()
                _panelSelected = 1
                CambiarTab()
            End If
        End If

        Cursor = Cursors.Default

        ' This runs for every data row that is not TOTAL, whichever column was clicked.
        MuestraError("Sucursalseleccionada:  " & s_id_SucursalSel & "  sucursales seleccionadas: " & lbSucursal.SelectedItems.Count)

L1:
        Cursor = Cursors.Default

        Me.miBackWorker.CancelarModal()

    End Sub

    ''' <summary>
    ''' For "Zona", each item is selected when its first two characters equal scell_string, so "03"
    ''' selects "03 NORTE" and clears every other item. For "Sucursal", an exact match selects the
    ''' item and sets iOptCbos to 1, which lets lbSucursal_SelectedIndexChanged do its work.
    ''' </summary>
    Private Sub seleccionarUno(ByVal lista As ListBox, ByVal scell_string As String, ByVal Opcion As String)
        Dim ListCount As Integer
        ListCount = lista.Items.Count - 1

        Dim i As Integer
        For i = 0 To ListCount
            If Opcion = "Zona" Then
                If scell_string = Mid(lista.Items(i), 1, 2) Then
                    lista.SetSelected(i, True)
                Else
                    lista.SetSelected(i, False)
                End If
            End If
            If Opcion = "Sucursal" Then
                Dim LCount As Integer
                LCount = lista.Items.Count - 1
                Dim o As Integer
                For o = 0 To LCount
                    iOptCbos = 0
                    lista.SetSelected(o, False)
                Next

                If scell_string = lista.Items(i) Then
                    'seleccionamos el item y lo salimos de la busqueda
                    iOptCbos = 1
                    lista.SetSelected(i, True)
                    ' Setting i to the item count makes Next push it past ListCount, which ends
                    ' the loop after the first match.
                    i = lista.Items.Count
                End If
            End If
        Next i
    End Sub
    Private Sub seleccionarUno(ByVal Cmb As ComboBox, ByVal scell_string As String, ByVal Opcion As String)
        CmbVendedores.SelectedValue.ToString()
    End Sub

    ''' <summary>
    ''' Each SetSelected raises SelectedIndexChanged on the list, so its handler runs once per item;
    ''' only on the last call do the item count and the selected count match.
    ''' </summary>
    Private Sub seleccionarTodo(ByVal lista As ListBox)
        Dim ListCount As Integer
        ListCount = lista.Items.Count - 1

        Dim i As Integer
        For i = 0 To ListCount
            lista.SetSelected(i, True)
        Next i
    End Sub

    Private Sub lbRegion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbRegion.SelectedIndexChanged

        ' aminlb stays True until the end of the handler, so setting the check boxes here does not
        ' make their handlers reselect or clear lists.
        aminlb = True

        ChkRegiones.Checked = False

        If lbRegion.SelectedItems.Count = 0 Then ChkRegiones.Checked = False
        ' The box ends up checked only when every item is selected. An empty list counts as well,
        ' since 0 equals 0.
        If lbRegion.Items.Count = lbRegion.SelectedItems.Count Then ChkRegiones.Checked = True

        ' Zones and branches depend on regions, so all three tables are emptied before being
        ' rebuilt from the new selection.
        dtVtsRegiones.Rows.Clear()
        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()

        ValoresSelecciones(dtVtsRegiones, lbRegion, 0, 2)

        ' Zones are refilled from the selected regions, and the branches below are then refilled
        ' from both the region and zone tables, in that order.
        Conexiones.SPRellenarListaZonasXRegion(lbZona, dtVtsRegiones)
        ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)

        Conexiones.SPRellenarListaSucursalesXZonas(lbSucursal, dtVtsRegiones, dtVtsZonas)

        aminlb = False
        ChkZonas.Checked = False
        ChkSucursales.Checked = False
    End Sub

    ''' <summary>
    ''' Checking selects every region and unchecking clears them; each change runs
    ''' lbRegion_SelectedIndexChanged, which rebuilds the zones and branches.
    ''' </summary>
    Private Sub ChkRegiones_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRegiones.CheckedChanged
        If aminlb Then Exit Sub
        If ChkRegiones.Checked Then
            seleccionarTodo(lbRegion)
        Else
            lbRegion.ClearSelected()
        End If
        ChkZonas.Checked = False
        ChkSucursales.Checked = False
    End Sub

    ''' <summary>
    ''' Same cascade as regions, one level down. The branch list is refilled only when the current
    ''' tab is Sucursales, Vendedores or Clientes.
    ''' </summary>
    Private Sub lbZona_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbZona.SelectedIndexChanged

        aminlb = True

        ChkZonas.Checked = False

        If lbZona.SelectedItems.Count = 0 Then ChkZonas.Checked = False
        If lbZona.Items.Count = lbZona.SelectedItems.Count Then ChkZonas.Checked = True

        dtVtsZonas.Rows.Clear()
        dtVtsSucursales.Rows.Clear()
        ValoresSelecciones(dtVtsZonas, lbZona, 0, 2)

        If sNomTab = "Sucursales" Or sNomTab = "Vendedores" Or sNomTab = "Clientes" Then
            Conexiones.SPRellenarListaSucursalesXZonas(lbSucursal, dtVtsRegiones, dtVtsZonas)
        End If

        aminlb = False
        ChkSucursales.Checked = False
    End Sub

    ''' <summary>
    ''' The list changes only while varchk is True; the branch box is unchecked either way.
    ''' </summary>
    Private Sub ChkZonas_CheckedChanged(sender As Object, e As EventArgs) Handles ChkZonas.CheckedChanged
        If aminlb Then Exit Sub
        If varchk Then
            If ChkZonas.Checked Then
                seleccionarTodo(lbZona)
            Else
                lbZona.ClearSelected()
            End If

        End If
        ChkSucursales.Checked = False
    End Sub

    Private Sub lbSucursal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSucursal.SelectedIndexChanged

        aminlb = True

        ChkSucursales.Checked = False
        ' The branch selection is processed only while iOptCbos is 1, a value set by
        ' seleccionarUno on a match.
        If iOptCbos = 1 Then
            If lbSucursal.SelectedItems.Count = 0 Then ChkSucursales.Checked = False
            If lbSucursal.Items.Count = lbSucursal.SelectedItems.Count Then ChkSucursales.Checked = True

            dtVtsSucursales.Rows.Clear()
            ValoresSelecciones(dtVtsSucursales, lbSucursal, 0, 0)
            CmbVendedores.Refresh()

            ' Sellers are reloaded only during a select-all from ChkSucursales, which sets
            ' iCtrlCargaVendedores to 0, and only once every branch is selected. With five
            ' branches, only the fifth SetSelected triggers the load.
            If iCtrlCargaVendedores = 0 Then
                If lbSucursal.Items.Count = lbSucursal.SelectedItems.Count Then
                    Conexiones.RPT_SP_TraerVendedoresXSucursales(dtVtsSucursales, s_Id_ZonaSel, CmbVendedores, True)
                End If
            End If
            ' The combo text is reset to the prompt whether or not sellers were reloaded.
            CmbVendedores.Text = "SELECCIONAR"
        End If

        aminlb = False

    End Sub

    ''' <summary>
    ''' iCtrlCargaVendedores is 0 while the list changes, so the branch handler can load sellers. It
    ''' is then set back to 1, so later single-item changes do not reload them.
    ''' </summary>
    Private Sub ChkSucursales_CheckedChanged_1(sender As Object, e As EventArgs) Handles ChkSucursales.CheckedChanged
        If aminlb Then Exit Sub
        iCtrlCargaVendedores = 0

        If ChkSucursales.Checked Then
            seleccionarTodo(lbSucursal)
        Else
            lbSucursal.ClearSelected()
        End If
        iCtrlCargaVendedores = 1
    End Sub

    ''' <summary>
    ''' Only X changes, and Y is kept; the default of 0 moves the control to the left edge of its
    ''' container.
    ''' </summary>
    Private Sub trasladar(ByVal control As Control, Optional ByVal X As Integer = 0)
        'trasladamos el label de ubicación
        control.Location = New Point(X, control.Location.Y)
    End Sub

End Class
