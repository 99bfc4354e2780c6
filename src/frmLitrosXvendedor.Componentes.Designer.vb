Imports System.Windows.Forms.DataVisualization.Charting

Partial Class frmLitrosXvendedor
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PanelOpciones = New System.Windows.Forms.Panel()
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.labelRegion = New System.Windows.Forms.Label()
        Me.ChkRegiones = New System.Windows.Forms.CheckBox()
        Me.lbRegion = New System.Windows.Forms.ListBox()
        Me.la1 = New System.Windows.Forms.Label()
        Me.ChkZonas = New System.Windows.Forms.CheckBox()
        Me.lbZona = New System.Windows.Forms.ListBox()
        Me.la2 = New System.Windows.Forms.Label()
        Me.ChkSucursales = New System.Windows.Forms.CheckBox()
        Me.lbSucursal = New System.Windows.Forms.ListBox()
        Me.ChkSegmentos = New System.Windows.Forms.CheckBox()
        Me.lbSegmentos = New System.Windows.Forms.ListBox()
        Me.ChkCanales = New System.Windows.Forms.CheckBox()
        Me.lbCanales = New System.Windows.Forms.ListBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbEmpresas = New System.Windows.Forms.ComboBox()
        Me.lblVendedores = New System.Windows.Forms.Label()
        Me.CmbVendedores = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txtid_cliente = New System.Windows.Forms.TextBox()
        Me.BtnBuscaClienteConsulta = New System.Windows.Forms.Button()
        Me.TxtNombreCliente = New System.Windows.Forms.TextBox()
        Me.gbFechas = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.ChkGrafica = New System.Windows.Forms.CheckBox()
        Me.ChkGrid = New System.Windows.Forms.CheckBox()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.btnAnterior = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PanelBtnZonas = New System.Windows.Forms.Panel()
        Me.btnTabZonas = New System.Windows.Forms.Label()
        Me.PanelSelectedZonas = New System.Windows.Forms.Panel()
        Me.PanelBtnSucursal = New System.Windows.Forms.Panel()
        Me.btnTabSucursales = New System.Windows.Forms.Label()
        Me.PanelSelectedSucursales = New System.Windows.Forms.Panel()
        Me.PanelTabVendedores = New System.Windows.Forms.Panel()
        Me.btnTabVendedores = New System.Windows.Forms.Label()
        Me.PanelSelectedVendedores = New System.Windows.Forms.Panel()
        Me.PanelTabClientes = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelSelectedClientes = New System.Windows.Forms.Panel()
        Me.PanelTabArticulos = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PanelSelectedArticulos = New System.Windows.Forms.Panel()
        Me.PanelTabFacturas = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PanelSelectedFacturas = New System.Windows.Forms.Panel()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabZonas = New System.Windows.Forms.TabPage()
        Me.TabSucursales = New System.Windows.Forms.TabPage()
        Me.TabVendedores = New System.Windows.Forms.TabPage()
        Me.TabClientes = New System.Windows.Forms.TabPage()
        Me.TabArticulos = New System.Windows.Forms.TabPage()
        Me.TabFacturas = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblZonaLitrosTotales = New System.Windows.Forms.Label()
        Me.lblZonaVentaTotal = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblMejorZona = New System.Windows.Forms.Label()
        Me.lblLtsMejorZona = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblPeorZona = New System.Windows.Forms.Label()
        Me.lblLtsPeorZona = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgvZonas = New System.Windows.Forms.DataGridView()
        Me.dgvZonasT = New System.Windows.Forms.DataGridView()
        Me.GraficaZonas = New Chart()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblSucursalLitrosTotales = New System.Windows.Forms.Label()
        Me.lblSucursalPrecioTotales = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblMejorSucursal = New System.Windows.Forms.Label()
        Me.lblltsMejorSucursal = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblPeorSucursal = New System.Windows.Forms.Label()
        Me.lblltsPeorSucursal = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.dgvSucursales = New System.Windows.Forms.DataGridView()
        Me.dgvSucursalest = New System.Windows.Forms.DataGridView()
        Me.GraficaSucursal = New Chart()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelTotalLitrosVendedor = New System.Windows.Forms.Panel()
        Me.lblTituloInfoCombustible = New System.Windows.Forms.Label()
        Me.LblSucursalVendedor = New System.Windows.Forms.Label()
        Me.lblLitrosTotales = New System.Windows.Forms.Label()
        Me.lblVendedorMonto = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblMejorVendedor = New System.Windows.Forms.Label()
        Me.lblltsMejorvendedor = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblPeorVendedor = New System.Windows.Forms.Label()
        Me.lblltsPeorVendedor = New System.Windows.Forms.Label()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.dgvvendedores = New System.Windows.Forms.DataGridView()
        Me.dgvvendedorest = New System.Windows.Forms.DataGridView()
        Me.GraficaVendedores = New Chart()
        Me.PanelEtiquetasCliente = New System.Windows.Forms.Panel()
        Me.PanelCliSucursal = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblSucursalCliente = New System.Windows.Forms.Label()
        Me.lblClienteTotalLts = New System.Windows.Forms.Label()
        Me.lblClienteTotalPrecio = New System.Windows.Forms.Label()
        Me.PanelCliVendedor = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblvendedor = New System.Windows.Forms.Label()
        Me.lblLtsClientes = New System.Windows.Forms.Label()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.dgvClientes = New System.Windows.Forms.DataGridView()
        Me.dgvClientest = New System.Windows.Forms.DataGridView()
        Me.GraficaClientes = New Chart()
        Me.PanelEtiquetasArticulos = New System.Windows.Forms.Panel()
        Me.PanelArtSucursal = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblSucursalArt = New System.Windows.Forms.Label()
        Me.lblArticulosTotalLts = New System.Windows.Forms.Label()
        Me.lblArticulosTotalPrecio = New System.Windows.Forms.Label()
        Me.PanelArtVendedor = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblVendedorArt = New System.Windows.Forms.Label()
        Me.PanelArtCliente = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblNombreCliente = New System.Windows.Forms.Label()
        Me.lblLitrosCliente = New System.Windows.Forms.Label()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.dgvArticulos = New System.Windows.Forms.DataGridView()
        Me.dgvArticulost = New System.Windows.Forms.DataGridView()
        Me.GraficaArticulos = New Chart()
        Me.PanelFactEtiquetas = New System.Windows.Forms.Panel()
        Me.PanelFacSucursal = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblFacSucursal = New System.Windows.Forms.Label()
        Me.PanelFacVendedor = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblFacVendedor = New System.Windows.Forms.Label()
        Me.PanelFacCliente = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblFacCliente = New System.Windows.Forms.Label()
        Me.PanelFacArticulo = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblFacArticulo = New System.Windows.Forms.Label()
        Me.lblFacDescripcion = New System.Windows.Forms.Label()
        Me.dgvFacturas = New System.Windows.Forms.DataGridView()
        Me.dgvFacturasT = New System.Windows.Forms.DataGridView()
        Me.SuspendLayout()
        '
        'Filtros: PanelOpciones a la izquierda con FrameAcciones
        '
        Me.PanelOpciones.AutoScroll = True
        Me.PanelOpciones.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelOpciones.Name = "PanelOpciones"
        Me.PanelOpciones.Size = New System.Drawing.Size(256, 720)
        Me.PanelOpciones.Controls.Add(Me.FrameAcciones)
        Me.FrameAcciones.Location = New System.Drawing.Point(3, 0)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(246, 706)
        Me.FrameAcciones.Text = "Filtros"
        Me.FrameAcciones.Controls.AddRange(New System.Windows.Forms.Control() {Me.labelRegion, Me.ChkRegiones, Me.lbRegion, Me.la1, Me.ChkZonas, Me.lbZona,
            Me.la2, Me.ChkSucursales, Me.lbSucursal, Me.ChkSegmentos, Me.lbSegmentos, Me.ChkCanales, Me.lbCanales, Me.Label15, Me.cmbEmpresas,
            Me.lblVendedores, Me.CmbVendedores, Me.Label8, Me.Txtid_cliente, Me.BtnBuscaClienteConsulta, Me.TxtNombreCliente, Me.gbFechas,
            Me.ChkGrafica, Me.ChkGrid, Me.btnBuscar, Me.btnAnterior, Me.Button1})
        Etiqueta(Me.labelRegion, "labelRegion", "Región", 8, 20)
        Casilla(Me.ChkRegiones, "ChkRegiones", "Todas", 160, 16)
        Lista(Me.lbRegion, "lbRegion", 36, 60)
        Etiqueta(Me.la1, "la1", "Zona", 8, 102)
        Casilla(Me.ChkZonas, "ChkZonas", "Todas", 160, 98)
        Lista(Me.lbZona, "lbZona", 118, 60)
        Etiqueta(Me.la2, "la2", "Sucursal", 8, 184)
        Casilla(Me.ChkSucursales, "ChkSucursales", "Todas", 160, 180)
        Lista(Me.lbSucursal, "lbSucursal", 200, 80)
        Casilla(Me.ChkSegmentos, "ChkSegmentos", "Segmentos", 8, 284)
        Lista(Me.lbSegmentos, "lbSegmentos", 304, 50)
        Casilla(Me.ChkCanales, "ChkCanales", "Canales", 8, 358)
        Lista(Me.lbCanales, "lbCanales", 378, 50)
        Etiqueta(Me.Label15, "Label15", "Empresa", 8, 438)
        Me.cmbEmpresas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmpresas.Location = New System.Drawing.Point(76, 434)
        Me.cmbEmpresas.Name = "cmbEmpresas"
        Me.cmbEmpresas.Size = New System.Drawing.Size(160, 21)
        Etiqueta(Me.lblVendedores, "lblVendedores", "Vendedor", 8, 465)
        Me.CmbVendedores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbVendedores.Location = New System.Drawing.Point(76, 461)
        Me.CmbVendedores.Name = "CmbVendedores"
        Me.CmbVendedores.Size = New System.Drawing.Size(160, 21)
        Etiqueta(Me.Label8, "Label8", "Cliente", 8, 492)
        Me.Txtid_cliente.Location = New System.Drawing.Point(76, 488)
        Me.Txtid_cliente.Name = "Txtid_cliente"
        Me.Txtid_cliente.Size = New System.Drawing.Size(124, 20)
        Me.BtnBuscaClienteConsulta.Location = New System.Drawing.Point(204, 487)
        Me.BtnBuscaClienteConsulta.Name = "BtnBuscaClienteConsulta"
        Me.BtnBuscaClienteConsulta.Size = New System.Drawing.Size(32, 22)
        Me.BtnBuscaClienteConsulta.Text = "..."
        Me.TxtNombreCliente.Location = New System.Drawing.Point(8, 514)
        Me.TxtNombreCliente.Name = "TxtNombreCliente"
        Me.TxtNombreCliente.ReadOnly = True
        Me.TxtNombreCliente.Size = New System.Drawing.Size(228, 20)
        Me.gbFechas.Location = New System.Drawing.Point(8, 540)
        Me.gbFechas.Name = "gbFechas"
        Me.gbFechas.Size = New System.Drawing.Size(228, 72)
        Me.gbFechas.Text = "Fechas"
        Me.gbFechas.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.dtFechaInicio, Me.Label3, Me.dtFechaFin})
        Etiqueta(Me.Label2, "Label2", "Desde", 8, 22)
        Me.dtFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFechaInicio.Location = New System.Drawing.Point(60, 18)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Size = New System.Drawing.Size(156, 20)
        Etiqueta(Me.Label3, "Label3", "Hasta", 8, 48)
        Me.dtFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFechaFin.Location = New System.Drawing.Point(60, 44)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Size = New System.Drawing.Size(156, 20)
        Casilla(Me.ChkGrafica, "ChkGrafica", "Ocultar gráfica", 8, 618)
        Casilla(Me.ChkGrid, "ChkGrid", "Ocultar grid", 124, 618)
        Me.ChkGrafica.Width = 112
        Me.ChkGrid.Width = 112
        Me.btnBuscar.Location = New System.Drawing.Point(8, 644)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(110, 28)
        Me.btnBuscar.Text = "Buscar"
        Me.btnAnterior.Location = New System.Drawing.Point(126, 644)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(110, 28)
        Me.btnAnterior.Text = "Anterior"
        Me.Button1.Location = New System.Drawing.Point(8, 676)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 24)
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'Encabezado de niveles: Panel10 con un panel por pestaña y su barra de seleccion
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1024, 30)
        Me.Panel10.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelTabFacturas, Me.PanelTabArticulos, Me.PanelTabClientes,
            Me.PanelTabVendedores, Me.PanelBtnSucursal, Me.PanelBtnZonas})
        Encabezado(Me.PanelBtnZonas, "PanelBtnZonas", Me.btnTabZonas, "btnTabZonas", "Zonas", Me.PanelSelectedZonas, "PanelSelectedZonas")
        Encabezado(Me.PanelBtnSucursal, "PanelBtnSucursal", Me.btnTabSucursales, "btnTabSucursales", "Sucursales", Me.PanelSelectedSucursales, "PanelSelectedSucursales")
        Encabezado(Me.PanelTabVendedores, "PanelTabVendedores", Me.btnTabVendedores, "btnTabVendedores", "Vendedores", Me.PanelSelectedVendedores, "PanelSelectedVendedores")
        Encabezado(Me.PanelTabClientes, "PanelTabClientes", Me.Label6, "Label6", "Clientes", Me.PanelSelectedClientes, "PanelSelectedClientes")
        Encabezado(Me.PanelTabArticulos, "PanelTabArticulos", Me.Label11, "Label11", "Artículos", Me.PanelSelectedArticulos, "PanelSelectedArticulos")
        Encabezado(Me.PanelTabFacturas, "PanelTabFacturas", Me.Label13, "Label13", "Facturas", Me.PanelSelectedFacturas, "PanelSelectedFacturas")
        '
        'SSTab: las pestañas se cambian solo desde el codigo (CambiarTab), sin cabeceras visibles
        '
        Me.SSTab.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.SSTab.ItemSize = New System.Drawing.Size(0, 1)
        Me.SSTab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.SSTab.Size = New System.Drawing.Size(1024, 690)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SSTab.Name = "SSTab"
        Me.SSTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabZonas, Me.TabSucursales, Me.TabVendedores, Me.TabClientes, Me.TabArticulos, Me.TabFacturas})
        Me.TabZonas.Name = "TabZonas"
        Me.TabZonas.Text = "Zonas"
        Me.TabSucursales.Name = "TabSucursales"
        Me.TabSucursales.Text = "Sucursales"
        Me.TabVendedores.Name = "TabVendedores"
        Me.TabVendedores.Text = "Vendedores"
        Me.TabClientes.Name = "TabClientes"
        Me.TabClientes.Text = "Clientes"
        Me.TabArticulos.Name = "TabArticulos"
        Me.TabArticulos.Text = "Articulos"
        Me.TabFacturas.Name = "TabFacturas"
        Me.TabFacturas.Text = "Facturas"
        '
        'TabZonas
        '
        Me.TabZonas.Controls.Add(Me.SplitContainer1)
        Me.TabZonas.Controls.Add(Me.TableLayoutPanel6)
        Resumen(Me.TableLayoutPanel6, "TableLayoutPanel6", Me.Panel66, Me.Panel63, Me.Panel60)
        Tarjeta(Me.Panel66, "Panel66", Me.Label31, "Label31", "Total", Me.lblZonaLitrosTotales, "lblZonaLitrosTotales", Me.lblZonaVentaTotal, "lblZonaVentaTotal")
        Tarjeta(Me.Panel63, "Panel63", Me.Label28, "Label28", "Mejor zona", Me.lblMejorZona, "lblMejorZona", Me.lblLtsMejorZona, "lblLtsMejorZona")
        Tarjeta(Me.Panel60, "Panel60", Me.Label23, "Label23", "Peor zona", Me.lblPeorZona, "lblPeorZona", Me.lblLtsPeorZona, "lblLtsPeorZona")
        Me.Col_Id_Zona = Columna("Col_Id_Zona", "Id", "", 40)
        Me.ColZonaNombre = Columna("ColZonaNombre", "Zona", "", 160)
        Me.ColZonaLitros = Columna("ColZonaLitros", "Litros", "N2")
        Me.ColZonaPrecio = Columna("ColZonaPrecio", "Importe s/IVA", "C2")
        Me.DataGridViewTextBoxColumn4 = Columna("DataGridViewTextBoxColumn4", "Subtotal", "C2")
        Me.DataGridViewTextBoxColumn5 = Columna("DataGridViewTextBoxColumn5", "IVA", "C2")
        Me.DataGridViewTextBoxColumn6 = Columna("DataGridViewTextBoxColumn6", "Importe c/IVA", "C2")
        Me.dgvZonas.Columns.AddRange(New DataGridViewColumn() {Me.Col_Id_Zona, Me.ColZonaNombre, Me.ColZonaLitros, Me.ColZonaPrecio,
            Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.DataGridViewTextBoxColumn1 = Columna("DataGridViewTextBoxColumn1", "", "", 40)
        Me.DataGridViewTextBoxColumn2 = Columna("DataGridViewTextBoxColumn2", "", "", 160)
        Me.DataGridViewTextBoxColumn3 = Columna("DataGridViewTextBoxColumn3", "", "N2")
        Me.DataGridViewTextBoxColumn7 = Columna("DataGridViewTextBoxColumn7", "", "C2")
        Me.DataGridViewTextBoxColumn8 = Columna("DataGridViewTextBoxColumn8", "", "C2")
        Me.DataGridViewTextBoxColumn9 = Columna("DataGridViewTextBoxColumn9", "", "C2")
        Me.DataGridViewTextBoxColumn10 = Columna("DataGridViewTextBoxColumn10", "", "C2")
        Me.dgvZonasT.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3,
            Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        Division(Me.SplitContainer1, "SplitContainer1", Me.dgvZonas, "dgvZonas", Me.dgvZonasT, "dgvZonasT", Me.GraficaZonas, "GraficaZonas", "Litros")
        '
        'TabSucursales
        '
        Me.TabSucursales.Controls.Add(Me.SplitContainer2)
        Me.TabSucursales.Controls.Add(Me.TableLayoutPanel7)
        Resumen(Me.TableLayoutPanel7, "TableLayoutPanel7", Me.Panel34, Me.Panel32, Me.Panel30)
        Tarjeta(Me.Panel34, "Panel34", Me.Label16, "Label16", "Total", Me.lblSucursalLitrosTotales, "lblSucursalLitrosTotales", Me.lblSucursalPrecioTotales, "lblSucursalPrecioTotales")
        Tarjeta(Me.Panel32, "Panel32", Me.Label14, "Label14", "Mejor sucursal", Me.lblMejorSucursal, "lblMejorSucursal", Me.lblltsMejorSucursal, "lblltsMejorSucursal")
        Tarjeta(Me.Panel30, "Panel30", Me.Label10, "Label10", "Peor sucursal", Me.lblPeorSucursal, "lblPeorSucursal", Me.lblltsPeorSucursal, "lblltsPeorSucursal")
        Me.ColNomSucursal = Columna("ColNomSucursal", "Sucursal", "", 160)
        Me.ColltsSucursal = Columna("ColltsSucursal", "Litros", "N2")
        Me.ColltsPrecio = Columna("ColltsPrecio", "Importe s/IVA", "C2")
        Me.ColSubTotalSucursal = Columna("ColSubTotalSucursal", "Subtotal", "C2")
        Me.ColIVASucursal = Columna("ColIVASucursal", "IVA", "C2")
        Me.ColTotalSucursal = Columna("ColTotalSucursal", "Importe c/IVA", "C2")
        Me.dgvSucursales.Columns.AddRange(New DataGridViewColumn() {Me.ColNomSucursal, Me.ColltsSucursal, Me.ColltsPrecio, Me.ColSubTotalSucursal, Me.ColIVASucursal, Me.ColTotalSucursal})
        Me.DataGridViewTextBoxColumn11 = Columna("DataGridViewTextBoxColumn11", "", "", 160)
        Me.DataGridViewTextBoxColumn12 = Columna("DataGridViewTextBoxColumn12", "", "N2")
        Me.DataGridViewTextBoxColumn13 = Columna("DataGridViewTextBoxColumn13", "", "C2")
        Me.DataGridViewTextBoxColumn14 = Columna("DataGridViewTextBoxColumn14", "", "C2")
        Me.DataGridViewTextBoxColumn15 = Columna("DataGridViewTextBoxColumn15", "", "C2")
        Me.DataGridViewTextBoxColumn16 = Columna("DataGridViewTextBoxColumn16", "", "C2")
        Me.dgvSucursalest.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13,
            Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        Division(Me.SplitContainer2, "SplitContainer2", Me.dgvSucursales, "dgvSucursales", Me.dgvSucursalest, "dgvSucursalest", Me.GraficaSucursal, "GraficaSucursal", "Litros")
        '
        'TabVendedores
        '
        Me.TabVendedores.Controls.Add(Me.SplitContainer5)
        Me.TabVendedores.Controls.Add(Me.TableLayoutPanel8)
        Resumen(Me.TableLayoutPanel8, "TableLayoutPanel8", Me.PanelTotalLitrosVendedor, Me.Panel13, Me.Panel15)
        Tarjeta(Me.PanelTotalLitrosVendedor, "PanelTotalLitrosVendedor", Me.lblTituloInfoCombustible, "lblTituloInfoCombustible", "Total",
                Me.lblLitrosTotales, "lblLitrosTotales", Me.lblVendedorMonto, "lblVendedorMonto")
        Me.LblSucursalVendedor.AutoSize = True
        Me.LblSucursalVendedor.Location = New System.Drawing.Point(120, 4)
        Me.LblSucursalVendedor.Name = "LblSucursalVendedor"
        Me.PanelTotalLitrosVendedor.Controls.Add(Me.LblSucursalVendedor)
        Tarjeta(Me.Panel13, "Panel13", Me.Label5, "Label5", "Mejor vendedor", Me.lblMejorVendedor, "lblMejorVendedor", Me.lblltsMejorvendedor, "lblltsMejorvendedor")
        Tarjeta(Me.Panel15, "Panel15", Me.Label7, "Label7", "Peor vendedor", Me.lblPeorVendedor, "lblPeorVendedor", Me.lblltsPeorVendedor, "lblltsPeorVendedor")
        Me.ColIdVendedor = Columna("ColIdVendedor", "Id", "", 50)
        Me.ColVendedor = Columna("ColVendedor", "Vendedor", "", 180)
        Me.ColLitros = Columna("ColLitros", "Litros", "N2")
        Me.ColPrecio = Columna("ColPrecio", "Importe s/IVA", "C2")
        Me.ColConIVA = Columna("ColConIVA", "Importe c/IVA", "C2")
        Me.dgvvendedores.Columns.AddRange(New DataGridViewColumn() {Me.ColIdVendedor, Me.ColVendedor, Me.ColLitros, Me.ColPrecio, Me.ColConIVA})
        Me.DataGridViewTextBoxColumn17 = Columna("DataGridViewTextBoxColumn17", "", "", 50)
        Me.DataGridViewTextBoxColumn18 = Columna("DataGridViewTextBoxColumn18", "", "", 180)
        Me.DataGridViewTextBoxColumn19 = Columna("DataGridViewTextBoxColumn19", "", "N2")
        Me.DataGridViewTextBoxColumn20 = Columna("DataGridViewTextBoxColumn20", "", "C2")
        Me.DataGridViewTextBoxColumn21 = Columna("DataGridViewTextBoxColumn21", "", "C2")
        Me.dgvvendedorest.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19,
            Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
        Division(Me.SplitContainer5, "SplitContainer5", Me.dgvvendedores, "dgvvendedores", Me.dgvvendedorest, "dgvvendedorest", Me.GraficaVendedores, "GraficaVendedores", "Vendedor")
        '
        'TabClientes
        '
        Me.TabClientes.Controls.Add(Me.SplitContainer3)
        Me.TabClientes.Controls.Add(Me.PanelEtiquetasCliente)
        Me.PanelEtiquetasCliente.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEtiquetasCliente.Name = "PanelEtiquetasCliente"
        Me.PanelEtiquetasCliente.Size = New System.Drawing.Size(1000, 70)
        Me.PanelEtiquetasCliente.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelCliVendedor, Me.PanelCliSucursal})
        Tarjeta(Me.PanelCliSucursal, "PanelCliSucursal", Me.Label18, "Label18", "Sucursal", Me.lblSucursalCliente, "lblSucursalCliente", Me.lblClienteTotalLts, "lblClienteTotalLts")
        Me.PanelCliSucursal.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelCliSucursal.Width = 330
        Me.lblClienteTotalPrecio.AutoSize = True
        Me.lblClienteTotalPrecio.Location = New System.Drawing.Point(160, 44)
        Me.lblClienteTotalPrecio.Name = "lblClienteTotalPrecio"
        Me.PanelCliSucursal.Controls.Add(Me.lblClienteTotalPrecio)
        Tarjeta(Me.PanelCliVendedor, "PanelCliVendedor", Me.Label12, "Label12", "Vendedor", Me.lblvendedor, "lblvendedor", Me.lblLtsClientes, "lblLtsClientes")
        Me.PanelCliVendedor.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelCliVendedor.Width = 330
        Me.Col_id_cliente = Columna("Col_id_cliente", "Id", "", 60)
        Me.ColCliente = Columna("ColCliente", "Cliente", "", 220)
        Me.ColClienteLitros = Columna("ColClienteLitros", "Litros", "N2")
        Me.ColClientePrecio = Columna("ColClientePrecio", "Importe s/IVA", "C2")
        Me.ColPrecioConIVACliente = Columna("ColPrecioConIVACliente", "Importe c/IVA", "C2")
        Me.dgvClientes.Columns.AddRange(New DataGridViewColumn() {Me.Col_id_cliente, Me.ColCliente, Me.ColClienteLitros, Me.ColClientePrecio, Me.ColPrecioConIVACliente})
        Me.DataGridViewTextBoxColumn22 = Columna("DataGridViewTextBoxColumn22", "", "", 60)
        Me.DataGridViewTextBoxColumn23 = Columna("DataGridViewTextBoxColumn23", "", "", 220)
        Me.DataGridViewTextBoxColumn24 = Columna("DataGridViewTextBoxColumn24", "", "N2")
        Me.DataGridViewTextBoxColumn25 = Columna("DataGridViewTextBoxColumn25", "", "C2")
        Me.DataGridViewTextBoxColumn26 = Columna("DataGridViewTextBoxColumn26", "", "C2")
        Me.dgvClientest.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24,
            Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26})
        Division(Me.SplitContainer3, "SplitContainer3", Me.dgvClientes, "dgvClientes", Me.dgvClientest, "dgvClientest", Me.GraficaClientes, "GraficaClientes", "Cliente")
        '
        'TabArticulos
        '
        Me.TabArticulos.Controls.Add(Me.SplitContainer4)
        Me.TabArticulos.Controls.Add(Me.PanelEtiquetasArticulos)
        Me.PanelEtiquetasArticulos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEtiquetasArticulos.Name = "PanelEtiquetasArticulos"
        Me.PanelEtiquetasArticulos.Size = New System.Drawing.Size(1000, 70)
        Me.PanelEtiquetasArticulos.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelArtCliente, Me.PanelArtVendedor, Me.PanelArtSucursal})
        Tarjeta(Me.PanelArtSucursal, "PanelArtSucursal", Me.Label17, "Label17", "Sucursal", Me.lblSucursalArt, "lblSucursalArt", Me.lblArticulosTotalLts, "lblArticulosTotalLts")
        Me.PanelArtSucursal.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblArticulosTotalPrecio.AutoSize = True
        Me.lblArticulosTotalPrecio.Location = New System.Drawing.Point(160, 44)
        Me.lblArticulosTotalPrecio.Name = "lblArticulosTotalPrecio"
        Me.PanelArtSucursal.Controls.Add(Me.lblArticulosTotalPrecio)
        Tarjeta(Me.PanelArtVendedor, "PanelArtVendedor", Me.Label20, "Label20", "Vendedor", Me.lblVendedorArt, "lblVendedorArt", Nothing, "")
        Me.PanelArtVendedor.Dock = System.Windows.Forms.DockStyle.Left
        Tarjeta(Me.PanelArtCliente, "PanelArtCliente", Me.Label9, "Label9", "Cliente", Me.lblNombreCliente, "lblNombreCliente", Me.lblLitrosCliente, "lblLitrosCliente")
        Me.PanelArtCliente.Dock = System.Windows.Forms.DockStyle.Left
        Me.ColArticulo = Columna("ColArticulo", "Articulo", "", 90)
        Me.ColArticuloDescripcion = Columna("ColArticuloDescripcion", "Descripcion", "", 220)
        Me.ColArticuloLitros = Columna("ColArticuloLitros", "Litros", "N2")
        Me.ColArticuloImporte = Columna("ColArticuloImporte", "Importe s/IVA", "C2")
        Me.ColPrecioConIVAArticulo = Columna("ColPrecioConIVAArticulo", "Importe c/IVA", "C2")
        Me.ColArticuloR = Columna("ColArticuloR", "Articulo R", "")
        Me.dgvArticulos.Columns.AddRange(New DataGridViewColumn() {Me.ColArticulo, Me.ColArticuloDescripcion, Me.ColArticuloLitros, Me.ColArticuloImporte,
            Me.ColPrecioConIVAArticulo, Me.ColArticuloR})
        Me.DataGridViewTextBoxColumn27 = Columna("DataGridViewTextBoxColumn27", "", "", 90)
        Me.DataGridViewTextBoxColumn28 = Columna("DataGridViewTextBoxColumn28", "", "", 220)
        Me.DataGridViewTextBoxColumn29 = Columna("DataGridViewTextBoxColumn29", "", "N2")
        Me.DataGridViewTextBoxColumn30 = Columna("DataGridViewTextBoxColumn30", "", "C2")
        Me.DataGridViewTextBoxColumn31 = Columna("DataGridViewTextBoxColumn31", "", "C2")
        Me.ColArticuloRT = Columna("ColArticuloRT", "", "")
        Me.dgvArticulost.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29,
            Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.ColArticuloRT})
        Division(Me.SplitContainer4, "SplitContainer4", Me.dgvArticulos, "dgvArticulos", Me.dgvArticulost, "dgvArticulost", Me.GraficaArticulos, "GraficaArticulos", "Articulos")
        '
        'TabFacturas
        '
        Me.TabFacturas.Controls.Add(Me.dgvFacturas)
        Me.TabFacturas.Controls.Add(Me.dgvFacturasT)
        Me.TabFacturas.Controls.Add(Me.PanelFactEtiquetas)
        Me.PanelFactEtiquetas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFactEtiquetas.Name = "PanelFactEtiquetas"
        Me.PanelFactEtiquetas.Size = New System.Drawing.Size(1000, 70)
        Me.PanelFactEtiquetas.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelFacArticulo, Me.PanelFacCliente, Me.PanelFacVendedor, Me.PanelFacSucursal})
        Tarjeta(Me.PanelFacSucursal, "PanelFacSucursal", Me.Label19, "Label19", "Sucursal", Me.lblFacSucursal, "lblFacSucursal", Nothing, "")
        Tarjeta(Me.PanelFacVendedor, "PanelFacVendedor", Me.Label22, "Label22", "Vendedor", Me.lblFacVendedor, "lblFacVendedor", Nothing, "")
        Tarjeta(Me.PanelFacCliente, "PanelFacCliente", Me.Label26, "Label26", "Cliente", Me.lblFacCliente, "lblFacCliente", Nothing, "")
        Tarjeta(Me.PanelFacArticulo, "PanelFacArticulo", Me.Label25, "Label25", "Articulo", Me.lblFacArticulo, "lblFacArticulo", Me.lblFacDescripcion, "lblFacDescripcion")
        For Each pnl As Panel In {Me.PanelFacSucursal, Me.PanelFacVendedor, Me.PanelFacCliente, Me.PanelFacArticulo}
            pnl.Dock = System.Windows.Forms.DockStyle.Left
        Next
        Me.ColSucursal = Columna("ColSucursal", "Sucursal", "", 120)
        Me.ColMovimiento = Columna("ColMovimiento", "Movimiento", "", 100)
        Me.ColFecha = Columna("ColFecha", "Fecha", "d")
        Me.ColFolio = Columna("ColFolio", "Folio", "")
        Me.ColTipoDocto = Columna("ColTipoDocto", "Tipo", "")
        Me.ColFacturasLitros = Columna("ColFacturasLitros", "Litros", "")
        Me.ColFacturasPrecio = Columna("ColFacturasPrecio", "Importe s/IVA", "")
        Me.ColFacturasCosto = Columna("ColFacturasCosto", "Costo", "")
        Me.ColFacturasMargen = Columna("ColFacturasMargen", "Margen", "")
        Me.ColFacturasCostoC = Columna("ColFacturasCostoC", "Costo C", "")
        Me.ColFacturasMargenC = Columna("ColFacturasMargenC", "Margen C", "")
        Me.ColMovimientoRel = Columna("ColMovimientoRel", "Mov. Relacionado", "", 100)
        Me.ColFechaRel = Columna("ColFechaRel", "Fecha Rel.", "d")
        Me.dgvFacturas.Columns.AddRange(New DataGridViewColumn() {Me.ColSucursal, Me.ColMovimiento, Me.ColFecha, Me.ColFolio, Me.ColTipoDocto, Me.ColFacturasLitros,
            Me.ColFacturasPrecio, Me.ColFacturasCosto, Me.ColFacturasMargen, Me.ColFacturasCostoC, Me.ColFacturasMargenC, Me.ColMovimientoRel, Me.ColFechaRel})
        Me.DataGridViewTextBoxColumn32 = Columna("DataGridViewTextBoxColumn32", "", "", 330)
        Me.DataGridViewTextBoxColumn37 = Columna("DataGridViewTextBoxColumn37", "", "")
        Me.DataGridViewTextBoxColumn38 = Columna("DataGridViewTextBoxColumn38", "", "")
        Me.DataGridViewTextBoxColumn39 = Columna("DataGridViewTextBoxColumn39", "", "")
        Me.DataGridViewTextBoxColumn40 = Columna("DataGridViewTextBoxColumn40", "", "")
        Me.ColCostoC = Columna("ColCostoC", "", "")
        Me.ColMargenC = Columna("ColMargenC", "", "")
        Me.dgvFacturasT.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38,
            Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.ColCostoC, Me.ColMargenC})
        Me.dgvFacturas.Name = "dgvFacturas"
        Me.dgvFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFacturasT.Name = "dgvFacturasT"
        Me.dgvFacturasT.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'Las rejillas: de solo lectura, sin renglon nuevo; las de totales, un renglon sin encabezados
        '
        For Each dgv As DataGridView In {Me.dgvZonas, Me.dgvSucursales, Me.dgvvendedores, Me.dgvClientes, Me.dgvArticulos, Me.dgvFacturas,
                                         Me.dgvZonasT, Me.dgvSucursalest, Me.dgvvendedorest, Me.dgvClientest, Me.dgvArticulost, Me.dgvFacturasT}
            dgv.AllowUserToAddRows = False
            dgv.AllowUserToDeleteRows = False
            dgv.ReadOnly = True
            dgv.RowHeadersVisible = False
            dgv.BackgroundColor = System.Drawing.Color.White
            dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
            dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Next
        For Each dgv As DataGridView In {Me.dgvZonasT, Me.dgvSucursalest, Me.dgvvendedorest, Me.dgvClientest, Me.dgvArticulost, Me.dgvFacturasT}
            dgv.ColumnHeadersVisible = False
            dgv.ScrollBars = System.Windows.Forms.ScrollBars.None
            dgv.Height = 26
        Next
        '
        'frmLitrosXvendedor
        '
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.SSTab)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.PanelOpciones)
        Me.Name = "frmLitrosXvendedor"
        Me.Text = "Ventas En Litros"
        Me.ResumeLayout(False)
    End Sub

    Private Sub Etiqueta(lbl As Label, sNombre As String, sTexto As String, x As Integer, y As Integer)
        lbl.AutoSize = True
        lbl.Location = New System.Drawing.Point(x, y)
        lbl.Name = sNombre
        lbl.Text = sTexto
    End Sub

    Private Sub Casilla(chk As CheckBox, sNombre As String, sTexto As String, x As Integer, y As Integer)
        chk.Location = New System.Drawing.Point(x, y)
        chk.Name = sNombre
        chk.Size = New System.Drawing.Size(76, 20)
        chk.Text = sTexto
    End Sub

    Private Sub Lista(lst As ListBox, sNombre As String, y As Integer, iAlto As Integer)
        lst.IntegralHeight = False
        lst.Location = New System.Drawing.Point(8, y)
        lst.Name = sNombre
        lst.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        lst.Size = New System.Drawing.Size(228, iAlto)
    End Sub

    ''' <summary>
    ''' One level of the header strip: its title filling the panel and the bar that marks it selected.
    ''' </summary>
    Private Sub Encabezado(pnl As Panel, sNombre As String, lbl As Label, sNombreLbl As String, sTexto As String, pnlSel As Panel, sNombreSel As String)
        pnl.Dock = System.Windows.Forms.DockStyle.Left
        pnl.Name = sNombre
        pnl.Size = New System.Drawing.Size(130, 30)
        pnl.Controls.Add(lbl)
        pnl.Controls.Add(pnlSel)
        lbl.Dock = System.Windows.Forms.DockStyle.Fill
        lbl.Name = sNombreLbl
        lbl.Text = sTexto
        lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        pnlSel.Dock = System.Windows.Forms.DockStyle.Bottom
        pnlSel.Name = sNombreSel
        pnlSel.Size = New System.Drawing.Size(130, 4)
    End Sub

    ''' <summary>
    ''' The strip over a level's grid with its total, best and worst cards.
    ''' </summary>
    Private Sub Resumen(tlp As TableLayoutPanel, sNombre As String, pnl1 As Panel, pnl2 As Panel, pnl3 As Panel)
        tlp.ColumnCount = 3
        For i As Integer = 1 To 3
            tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.3!))
        Next
        tlp.RowCount = 1
        tlp.Controls.Add(pnl1, 0, 0)
        tlp.Controls.Add(pnl2, 1, 0)
        tlp.Controls.Add(pnl3, 2, 0)
        tlp.Dock = System.Windows.Forms.DockStyle.Top
        tlp.Name = sNombre
        tlp.Size = New System.Drawing.Size(1000, 70)
        pnl1.Dock = System.Windows.Forms.DockStyle.Fill
        pnl2.Dock = System.Windows.Forms.DockStyle.Fill
        pnl3.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

    ''' <summary>
    ''' A card: its title and one or two value labels, one under the other.
    ''' </summary>
    Private Sub Tarjeta(pnl As Panel, sNombre As String, lblTitulo As Label, sNombreTitulo As String, sTitulo As String,
                        lbl1 As Label, sNombre1 As String, lbl2 As Label, sNombre2 As String)
        pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        pnl.Name = sNombre
        pnl.Size = New System.Drawing.Size(250, 70)
        Etiqueta(lblTitulo, sNombreTitulo, sTitulo, 4, 4)
        lblTitulo.Font = New System.Drawing.Font(lblTitulo.Font, System.Drawing.FontStyle.Bold)
        Etiqueta(lbl1, sNombre1, "", 4, 24)
        pnl.Controls.Add(lblTitulo)
        pnl.Controls.Add(lbl1)
        If lbl2 IsNot Nothing Then
            Etiqueta(lbl2, sNombre2, "", 4, 44)
            pnl.Controls.Add(lbl2)
        End If
    End Sub

    Private Function Columna(sNombre As String, sEncabezado As String, sFormato As String, Optional iAncho As Integer = 100) As DataGridViewTextBoxColumn
        Dim col As New DataGridViewTextBoxColumn()
        col.Name = sNombre
        col.HeaderText = sEncabezado
        col.FillWeight = iAncho
        col.DefaultCellStyle.Format = sFormato
        Return col
    End Function

    ''' <summary>
    ''' A level's grid with its totals grid under it in Panel1 and its chart in Panel2: the chart
    ''' holds sSerie (litres) and "Precio" (amounts, on the secondary axis).
    ''' </summary>
    Private Sub Division(sc As SplitContainer, sNombre As String, dgv As DataGridView, sNombreDgv As String, dgvT As DataGridView, sNombreDgvT As String,
                         grafica As Chart, sNombreGrafica As String, sSerie As String)
        sc.Orientation = System.Windows.Forms.Orientation.Horizontal
        sc.Size = New System.Drawing.Size(1000, 600)
        sc.SplitterDistance = 260
        sc.Dock = System.Windows.Forms.DockStyle.Fill
        sc.Name = sNombre
        sc.Panel1.Controls.Add(dgv)
        sc.Panel1.Controls.Add(dgvT)
        sc.Panel2.Controls.Add(grafica)
        dgv.Dock = System.Windows.Forms.DockStyle.Fill
        dgv.Name = sNombreDgv
        dgvT.Dock = System.Windows.Forms.DockStyle.Bottom
        dgvT.Name = sNombreDgvT
        grafica.ChartAreas.Add(New ChartArea() With {.Name = "ChartArea1"})
        grafica.Legends.Add(New Legend() With {.Name = "Legend1"})
        grafica.Series.Add(New Series(sSerie) With {.ChartArea = "ChartArea1", .Legend = "Legend1"})
        grafica.Series.Add(New Series("Precio") With {.ChartArea = "ChartArea1", .Legend = "Legend1", .ChartType = SeriesChartType.Line,
                                                       .YAxisType = AxisType.Secondary})
        grafica.Dock = System.Windows.Forms.DockStyle.Fill
        grafica.Name = sNombreGrafica
    End Sub
End Class
