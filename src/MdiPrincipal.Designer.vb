<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiPrincipal
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiPrincipal))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.btnIncidencia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnCambiarPass = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTituloAplicacion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCopyright = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblVersionApp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabContainerPrincipal = New MdiTabControl.TabControl()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabCartera = New System.Windows.Forms.TabPage()
        Me.btnAnalisisCliente = New System.Windows.Forms.Button()
        Me.btnSaldoxCliente = New System.Windows.Forms.Button()
        Me.TabVentas = New System.Windows.Forms.TabPage()
        Me.flpVentas = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnLitrosXZona = New System.Windows.Forms.Button()
        Me.btnLitrosXSucursal = New System.Windows.Forms.Button()
        Me.btnLitrosXvendedor = New System.Windows.Forms.Button()
        Me.btnLitrosXCliente = New System.Windows.Forms.Button()
        Me.btnRepVendedores = New System.Windows.Forms.Button()
        Me.btnPreComision = New System.Windows.Forms.Button()
        Me.btnSegCan = New System.Windows.Forms.Button()
        Me.btnRevisionDeNegocio = New System.Windows.Forms.Button()
        Me.btnProyVentas = New System.Windows.Forms.Button()
        Me.btnComProyeccion = New System.Windows.Forms.Button()
        Me.btnPlanVtaxMes = New System.Windows.Forms.Button()
        Me.btnCliSinAsignar = New System.Windows.Forms.Button()
        Me.btnClientesMov = New System.Windows.Forms.Button()
        Me.TabChevron = New System.Windows.Forms.TabPage()
        Me.btnRebates = New System.Windows.Forms.Button()
        Me.TabEEFF = New System.Windows.Forms.TabPage()
        Me.flpEEFF = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnEdoRes = New System.Windows.Forms.Button()
        Me.btnBalGral = New System.Windows.Forms.Button()
        Me.btnEdoOriyApl = New System.Windows.Forms.Button()
        Me.btnGastos = New System.Windows.Forms.Button()
        Me.btnAnaliticas = New System.Windows.Forms.Button()
        Me.btnBalResumido = New System.Windows.Forms.Button()
        Me.btnEdoResVendedores = New System.Windows.Forms.Button()
        Me.btnFlujoEfectivo = New System.Windows.Forms.Button()
        Me.btnEdoResxSuc = New System.Windows.Forms.Button()
        Me.btnEdoResuConsolidado = New System.Windows.Forms.Button()
        Me.TabLogistica = New System.Windows.Forms.TabPage()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.btnGlobales = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnTiemposReparto = New System.Windows.Forms.Button()
        Me.btnCostosReparto = New System.Windows.Forms.Button()
        Me.TabActFijos = New System.Windows.Forms.TabPage()
        Me.btnGastosActFijos = New System.Windows.Forms.Button()
        Me.btnActFijos = New System.Windows.Forms.Button()
        Me.btnRendimientoVehiculo = New System.Windows.Forms.Button()
        Me.TabDashBoard = New System.Windows.Forms.TabPage()
        Me.btnDashLog = New System.Windows.Forms.Button()
        Me.btnDashAdmon = New System.Windows.Forms.Button()
        Me.btnDashVentas = New System.Windows.Forms.Button()
        Me.TabRH = New System.Windows.Forms.TabPage()
        Me.btnAsistencias = New System.Windows.Forms.Button()
        Me.pnlFormas = New System.Windows.Forms.Panel()
        Me.pnlEEFF = New System.Windows.Forms.Panel()
        Me.SelectTabEEFF = New System.Windows.Forms.Panel()
        Me.btnTabEEFF = New System.Windows.Forms.Button()
        Me.pnlRh = New System.Windows.Forms.Panel()
        Me.SelectTabRH = New System.Windows.Forms.Panel()
        Me.btnTabRH = New System.Windows.Forms.Button()
        Me.pnlDashboard = New System.Windows.Forms.Panel()
        Me.SelectTabDash = New System.Windows.Forms.Panel()
        Me.btnTabDash = New System.Windows.Forms.Button()
        Me.pnlActFijos = New System.Windows.Forms.Panel()
        Me.SelectTabActFijos = New System.Windows.Forms.Panel()
        Me.btnTabActFijos = New System.Windows.Forms.Button()
        Me.pnlLogistica = New System.Windows.Forms.Panel()
        Me.SelectTabLogistica = New System.Windows.Forms.Panel()
        Me.btnTabLogistica = New System.Windows.Forms.Button()
        Me.pnlChevron = New System.Windows.Forms.Panel()
        Me.SelectTabChevron = New System.Windows.Forms.Panel()
        Me.btnTabChevron = New System.Windows.Forms.Button()
        Me.pnlVentas = New System.Windows.Forms.Panel()
        Me.SelectTabVentas = New System.Windows.Forms.Panel()
        Me.btnTabVentas = New System.Windows.Forms.Button()
        Me.pnlCartera = New System.Windows.Forms.Panel()
        Me.SelectTabCartera = New System.Windows.Forms.Panel()
        Me.btnTabCartera = New System.Windows.Forms.Button()
        Me.StatusStrip.SuspendLayout
        Me.pnlHeader.SuspendLayout
        Me.SSTab.SuspendLayout
        Me.TabCartera.SuspendLayout
        Me.TabVentas.SuspendLayout
        Me.flpVentas.SuspendLayout
        Me.TabChevron.SuspendLayout
        Me.TabEEFF.SuspendLayout
        Me.flpEEFF.SuspendLayout
        Me.TabLogistica.SuspendLayout
        Me.TabActFijos.SuspendLayout
        Me.TabDashBoard.SuspendLayout
        Me.TabRH.SuspendLayout
        Me.pnlFormas.SuspendLayout
        Me.pnlEEFF.SuspendLayout
        Me.pnlRh.SuspendLayout
        Me.pnlDashboard.SuspendLayout
        Me.pnlActFijos.SuspendLayout
        Me.pnlLogistica.SuspendLayout
        Me.pnlChevron.SuspendLayout
        Me.pnlVentas.SuspendLayout
        Me.pnlCartera.SuspendLayout
        Me.SuspendLayout
        '
        'StatusStrip
        '
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnIncidencia, Me.btnCambiarPass, Me.lblUsuario, Me.lblTituloAplicacion, Me.lblCopyright, Me.lblVersionApp})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 718)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1924, 26)
        Me.StatusStrip.TabIndex = 57
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'btnIncidencia
        '
        Me.btnIncidencia.BackColor = System.Drawing.Color.MistyRose
        Me.btnIncidencia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnIncidencia.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIncidencia.Image = CType(resources.GetObject("btnIncidencia.Image"),System.Drawing.Image)
        Me.btnIncidencia.Name = "btnIncidencia"
        Me.btnIncidencia.Size = New System.Drawing.Size(113, 21)
        Me.btnIncidencia.Text = "Incidencias"
        '
        'btnCambiarPass
        '
        Me.btnCambiarPass.BackColor = System.Drawing.Color.Beige
        Me.btnCambiarPass.Font = New System.Drawing.Font("Tahoma", 10!)
        Me.btnCambiarPass.Image = CType(resources.GetObject("btnCambiarPass.Image"),System.Drawing.Image)
        Me.btnCambiarPass.Name = "btnCambiarPass"
        Me.btnCambiarPass.Size = New System.Drawing.Size(180, 21)
        Me.btnCambiarPass.Text = "Cambiar Contraseña"
        '
        'lblUsuario
        '
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(59, 21)
        Me.lblUsuario.Text = "Usuario"
        '
        'lblTituloAplicacion
        '
        Me.lblTituloAplicacion.Name = "lblTituloAplicacion"
        Me.lblTituloAplicacion.Size = New System.Drawing.Size(117, 21)
        Me.lblTituloAplicacion.Text = "TituloAplicacion"
        '
        'lblCopyright
        '
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(78, 21)
        Me.lblCopyright.Text = "CopyRigth"
        '
        'lblVersionApp
        '
        Me.lblVersionApp.Name = "lblVersionApp"
        Me.lblVersionApp.Size = New System.Drawing.Size(57, 21)
        Me.lblVersionApp.Text = "Version"
        '
        'TabContainerPrincipal
        '
        Me.TabContainerPrincipal.AutoScroll = true
        Me.TabContainerPrincipal.AutoSize = true
        Me.TabContainerPrincipal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TabContainerPrincipal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabContainerPrincipal.CloseButtonVisible = true
        Me.TabContainerPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabContainerPrincipal.FontBoldOnSelect = false
        Me.TabContainerPrincipal.Location = New System.Drawing.Point(0, 151)
        Me.TabContainerPrincipal.MenuRenderer = Nothing
        Me.TabContainerPrincipal.MinimumSize = New System.Drawing.Size(5, 0)
        Me.TabContainerPrincipal.Name = "TabContainerPrincipal"
        Me.TabContainerPrincipal.Size = New System.Drawing.Size(1924, 567)
        Me.TabContainerPrincipal.TabCloseButtonImage = Nothing
        Me.TabContainerPrincipal.TabCloseButtonImageDisabled = Nothing
        Me.TabContainerPrincipal.TabCloseButtonImageHot = Nothing
        Me.TabContainerPrincipal.TabHeight = 24
        Me.TabContainerPrincipal.TabIndex = 59
        Me.TabContainerPrincipal.TabOffset = 2
        Me.TabContainerPrincipal.TabPadLeft = 2
        Me.TabContainerPrincipal.TabPadRight = 2
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.SSTab)
        Me.pnlHeader.Controls.Add(Me.pnlFormas)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(1924, 151)
        Me.pnlHeader.TabIndex = 71
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabCartera)
        Me.SSTab.Controls.Add(Me.TabVentas)
        Me.SSTab.Controls.Add(Me.TabChevron)
        Me.SSTab.Controls.Add(Me.TabEEFF)
        Me.SSTab.Controls.Add(Me.TabLogistica)
        Me.SSTab.Controls.Add(Me.TabActFijos)
        Me.SSTab.Controls.Add(Me.TabDashBoard)
        Me.SSTab.Controls.Add(Me.TabRH)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.Location = New System.Drawing.Point(0, 56)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1924, 98)
        Me.SSTab.TabIndex = 66
        Me.SSTab.TabStop = false
        '
        'TabCartera
        '
        Me.TabCartera.Controls.Add(Me.btnAnalisisCliente)
        Me.TabCartera.Controls.Add(Me.btnSaldoxCliente)
        Me.TabCartera.Location = New System.Drawing.Point(4, 26)
        Me.TabCartera.Name = "TabCartera"
        Me.TabCartera.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCartera.Size = New System.Drawing.Size(1916, 68)
        Me.TabCartera.TabIndex = 0
        Me.TabCartera.UseVisualStyleBackColor = true
        '
        'btnAnalisisCliente
        '
        Me.btnAnalisisCliente.BackColor = System.Drawing.Color.White
        Me.btnAnalisisCliente.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAnalisisCliente.FlatAppearance.BorderSize = 0
        Me.btnAnalisisCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnalisisCliente.Image = Global.quadeNia.My.Resources.Resources.Analisis_Cliente
        Me.btnAnalisisCliente.Location = New System.Drawing.Point(192, 3)
        Me.btnAnalisisCliente.Name = "btnAnalisisCliente"
        Me.btnAnalisisCliente.Size = New System.Drawing.Size(189, 62)
        Me.btnAnalisisCliente.TabIndex = 1
        Me.btnAnalisisCliente.Text = "Analisis Clientes"
        Me.btnAnalisisCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAnalisisCliente.UseVisualStyleBackColor = false
        '
        'btnSaldoxCliente
        '
        Me.btnSaldoxCliente.BackColor = System.Drawing.Color.White
        Me.btnSaldoxCliente.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSaldoxCliente.FlatAppearance.BorderSize = 0
        Me.btnSaldoxCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaldoxCliente.Image = Global.quadeNia.My.Resources.Resources.vendedor
        Me.btnSaldoxCliente.Location = New System.Drawing.Point(3, 3)
        Me.btnSaldoxCliente.Name = "btnSaldoxCliente"
        Me.btnSaldoxCliente.Size = New System.Drawing.Size(189, 62)
        Me.btnSaldoxCliente.TabIndex = 0
        Me.btnSaldoxCliente.Text = "Saldos Cliente"
        Me.btnSaldoxCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSaldoxCliente.UseVisualStyleBackColor = false
        '
        'TabVentas
        '
        Me.TabVentas.Controls.Add(Me.flpVentas)
        Me.TabVentas.Location = New System.Drawing.Point(4, 26)
        Me.TabVentas.Name = "TabVentas"
        Me.TabVentas.Padding = New System.Windows.Forms.Padding(3)
        Me.TabVentas.Size = New System.Drawing.Size(1916, 68)
        Me.TabVentas.TabIndex = 1
        Me.TabVentas.UseVisualStyleBackColor = true
        '
        'flpVentas
        '
        Me.flpVentas.AutoScroll = true
        Me.flpVentas.Controls.Add(Me.btnLitrosXZona)
        Me.flpVentas.Controls.Add(Me.btnLitrosXSucursal)
        Me.flpVentas.Controls.Add(Me.btnLitrosXvendedor)
        Me.flpVentas.Controls.Add(Me.btnLitrosXCliente)
        Me.flpVentas.Controls.Add(Me.btnRepVendedores)
        Me.flpVentas.Controls.Add(Me.btnPreComision)
        Me.flpVentas.Controls.Add(Me.btnSegCan)
        Me.flpVentas.Controls.Add(Me.btnRevisionDeNegocio)
        Me.flpVentas.Controls.Add(Me.btnProyVentas)
        Me.flpVentas.Controls.Add(Me.btnComProyeccion)
        Me.flpVentas.Controls.Add(Me.btnPlanVtaxMes)
        Me.flpVentas.Controls.Add(Me.btnCliSinAsignar)
        Me.flpVentas.Controls.Add(Me.btnClientesMov)
        Me.flpVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpVentas.Location = New System.Drawing.Point(3, 3)
        Me.flpVentas.Name = "flpVentas"
        Me.flpVentas.Size = New System.Drawing.Size(1910, 62)
        Me.flpVentas.TabIndex = 0
        '
        'btnLitrosXZona
        '
        Me.btnLitrosXZona.AutoSize = true
        Me.btnLitrosXZona.BackColor = System.Drawing.Color.White
        Me.btnLitrosXZona.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnLitrosXZona.FlatAppearance.BorderSize = 0
        Me.btnLitrosXZona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLitrosXZona.Image = Global.quadeNia.My.Resources.Resources.zona
        Me.btnLitrosXZona.Location = New System.Drawing.Point(3, 3)
        Me.btnLitrosXZona.Name = "btnLitrosXZona"
        Me.btnLitrosXZona.Size = New System.Drawing.Size(165, 63)
        Me.btnLitrosXZona.TabIndex = 3
        Me.btnLitrosXZona.Text = "Litros por Zona"
        Me.btnLitrosXZona.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnLitrosXZona.UseVisualStyleBackColor = false
        Me.btnLitrosXZona.Visible = false
        '
        'btnLitrosXSucursal
        '
        Me.btnLitrosXSucursal.AutoSize = true
        Me.btnLitrosXSucursal.BackColor = System.Drawing.Color.White
        Me.btnLitrosXSucursal.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnLitrosXSucursal.FlatAppearance.BorderSize = 0
        Me.btnLitrosXSucursal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLitrosXSucursal.Image = Global.quadeNia.My.Resources.Resources.sucursales
        Me.btnLitrosXSucursal.Location = New System.Drawing.Point(174, 3)
        Me.btnLitrosXSucursal.Name = "btnLitrosXSucursal"
        Me.btnLitrosXSucursal.Size = New System.Drawing.Size(165, 63)
        Me.btnLitrosXSucursal.TabIndex = 4
        Me.btnLitrosXSucursal.Text = "Litros por Sucursal"
        Me.btnLitrosXSucursal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnLitrosXSucursal.UseVisualStyleBackColor = false
        '
        'btnLitrosXvendedor
        '
        Me.btnLitrosXvendedor.AutoSize = true
        Me.btnLitrosXvendedor.BackColor = System.Drawing.Color.White
        Me.btnLitrosXvendedor.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnLitrosXvendedor.FlatAppearance.BorderSize = 0
        Me.btnLitrosXvendedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLitrosXvendedor.Image = Global.quadeNia.My.Resources.Resources.vendedor
        Me.btnLitrosXvendedor.Location = New System.Drawing.Point(345, 3)
        Me.btnLitrosXvendedor.Name = "btnLitrosXvendedor"
        Me.btnLitrosXvendedor.Size = New System.Drawing.Size(165, 63)
        Me.btnLitrosXvendedor.TabIndex = 5
        Me.btnLitrosXvendedor.Text = "Litros por vendedor"
        Me.btnLitrosXvendedor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnLitrosXvendedor.UseVisualStyleBackColor = false
        Me.btnLitrosXvendedor.Visible = false
        '
        'btnLitrosXCliente
        '
        Me.btnLitrosXCliente.AutoSize = true
        Me.btnLitrosXCliente.BackColor = System.Drawing.Color.White
        Me.btnLitrosXCliente.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnLitrosXCliente.FlatAppearance.BorderSize = 0
        Me.btnLitrosXCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLitrosXCliente.Image = Global.quadeNia.My.Resources.Resources.Analisis_Cliente
        Me.btnLitrosXCliente.Location = New System.Drawing.Point(516, 3)
        Me.btnLitrosXCliente.Name = "btnLitrosXCliente"
        Me.btnLitrosXCliente.Size = New System.Drawing.Size(165, 63)
        Me.btnLitrosXCliente.TabIndex = 6
        Me.btnLitrosXCliente.Text = "Litros por Cliente"
        Me.btnLitrosXCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnLitrosXCliente.UseVisualStyleBackColor = false
        Me.btnLitrosXCliente.Visible = false
        '
        'btnRepVendedores
        '
        Me.btnRepVendedores.AutoSize = true
        Me.btnRepVendedores.BackColor = System.Drawing.Color.White
        Me.btnRepVendedores.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRepVendedores.FlatAppearance.BorderSize = 0
        Me.btnRepVendedores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRepVendedores.Image = Global.quadeNia.My.Resources.Resources.buscar
        Me.btnRepVendedores.Location = New System.Drawing.Point(687, 3)
        Me.btnRepVendedores.Name = "btnRepVendedores"
        Me.btnRepVendedores.Size = New System.Drawing.Size(165, 63)
        Me.btnRepVendedores.TabIndex = 7
        Me.btnRepVendedores.Text = "Ventas por Dia"
        Me.btnRepVendedores.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRepVendedores.UseVisualStyleBackColor = false
        Me.btnRepVendedores.Visible = false
        '
        'btnPreComision
        '
        Me.btnPreComision.AutoSize = true
        Me.btnPreComision.BackColor = System.Drawing.Color.White
        Me.btnPreComision.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPreComision.FlatAppearance.BorderSize = 0
        Me.btnPreComision.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreComision.Image = Global.quadeNia.My.Resources.Resources.Rebate
        Me.btnPreComision.Location = New System.Drawing.Point(858, 3)
        Me.btnPreComision.Name = "btnPreComision"
        Me.btnPreComision.Size = New System.Drawing.Size(165, 63)
        Me.btnPreComision.TabIndex = 8
        Me.btnPreComision.Text = "Pre Comisiones"
        Me.btnPreComision.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPreComision.UseVisualStyleBackColor = false
        Me.btnPreComision.Visible = false
        '
        'btnSegCan
        '
        Me.btnSegCan.AutoSize = true
        Me.btnSegCan.BackColor = System.Drawing.Color.White
        Me.btnSegCan.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSegCan.FlatAppearance.BorderSize = 0
        Me.btnSegCan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSegCan.Image = Global.quadeNia.My.Resources.Resources.GroupIco
        Me.btnSegCan.Location = New System.Drawing.Point(1029, 3)
        Me.btnSegCan.Name = "btnSegCan"
        Me.btnSegCan.Size = New System.Drawing.Size(170, 63)
        Me.btnSegCan.TabIndex = 9
        Me.btnSegCan.Text = "Segmentos & Canales"
        Me.btnSegCan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSegCan.UseVisualStyleBackColor = false
        Me.btnSegCan.Visible = false
        '
        'btnRevisionDeNegocio
        '
        Me.btnRevisionDeNegocio.AutoSize = true
        Me.btnRevisionDeNegocio.BackColor = System.Drawing.Color.White
        Me.btnRevisionDeNegocio.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRevisionDeNegocio.FlatAppearance.BorderSize = 0
        Me.btnRevisionDeNegocio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRevisionDeNegocio.Image = Global.quadeNia.My.Resources.Resources.Revision_Negocio
        Me.btnRevisionDeNegocio.Location = New System.Drawing.Point(1205, 3)
        Me.btnRevisionDeNegocio.Name = "btnRevisionDeNegocio"
        Me.btnRevisionDeNegocio.Size = New System.Drawing.Size(169, 63)
        Me.btnRevisionDeNegocio.TabIndex = 10
        Me.btnRevisionDeNegocio.Text = "Revision de Negocio"
        Me.btnRevisionDeNegocio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRevisionDeNegocio.UseVisualStyleBackColor = false
        Me.btnRevisionDeNegocio.Visible = false
        '
        'btnProyVentas
        '
        Me.btnProyVentas.AutoSize = true
        Me.btnProyVentas.BackColor = System.Drawing.Color.White
        Me.btnProyVentas.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnProyVentas.FlatAppearance.BorderSize = 0
        Me.btnProyVentas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProyVentas.Image = Global.quadeNia.My.Resources.Resources.proyeccin
        Me.btnProyVentas.Location = New System.Drawing.Point(1380, 3)
        Me.btnProyVentas.Name = "btnProyVentas"
        Me.btnProyVentas.Size = New System.Drawing.Size(178, 63)
        Me.btnProyVentas.TabIndex = 11
        Me.btnProyVentas.Text = "Proyeccion de Ventas"
        Me.btnProyVentas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnProyVentas.UseVisualStyleBackColor = false
        Me.btnProyVentas.Visible = false
        '
        'btnComProyeccion
        '
        Me.btnComProyeccion.AutoSize = true
        Me.btnComProyeccion.BackColor = System.Drawing.Color.White
        Me.btnComProyeccion.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnComProyeccion.FlatAppearance.BorderSize = 0
        Me.btnComProyeccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnComProyeccion.Image = Global.quadeNia.My.Resources.Resources.Text
        Me.btnComProyeccion.Location = New System.Drawing.Point(1564, 3)
        Me.btnComProyeccion.Name = "btnComProyeccion"
        Me.btnComProyeccion.Size = New System.Drawing.Size(197, 63)
        Me.btnComProyeccion.TabIndex = 12
        Me.btnComProyeccion.Text = "Comentarios Proyeccion"
        Me.btnComProyeccion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnComProyeccion.UseVisualStyleBackColor = false
        Me.btnComProyeccion.Visible = false
        '
        'btnPlanVtaxMes
        '
        Me.btnPlanVtaxMes.AutoSize = true
        Me.btnPlanVtaxMes.BackColor = System.Drawing.Color.White
        Me.btnPlanVtaxMes.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPlanVtaxMes.FlatAppearance.BorderSize = 0
        Me.btnPlanVtaxMes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlanVtaxMes.Image = CType(resources.GetObject("btnPlanVtaxMes.Image"),System.Drawing.Image)
        Me.btnPlanVtaxMes.Location = New System.Drawing.Point(3, 72)
        Me.btnPlanVtaxMes.Name = "btnPlanVtaxMes"
        Me.btnPlanVtaxMes.Size = New System.Drawing.Size(165, 63)
        Me.btnPlanVtaxMes.TabIndex = 13
        Me.btnPlanVtaxMes.Text = "Plan Ventas Lts"
        Me.btnPlanVtaxMes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPlanVtaxMes.UseVisualStyleBackColor = false
        Me.btnPlanVtaxMes.Visible = false
        '
        'btnCliSinAsignar
        '
        Me.btnCliSinAsignar.AutoSize = true
        Me.btnCliSinAsignar.BackColor = System.Drawing.Color.White
        Me.btnCliSinAsignar.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCliSinAsignar.FlatAppearance.BorderSize = 0
        Me.btnCliSinAsignar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCliSinAsignar.Image = CType(resources.GetObject("btnCliSinAsignar.Image"),System.Drawing.Image)
        Me.btnCliSinAsignar.Location = New System.Drawing.Point(174, 72)
        Me.btnCliSinAsignar.Name = "btnCliSinAsignar"
        Me.btnCliSinAsignar.Size = New System.Drawing.Size(166, 63)
        Me.btnCliSinAsignar.TabIndex = 14
        Me.btnCliSinAsignar.Text = "Clientes sin Asignar"
        Me.btnCliSinAsignar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCliSinAsignar.UseVisualStyleBackColor = false
        Me.btnCliSinAsignar.Visible = false
        '
        'btnClientesMov
        '
        Me.btnClientesMov.AutoSize = true
        Me.btnClientesMov.BackColor = System.Drawing.Color.White
        Me.btnClientesMov.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnClientesMov.FlatAppearance.BorderSize = 0
        Me.btnClientesMov.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClientesMov.Image = Global.quadeNia.My.Resources.Resources.clientesAddDown
        Me.btnClientesMov.Location = New System.Drawing.Point(346, 72)
        Me.btnClientesMov.Name = "btnClientesMov"
        Me.btnClientesMov.Size = New System.Drawing.Size(228, 63)
        Me.btnClientesMov.TabIndex = 15
        Me.btnClientesMov.Text = "Clientes Perdidos / Ganados"
        Me.btnClientesMov.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClientesMov.UseVisualStyleBackColor = false
        Me.btnClientesMov.Visible = false
        '
        'TabChevron
        '
        Me.TabChevron.Controls.Add(Me.btnRebates)
        Me.TabChevron.Location = New System.Drawing.Point(4, 26)
        Me.TabChevron.Name = "TabChevron"
        Me.TabChevron.Size = New System.Drawing.Size(1916, 68)
        Me.TabChevron.TabIndex = 3
        Me.TabChevron.UseVisualStyleBackColor = true
        '
        'btnRebates
        '
        Me.btnRebates.AutoSize = true
        Me.btnRebates.BackColor = System.Drawing.Color.White
        Me.btnRebates.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRebates.FlatAppearance.BorderSize = 0
        Me.btnRebates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRebates.Image = CType(resources.GetObject("btnRebates.Image"),System.Drawing.Image)
        Me.btnRebates.Location = New System.Drawing.Point(0, 0)
        Me.btnRebates.Name = "btnRebates"
        Me.btnRebates.Size = New System.Drawing.Size(189, 68)
        Me.btnRebates.TabIndex = 3
        Me.btnRebates.Text = "Rebates"
        Me.btnRebates.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRebates.UseVisualStyleBackColor = false
        '
        'TabEEFF
        '
        Me.TabEEFF.Controls.Add(Me.flpEEFF)
        Me.TabEEFF.Location = New System.Drawing.Point(4, 26)
        Me.TabEEFF.Name = "TabEEFF"
        Me.TabEEFF.Size = New System.Drawing.Size(1916, 68)
        Me.TabEEFF.TabIndex = 4
        Me.TabEEFF.UseVisualStyleBackColor = true
        '
        'flpEEFF
        '
        Me.flpEEFF.AutoScroll = true
        Me.flpEEFF.Controls.Add(Me.btnEdoRes)
        Me.flpEEFF.Controls.Add(Me.btnBalGral)
        Me.flpEEFF.Controls.Add(Me.btnEdoOriyApl)
        Me.flpEEFF.Controls.Add(Me.btnGastos)
        Me.flpEEFF.Controls.Add(Me.btnAnaliticas)
        Me.flpEEFF.Controls.Add(Me.btnBalResumido)
        Me.flpEEFF.Controls.Add(Me.btnEdoResVendedores)
        Me.flpEEFF.Controls.Add(Me.btnFlujoEfectivo)
        Me.flpEEFF.Controls.Add(Me.btnEdoResxSuc)
        Me.flpEEFF.Controls.Add(Me.btnEdoResuConsolidado)
        Me.flpEEFF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpEEFF.Location = New System.Drawing.Point(0, 0)
        Me.flpEEFF.Name = "flpEEFF"
        Me.flpEEFF.Size = New System.Drawing.Size(1916, 68)
        Me.flpEEFF.TabIndex = 0
        '
        'btnEdoRes
        '
        Me.btnEdoRes.AutoSize = true
        Me.btnEdoRes.BackColor = System.Drawing.Color.White
        Me.btnEdoRes.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEdoRes.FlatAppearance.BorderSize = 0
        Me.btnEdoRes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEdoRes.Image = CType(resources.GetObject("btnEdoRes.Image"),System.Drawing.Image)
        Me.btnEdoRes.Location = New System.Drawing.Point(3, 3)
        Me.btnEdoRes.Name = "btnEdoRes"
        Me.btnEdoRes.Size = New System.Drawing.Size(165, 81)
        Me.btnEdoRes.TabIndex = 13
        Me.btnEdoRes.Text = "Estado Resultados"
        Me.btnEdoRes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEdoRes.UseVisualStyleBackColor = false
        '
        'btnBalGral
        '
        Me.btnBalGral.AutoSize = true
        Me.btnBalGral.BackColor = System.Drawing.Color.White
        Me.btnBalGral.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBalGral.FlatAppearance.BorderSize = 0
        Me.btnBalGral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBalGral.Image = CType(resources.GetObject("btnBalGral.Image"),System.Drawing.Image)
        Me.btnBalGral.Location = New System.Drawing.Point(174, 3)
        Me.btnBalGral.Name = "btnBalGral"
        Me.btnBalGral.Size = New System.Drawing.Size(165, 81)
        Me.btnBalGral.TabIndex = 14
        Me.btnBalGral.Text = "Balance General"
        Me.btnBalGral.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBalGral.UseVisualStyleBackColor = false
        '
        'btnEdoOriyApl
        '
        Me.btnEdoOriyApl.AutoSize = true
        Me.btnEdoOriyApl.BackColor = System.Drawing.Color.White
        Me.btnEdoOriyApl.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEdoOriyApl.FlatAppearance.BorderSize = 0
        Me.btnEdoOriyApl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEdoOriyApl.Image = CType(resources.GetObject("btnEdoOriyApl.Image"),System.Drawing.Image)
        Me.btnEdoOriyApl.Location = New System.Drawing.Point(345, 3)
        Me.btnEdoOriyApl.Name = "btnEdoOriyApl"
        Me.btnEdoOriyApl.Size = New System.Drawing.Size(168, 81)
        Me.btnEdoOriyApl.TabIndex = 15
        Me.btnEdoOriyApl.Text = "Edo Ori y Aplicacion"
        Me.btnEdoOriyApl.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEdoOriyApl.UseVisualStyleBackColor = false
        '
        'btnGastos
        '
        Me.btnGastos.AutoSize = true
        Me.btnGastos.BackColor = System.Drawing.Color.White
        Me.btnGastos.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnGastos.FlatAppearance.BorderSize = 0
        Me.btnGastos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGastos.Image = CType(resources.GetObject("btnGastos.Image"),System.Drawing.Image)
        Me.btnGastos.Location = New System.Drawing.Point(519, 3)
        Me.btnGastos.Name = "btnGastos"
        Me.btnGastos.Size = New System.Drawing.Size(165, 81)
        Me.btnGastos.TabIndex = 16
        Me.btnGastos.Text = "Gastos"
        Me.btnGastos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGastos.UseVisualStyleBackColor = false
        '
        'btnAnaliticas
        '
        Me.btnAnaliticas.AutoSize = true
        Me.btnAnaliticas.BackColor = System.Drawing.Color.White
        Me.btnAnaliticas.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAnaliticas.FlatAppearance.BorderSize = 0
        Me.btnAnaliticas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnaliticas.Image = CType(resources.GetObject("btnAnaliticas.Image"),System.Drawing.Image)
        Me.btnAnaliticas.Location = New System.Drawing.Point(690, 3)
        Me.btnAnaliticas.Name = "btnAnaliticas"
        Me.btnAnaliticas.Size = New System.Drawing.Size(165, 81)
        Me.btnAnaliticas.TabIndex = 17
        Me.btnAnaliticas.Text = "Analiticas"
        Me.btnAnaliticas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAnaliticas.UseVisualStyleBackColor = false
        '
        'btnBalResumido
        '
        Me.btnBalResumido.AutoSize = true
        Me.btnBalResumido.BackColor = System.Drawing.Color.White
        Me.btnBalResumido.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBalResumido.FlatAppearance.BorderSize = 0
        Me.btnBalResumido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBalResumido.Image = CType(resources.GetObject("btnBalResumido.Image"),System.Drawing.Image)
        Me.btnBalResumido.Location = New System.Drawing.Point(861, 3)
        Me.btnBalResumido.Name = "btnBalResumido"
        Me.btnBalResumido.Size = New System.Drawing.Size(165, 81)
        Me.btnBalResumido.TabIndex = 18
        Me.btnBalResumido.Text = "Balance Resumido"
        Me.btnBalResumido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBalResumido.UseVisualStyleBackColor = false
        '
        'btnEdoResVendedores
        '
        Me.btnEdoResVendedores.AutoSize = true
        Me.btnEdoResVendedores.BackColor = System.Drawing.Color.White
        Me.btnEdoResVendedores.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEdoResVendedores.FlatAppearance.BorderSize = 0
        Me.btnEdoResVendedores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEdoResVendedores.Image = CType(resources.GetObject("btnEdoResVendedores.Image"),System.Drawing.Image)
        Me.btnEdoResVendedores.Location = New System.Drawing.Point(1032, 3)
        Me.btnEdoResVendedores.Name = "btnEdoResVendedores"
        Me.btnEdoResVendedores.Size = New System.Drawing.Size(165, 81)
        Me.btnEdoResVendedores.TabIndex = 19
        Me.btnEdoResVendedores.Text = "Edo. vendedores"
        Me.btnEdoResVendedores.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEdoResVendedores.UseVisualStyleBackColor = false
        '
        'btnFlujoEfectivo
        '
        Me.btnFlujoEfectivo.AutoSize = true
        Me.btnFlujoEfectivo.BackColor = System.Drawing.Color.White
        Me.btnFlujoEfectivo.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnFlujoEfectivo.FlatAppearance.BorderSize = 0
        Me.btnFlujoEfectivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFlujoEfectivo.Image = CType(resources.GetObject("btnFlujoEfectivo.Image"),System.Drawing.Image)
        Me.btnFlujoEfectivo.Location = New System.Drawing.Point(1203, 3)
        Me.btnFlujoEfectivo.Name = "btnFlujoEfectivo"
        Me.btnFlujoEfectivo.Size = New System.Drawing.Size(165, 81)
        Me.btnFlujoEfectivo.TabIndex = 20
        Me.btnFlujoEfectivo.Text = "Flujo Efectivo"
        Me.btnFlujoEfectivo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnFlujoEfectivo.UseVisualStyleBackColor = false
        '
        'btnEdoResxSuc
        '
        Me.btnEdoResxSuc.AutoSize = true
        Me.btnEdoResxSuc.BackColor = System.Drawing.Color.White
        Me.btnEdoResxSuc.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEdoResxSuc.FlatAppearance.BorderSize = 0
        Me.btnEdoResxSuc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEdoResxSuc.Image = CType(resources.GetObject("btnEdoResxSuc.Image"),System.Drawing.Image)
        Me.btnEdoResxSuc.Location = New System.Drawing.Point(1374, 3)
        Me.btnEdoResxSuc.Name = "btnEdoResxSuc"
        Me.btnEdoResxSuc.Size = New System.Drawing.Size(165, 81)
        Me.btnEdoResxSuc.TabIndex = 21
        Me.btnEdoResxSuc.Text = "Edo Res x Sucursal"
        Me.btnEdoResxSuc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEdoResxSuc.UseVisualStyleBackColor = false
        '
        'btnEdoResuConsolidado
        '
        Me.btnEdoResuConsolidado.AutoSize = true
        Me.btnEdoResuConsolidado.BackColor = System.Drawing.Color.White
        Me.btnEdoResuConsolidado.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEdoResuConsolidado.FlatAppearance.BorderSize = 0
        Me.btnEdoResuConsolidado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEdoResuConsolidado.Image = CType(resources.GetObject("btnEdoResuConsolidado.Image"),System.Drawing.Image)
        Me.btnEdoResuConsolidado.Location = New System.Drawing.Point(1545, 3)
        Me.btnEdoResuConsolidado.Name = "btnEdoResuConsolidado"
        Me.btnEdoResuConsolidado.Size = New System.Drawing.Size(175, 81)
        Me.btnEdoResuConsolidado.TabIndex = 22
        Me.btnEdoResuConsolidado.Text = "Edo Res Consolidado"
        Me.btnEdoResuConsolidado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEdoResuConsolidado.UseVisualStyleBackColor = false
        '
        'TabLogistica
        '
        Me.TabLogistica.Controls.Add(Me.Button5)
        Me.TabLogistica.Controls.Add(Me.Button4)
        Me.TabLogistica.Controls.Add(Me.btnGlobales)
        Me.TabLogistica.Controls.Add(Me.Button3)
        Me.TabLogistica.Controls.Add(Me.Button2)
        Me.TabLogistica.Controls.Add(Me.Button1)
        Me.TabLogistica.Controls.Add(Me.btnTiemposReparto)
        Me.TabLogistica.Controls.Add(Me.btnCostosReparto)
        Me.TabLogistica.Location = New System.Drawing.Point(4, 26)
        Me.TabLogistica.Name = "TabLogistica"
        Me.TabLogistica.Size = New System.Drawing.Size(1916, 68)
        Me.TabLogistica.TabIndex = 5
        Me.TabLogistica.UseVisualStyleBackColor = true
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Image = Global.quadeNia.My.Resources.Resources.Iconic_e06f_18__32
        Me.Button5.Location = New System.Drawing.Point(1323, 0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(189, 68)
        Me.Button5.TabIndex = 19
        Me.Button5.Text = "Dashboard x Sucursal"
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button5.UseVisualStyleBackColor = false
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = Global.quadeNia.My.Resources.Resources.Iconic_e028_61__32
        Me.Button4.Location = New System.Drawing.Point(1134, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(189, 68)
        Me.Button4.TabIndex = 18
        Me.Button4.Text = "Dashboard"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseVisualStyleBackColor = false
        '
        'btnGlobales
        '
        Me.btnGlobales.BackColor = System.Drawing.Color.White
        Me.btnGlobales.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnGlobales.FlatAppearance.BorderSize = 0
        Me.btnGlobales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGlobales.Image = Global.quadeNia.My.Resources.Resources.Iconic_e06c_9__32
        Me.btnGlobales.Location = New System.Drawing.Point(945, 0)
        Me.btnGlobales.Name = "btnGlobales"
        Me.btnGlobales.Size = New System.Drawing.Size(189, 68)
        Me.btnGlobales.TabIndex = 17
        Me.btnGlobales.Text = "Tiempos Globales"
        Me.btnGlobales.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGlobales.UseVisualStyleBackColor = false
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = Global.quadeNia.My.Resources.Resources.Iconic_2605_99__32
        Me.Button3.Location = New System.Drawing.Point(756, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(189, 68)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "SL"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = false
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = Global.quadeNia.My.Resources.Resources.Iconic_e027_62__32
        Me.Button2.Location = New System.Drawing.Point(567, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(189, 68)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Value Fill Rate"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = false
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = Global.quadeNia.My.Resources.Resources.Iconic_2764_86__32
        Me.Button1.Location = New System.Drawing.Point(378, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(189, 68)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Fill Rate"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = false
        '
        'btnTiemposReparto
        '
        Me.btnTiemposReparto.BackColor = System.Drawing.Color.White
        Me.btnTiemposReparto.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTiemposReparto.FlatAppearance.BorderSize = 0
        Me.btnTiemposReparto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTiemposReparto.Image = CType(resources.GetObject("btnTiemposReparto.Image"),System.Drawing.Image)
        Me.btnTiemposReparto.Location = New System.Drawing.Point(189, 0)
        Me.btnTiemposReparto.Name = "btnTiemposReparto"
        Me.btnTiemposReparto.Size = New System.Drawing.Size(189, 68)
        Me.btnTiemposReparto.TabIndex = 13
        Me.btnTiemposReparto.Text = "Tiempos Reparto"
        Me.btnTiemposReparto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnTiemposReparto.UseVisualStyleBackColor = false
        '
        'btnCostosReparto
        '
        Me.btnCostosReparto.BackColor = System.Drawing.Color.White
        Me.btnCostosReparto.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCostosReparto.FlatAppearance.BorderSize = 0
        Me.btnCostosReparto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCostosReparto.Image = CType(resources.GetObject("btnCostosReparto.Image"),System.Drawing.Image)
        Me.btnCostosReparto.Location = New System.Drawing.Point(0, 0)
        Me.btnCostosReparto.Name = "btnCostosReparto"
        Me.btnCostosReparto.Size = New System.Drawing.Size(189, 68)
        Me.btnCostosReparto.TabIndex = 12
        Me.btnCostosReparto.Text = "Costos Reparto"
        Me.btnCostosReparto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCostosReparto.UseVisualStyleBackColor = false
        '
        'TabActFijos
        '
        Me.TabActFijos.Controls.Add(Me.btnGastosActFijos)
        Me.TabActFijos.Controls.Add(Me.btnActFijos)
        Me.TabActFijos.Controls.Add(Me.btnRendimientoVehiculo)
        Me.TabActFijos.Location = New System.Drawing.Point(4, 26)
        Me.TabActFijos.Name = "TabActFijos"
        Me.TabActFijos.Size = New System.Drawing.Size(1916, 68)
        Me.TabActFijos.TabIndex = 6
        Me.TabActFijos.UseVisualStyleBackColor = true
        '
        'btnGastosActFijos
        '
        Me.btnGastosActFijos.BackColor = System.Drawing.Color.White
        Me.btnGastosActFijos.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnGastosActFijos.FlatAppearance.BorderSize = 0
        Me.btnGastosActFijos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGastosActFijos.Image = Global.quadeNia.My.Resources.Resources.Litros
        Me.btnGastosActFijos.Location = New System.Drawing.Point(378, 0)
        Me.btnGastosActFijos.Name = "btnGastosActFijos"
        Me.btnGastosActFijos.Size = New System.Drawing.Size(189, 68)
        Me.btnGastosActFijos.TabIndex = 17
        Me.btnGastosActFijos.Text = "Gastos"
        Me.btnGastosActFijos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGastosActFijos.UseVisualStyleBackColor = false
        '
        'btnActFijos
        '
        Me.btnActFijos.BackColor = System.Drawing.Color.White
        Me.btnActFijos.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnActFijos.FlatAppearance.BorderSize = 0
        Me.btnActFijos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActFijos.Image = CType(resources.GetObject("btnActFijos.Image"),System.Drawing.Image)
        Me.btnActFijos.Location = New System.Drawing.Point(189, 0)
        Me.btnActFijos.Name = "btnActFijos"
        Me.btnActFijos.Size = New System.Drawing.Size(189, 68)
        Me.btnActFijos.TabIndex = 16
        Me.btnActFijos.Text = "Activos Fijos"
        Me.btnActFijos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnActFijos.UseVisualStyleBackColor = false
        '
        'btnRendimientoVehiculo
        '
        Me.btnRendimientoVehiculo.BackColor = System.Drawing.Color.White
        Me.btnRendimientoVehiculo.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRendimientoVehiculo.FlatAppearance.BorderSize = 0
        Me.btnRendimientoVehiculo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRendimientoVehiculo.Image = Global.quadeNia.My.Resources.Resources.Blue_Bug
        Me.btnRendimientoVehiculo.Location = New System.Drawing.Point(0, 0)
        Me.btnRendimientoVehiculo.Name = "btnRendimientoVehiculo"
        Me.btnRendimientoVehiculo.Size = New System.Drawing.Size(189, 68)
        Me.btnRendimientoVehiculo.TabIndex = 15
        Me.btnRendimientoVehiculo.Text = "Rendimiento Vehiculos"
        Me.btnRendimientoVehiculo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRendimientoVehiculo.UseVisualStyleBackColor = false
        '
        'TabDashBoard
        '
        Me.TabDashBoard.Controls.Add(Me.btnDashLog)
        Me.TabDashBoard.Controls.Add(Me.btnDashAdmon)
        Me.TabDashBoard.Controls.Add(Me.btnDashVentas)
        Me.TabDashBoard.Location = New System.Drawing.Point(4, 26)
        Me.TabDashBoard.Name = "TabDashBoard"
        Me.TabDashBoard.Size = New System.Drawing.Size(1916, 68)
        Me.TabDashBoard.TabIndex = 7
        Me.TabDashBoard.UseVisualStyleBackColor = true
        '
        'btnDashLog
        '
        Me.btnDashLog.BackColor = System.Drawing.Color.White
        Me.btnDashLog.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDashLog.FlatAppearance.BorderSize = 0
        Me.btnDashLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDashLog.Image = CType(resources.GetObject("btnDashLog.Image"),System.Drawing.Image)
        Me.btnDashLog.Location = New System.Drawing.Point(378, 0)
        Me.btnDashLog.Name = "btnDashLog"
        Me.btnDashLog.Size = New System.Drawing.Size(189, 68)
        Me.btnDashLog.TabIndex = 19
        Me.btnDashLog.Text = "Consultas Usuarios"
        Me.btnDashLog.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDashLog.UseVisualStyleBackColor = false
        '
        'btnDashAdmon
        '
        Me.btnDashAdmon.BackColor = System.Drawing.Color.White
        Me.btnDashAdmon.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDashAdmon.FlatAppearance.BorderSize = 0
        Me.btnDashAdmon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDashAdmon.Image = CType(resources.GetObject("btnDashAdmon.Image"),System.Drawing.Image)
        Me.btnDashAdmon.Location = New System.Drawing.Point(189, 0)
        Me.btnDashAdmon.Name = "btnDashAdmon"
        Me.btnDashAdmon.Size = New System.Drawing.Size(189, 68)
        Me.btnDashAdmon.TabIndex = 18
        Me.btnDashAdmon.Text = "Admon"
        Me.btnDashAdmon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDashAdmon.UseVisualStyleBackColor = false
        '
        'btnDashVentas
        '
        Me.btnDashVentas.BackColor = System.Drawing.Color.White
        Me.btnDashVentas.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDashVentas.FlatAppearance.BorderSize = 0
        Me.btnDashVentas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDashVentas.Image = CType(resources.GetObject("btnDashVentas.Image"),System.Drawing.Image)
        Me.btnDashVentas.Location = New System.Drawing.Point(0, 0)
        Me.btnDashVentas.Name = "btnDashVentas"
        Me.btnDashVentas.Size = New System.Drawing.Size(189, 68)
        Me.btnDashVentas.TabIndex = 17
        Me.btnDashVentas.Text = "Ventas"
        Me.btnDashVentas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDashVentas.UseVisualStyleBackColor = false
        '
        'TabRH
        '
        Me.TabRH.Controls.Add(Me.btnAsistencias)
        Me.TabRH.Location = New System.Drawing.Point(4, 26)
        Me.TabRH.Name = "TabRH"
        Me.TabRH.Size = New System.Drawing.Size(1916, 68)
        Me.TabRH.TabIndex = 8
        Me.TabRH.UseVisualStyleBackColor = true
        '
        'btnAsistencias
        '
        Me.btnAsistencias.BackColor = System.Drawing.Color.White
        Me.btnAsistencias.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAsistencias.FlatAppearance.BorderSize = 0
        Me.btnAsistencias.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAsistencias.Image = CType(resources.GetObject("btnAsistencias.Image"),System.Drawing.Image)
        Me.btnAsistencias.Location = New System.Drawing.Point(0, 0)
        Me.btnAsistencias.Name = "btnAsistencias"
        Me.btnAsistencias.Size = New System.Drawing.Size(189, 68)
        Me.btnAsistencias.TabIndex = 20
        Me.btnAsistencias.Text = "Asistencias"
        Me.btnAsistencias.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAsistencias.UseVisualStyleBackColor = false
        '
        'pnlFormas
        '
        Me.pnlFormas.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlFormas.BackColor = System.Drawing.Color.White
        Me.pnlFormas.Controls.Add(Me.pnlEEFF)
        Me.pnlFormas.Controls.Add(Me.pnlRh)
        Me.pnlFormas.Controls.Add(Me.pnlDashboard)
        Me.pnlFormas.Controls.Add(Me.pnlActFijos)
        Me.pnlFormas.Controls.Add(Me.pnlLogistica)
        Me.pnlFormas.Controls.Add(Me.pnlChevron)
        Me.pnlFormas.Controls.Add(Me.pnlVentas)
        Me.pnlFormas.Controls.Add(Me.pnlCartera)
        Me.pnlFormas.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFormas.Location = New System.Drawing.Point(0, 0)
        Me.pnlFormas.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlFormas.Name = "pnlFormas"
        Me.pnlFormas.Size = New System.Drawing.Size(1924, 56)
        Me.pnlFormas.TabIndex = 61
        '
        'pnlEEFF
        '
        Me.pnlEEFF.AutoSize = true
        Me.pnlEEFF.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlEEFF.Controls.Add(Me.SelectTabEEFF)
        Me.pnlEEFF.Controls.Add(Me.btnTabEEFF)
        Me.pnlEEFF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlEEFF.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlEEFF.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.pnlEEFF.Location = New System.Drawing.Point(1155, 0)
        Me.pnlEEFF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlEEFF.Name = "pnlEEFF"
        Me.pnlEEFF.Size = New System.Drawing.Size(165, 56)
        Me.pnlEEFF.TabIndex = 41
        '
        'SelectTabEEFF
        '
        Me.SelectTabEEFF.BackColor = System.Drawing.Color.Transparent
        Me.SelectTabEEFF.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SelectTabEEFF.Location = New System.Drawing.Point(0, 46)
        Me.SelectTabEEFF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SelectTabEEFF.Name = "SelectTabEEFF"
        Me.SelectTabEEFF.Size = New System.Drawing.Size(165, 10)
        Me.SelectTabEEFF.TabIndex = 31
        '
        'btnTabEEFF
        '
        Me.btnTabEEFF.AutoSize = true
        Me.btnTabEEFF.BackColor = System.Drawing.Color.Transparent
        Me.btnTabEEFF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTabEEFF.FlatAppearance.BorderSize = 0
        Me.btnTabEEFF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTabEEFF.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnTabEEFF.ForeColor = System.Drawing.SystemColors.Highlight
        Me.btnTabEEFF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTabEEFF.Location = New System.Drawing.Point(0, 0)
        Me.btnTabEEFF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTabEEFF.Name = "btnTabEEFF"
        Me.btnTabEEFF.Size = New System.Drawing.Size(165, 56)
        Me.btnTabEEFF.TabIndex = 29
        Me.btnTabEEFF.Text = "Estados Financieros"
        Me.btnTabEEFF.UseVisualStyleBackColor = false
        Me.btnTabEEFF.Visible = false
        '
        'pnlRh
        '
        Me.pnlRh.AutoSize = true
        Me.pnlRh.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlRh.Controls.Add(Me.SelectTabRH)
        Me.pnlRh.Controls.Add(Me.btnTabRH)
        Me.pnlRh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlRh.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlRh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.pnlRh.Location = New System.Drawing.Point(990, 0)
        Me.pnlRh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlRh.Name = "pnlRh"
        Me.pnlRh.Size = New System.Drawing.Size(165, 56)
        Me.pnlRh.TabIndex = 40
        '
        'SelectTabRH
        '
        Me.SelectTabRH.BackColor = System.Drawing.Color.Transparent
        Me.SelectTabRH.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SelectTabRH.Location = New System.Drawing.Point(0, 46)
        Me.SelectTabRH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SelectTabRH.Name = "SelectTabRH"
        Me.SelectTabRH.Size = New System.Drawing.Size(165, 10)
        Me.SelectTabRH.TabIndex = 31
        '
        'btnTabRH
        '
        Me.btnTabRH.AutoSize = true
        Me.btnTabRH.BackColor = System.Drawing.Color.Transparent
        Me.btnTabRH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTabRH.FlatAppearance.BorderSize = 0
        Me.btnTabRH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTabRH.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnTabRH.ForeColor = System.Drawing.SystemColors.Highlight
        Me.btnTabRH.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTabRH.Location = New System.Drawing.Point(0, 0)
        Me.btnTabRH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTabRH.Name = "btnTabRH"
        Me.btnTabRH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnTabRH.Size = New System.Drawing.Size(165, 56)
        Me.btnTabRH.TabIndex = 29
        Me.btnTabRH.Text = "RH"
        Me.btnTabRH.UseVisualStyleBackColor = false
        Me.btnTabRH.Visible = false
        '
        'pnlDashboard
        '
        Me.pnlDashboard.AutoSize = true
        Me.pnlDashboard.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlDashboard.Controls.Add(Me.SelectTabDash)
        Me.pnlDashboard.Controls.Add(Me.btnTabDash)
        Me.pnlDashboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlDashboard.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDashboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.pnlDashboard.Location = New System.Drawing.Point(825, 0)
        Me.pnlDashboard.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlDashboard.Name = "pnlDashboard"
        Me.pnlDashboard.Size = New System.Drawing.Size(165, 56)
        Me.pnlDashboard.TabIndex = 39
        '
        'SelectTabDash
        '
        Me.SelectTabDash.BackColor = System.Drawing.Color.Transparent
        Me.SelectTabDash.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SelectTabDash.Location = New System.Drawing.Point(0, 46)
        Me.SelectTabDash.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SelectTabDash.Name = "SelectTabDash"
        Me.SelectTabDash.Size = New System.Drawing.Size(165, 10)
        Me.SelectTabDash.TabIndex = 31
        '
        'btnTabDash
        '
        Me.btnTabDash.AutoSize = true
        Me.btnTabDash.BackColor = System.Drawing.Color.Transparent
        Me.btnTabDash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTabDash.FlatAppearance.BorderSize = 0
        Me.btnTabDash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTabDash.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnTabDash.ForeColor = System.Drawing.SystemColors.Highlight
        Me.btnTabDash.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTabDash.Location = New System.Drawing.Point(0, 0)
        Me.btnTabDash.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTabDash.Name = "btnTabDash"
        Me.btnTabDash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnTabDash.Size = New System.Drawing.Size(165, 56)
        Me.btnTabDash.TabIndex = 29
        Me.btnTabDash.Text = "Dashboards"
        Me.btnTabDash.UseVisualStyleBackColor = false
        Me.btnTabDash.Visible = false
        '
        'pnlActFijos
        '
        Me.pnlActFijos.Controls.Add(Me.SelectTabActFijos)
        Me.pnlActFijos.Controls.Add(Me.btnTabActFijos)
        Me.pnlActFijos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlActFijos.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlActFijos.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.pnlActFijos.Location = New System.Drawing.Point(660, 0)
        Me.pnlActFijos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlActFijos.Name = "pnlActFijos"
        Me.pnlActFijos.Size = New System.Drawing.Size(165, 56)
        Me.pnlActFijos.TabIndex = 38
        '
        'SelectTabActFijos
        '
        Me.SelectTabActFijos.BackColor = System.Drawing.Color.Transparent
        Me.SelectTabActFijos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SelectTabActFijos.Location = New System.Drawing.Point(0, 46)
        Me.SelectTabActFijos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SelectTabActFijos.Name = "SelectTabActFijos"
        Me.SelectTabActFijos.Size = New System.Drawing.Size(165, 10)
        Me.SelectTabActFijos.TabIndex = 31
        '
        'btnTabActFijos
        '
        Me.btnTabActFijos.AutoSize = true
        Me.btnTabActFijos.BackColor = System.Drawing.Color.Transparent
        Me.btnTabActFijos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTabActFijos.FlatAppearance.BorderSize = 0
        Me.btnTabActFijos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTabActFijos.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnTabActFijos.ForeColor = System.Drawing.SystemColors.Highlight
        Me.btnTabActFijos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTabActFijos.Location = New System.Drawing.Point(0, 0)
        Me.btnTabActFijos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTabActFijos.Name = "btnTabActFijos"
        Me.btnTabActFijos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnTabActFijos.Size = New System.Drawing.Size(165, 56)
        Me.btnTabActFijos.TabIndex = 29
        Me.btnTabActFijos.Text = "Act. Fijos"
        Me.btnTabActFijos.UseVisualStyleBackColor = false
        Me.btnTabActFijos.Visible = false
        '
        'pnlLogistica
        '
        Me.pnlLogistica.Controls.Add(Me.SelectTabLogistica)
        Me.pnlLogistica.Controls.Add(Me.btnTabLogistica)
        Me.pnlLogistica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlLogistica.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLogistica.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.pnlLogistica.Location = New System.Drawing.Point(495, 0)
        Me.pnlLogistica.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlLogistica.Name = "pnlLogistica"
        Me.pnlLogistica.Size = New System.Drawing.Size(165, 56)
        Me.pnlLogistica.TabIndex = 37
        '
        'SelectTabLogistica
        '
        Me.SelectTabLogistica.BackColor = System.Drawing.Color.Transparent
        Me.SelectTabLogistica.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SelectTabLogistica.Location = New System.Drawing.Point(0, 46)
        Me.SelectTabLogistica.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SelectTabLogistica.Name = "SelectTabLogistica"
        Me.SelectTabLogistica.Size = New System.Drawing.Size(165, 10)
        Me.SelectTabLogistica.TabIndex = 31
        '
        'btnTabLogistica
        '
        Me.btnTabLogistica.AutoSize = true
        Me.btnTabLogistica.BackColor = System.Drawing.Color.Transparent
        Me.btnTabLogistica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTabLogistica.FlatAppearance.BorderSize = 0
        Me.btnTabLogistica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTabLogistica.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnTabLogistica.ForeColor = System.Drawing.SystemColors.Highlight
        Me.btnTabLogistica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTabLogistica.Location = New System.Drawing.Point(0, 0)
        Me.btnTabLogistica.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTabLogistica.Name = "btnTabLogistica"
        Me.btnTabLogistica.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnTabLogistica.Size = New System.Drawing.Size(165, 56)
        Me.btnTabLogistica.TabIndex = 29
        Me.btnTabLogistica.Text = "Logistica"
        Me.btnTabLogistica.UseVisualStyleBackColor = false
        Me.btnTabLogistica.Visible = false
        '
        'pnlChevron
        '
        Me.pnlChevron.Controls.Add(Me.SelectTabChevron)
        Me.pnlChevron.Controls.Add(Me.btnTabChevron)
        Me.pnlChevron.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlChevron.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlChevron.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.pnlChevron.Location = New System.Drawing.Point(330, 0)
        Me.pnlChevron.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlChevron.Name = "pnlChevron"
        Me.pnlChevron.Size = New System.Drawing.Size(165, 56)
        Me.pnlChevron.TabIndex = 35
        '
        'SelectTabChevron
        '
        Me.SelectTabChevron.BackColor = System.Drawing.Color.Transparent
        Me.SelectTabChevron.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SelectTabChevron.Location = New System.Drawing.Point(0, 46)
        Me.SelectTabChevron.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SelectTabChevron.Name = "SelectTabChevron"
        Me.SelectTabChevron.Size = New System.Drawing.Size(165, 10)
        Me.SelectTabChevron.TabIndex = 31
        '
        'btnTabChevron
        '
        Me.btnTabChevron.AutoSize = true
        Me.btnTabChevron.BackColor = System.Drawing.Color.Transparent
        Me.btnTabChevron.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTabChevron.FlatAppearance.BorderSize = 0
        Me.btnTabChevron.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTabChevron.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnTabChevron.ForeColor = System.Drawing.SystemColors.Highlight
        Me.btnTabChevron.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTabChevron.Location = New System.Drawing.Point(0, 0)
        Me.btnTabChevron.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTabChevron.Name = "btnTabChevron"
        Me.btnTabChevron.Size = New System.Drawing.Size(165, 56)
        Me.btnTabChevron.TabIndex = 29
        Me.btnTabChevron.Text = "Chevron"
        Me.btnTabChevron.UseVisualStyleBackColor = false
        Me.btnTabChevron.Visible = false
        '
        'pnlVentas
        '
        Me.pnlVentas.Controls.Add(Me.SelectTabVentas)
        Me.pnlVentas.Controls.Add(Me.btnTabVentas)
        Me.pnlVentas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlVentas.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.pnlVentas.Location = New System.Drawing.Point(165, 0)
        Me.pnlVentas.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlVentas.Name = "pnlVentas"
        Me.pnlVentas.Size = New System.Drawing.Size(165, 56)
        Me.pnlVentas.TabIndex = 33
        '
        'SelectTabVentas
        '
        Me.SelectTabVentas.BackColor = System.Drawing.Color.Transparent
        Me.SelectTabVentas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SelectTabVentas.Location = New System.Drawing.Point(0, 46)
        Me.SelectTabVentas.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SelectTabVentas.Name = "SelectTabVentas"
        Me.SelectTabVentas.Size = New System.Drawing.Size(165, 10)
        Me.SelectTabVentas.TabIndex = 31
        '
        'btnTabVentas
        '
        Me.btnTabVentas.AutoSize = true
        Me.btnTabVentas.BackColor = System.Drawing.Color.Transparent
        Me.btnTabVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTabVentas.FlatAppearance.BorderSize = 0
        Me.btnTabVentas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTabVentas.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnTabVentas.ForeColor = System.Drawing.SystemColors.Highlight
        Me.btnTabVentas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTabVentas.Location = New System.Drawing.Point(0, 0)
        Me.btnTabVentas.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTabVentas.Name = "btnTabVentas"
        Me.btnTabVentas.Size = New System.Drawing.Size(165, 56)
        Me.btnTabVentas.TabIndex = 29
        Me.btnTabVentas.Text = "Ventas"
        Me.btnTabVentas.UseVisualStyleBackColor = false
        '
        'pnlCartera
        '
        Me.pnlCartera.Controls.Add(Me.SelectTabCartera)
        Me.pnlCartera.Controls.Add(Me.btnTabCartera)
        Me.pnlCartera.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlCartera.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCartera.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.pnlCartera.Location = New System.Drawing.Point(0, 0)
        Me.pnlCartera.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlCartera.Name = "pnlCartera"
        Me.pnlCartera.Size = New System.Drawing.Size(165, 56)
        Me.pnlCartera.TabIndex = 32
        '
        'SelectTabCartera
        '
        Me.SelectTabCartera.BackColor = System.Drawing.SystemColors.Highlight
        Me.SelectTabCartera.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SelectTabCartera.Location = New System.Drawing.Point(0, 46)
        Me.SelectTabCartera.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SelectTabCartera.Name = "SelectTabCartera"
        Me.SelectTabCartera.Size = New System.Drawing.Size(165, 10)
        Me.SelectTabCartera.TabIndex = 31
        '
        'btnTabCartera
        '
        Me.btnTabCartera.AutoSize = true
        Me.btnTabCartera.BackColor = System.Drawing.Color.Transparent
        Me.btnTabCartera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTabCartera.FlatAppearance.BorderSize = 0
        Me.btnTabCartera.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTabCartera.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnTabCartera.ForeColor = System.Drawing.SystemColors.Highlight
        Me.btnTabCartera.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTabCartera.Location = New System.Drawing.Point(0, 0)
        Me.btnTabCartera.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTabCartera.Name = "btnTabCartera"
        Me.btnTabCartera.Size = New System.Drawing.Size(165, 56)
        Me.btnTabCartera.TabIndex = 29
        Me.btnTabCartera.Text = "Cartera"
        Me.btnTabCartera.UseVisualStyleBackColor = false
        Me.btnTabCartera.Visible = false
        '
        'MdiPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 17!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1924, 744)
        Me.Controls.Add(Me.TabContainerPrincipal)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.StatusStrip)
        Me.DoubleBuffered = true
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.IsMdiContainer = true
        Me.KeyPreview = true
        Me.Name = "MdiPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ERP_CONTROL_EAGLE"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(false)
        Me.StatusStrip.PerformLayout
        Me.pnlHeader.ResumeLayout(false)
        Me.SSTab.ResumeLayout(false)
        Me.TabCartera.ResumeLayout(false)
        Me.TabVentas.ResumeLayout(false)
        Me.flpVentas.ResumeLayout(false)
        Me.flpVentas.PerformLayout
        Me.TabChevron.ResumeLayout(false)
        Me.TabChevron.PerformLayout
        Me.TabEEFF.ResumeLayout(false)
        Me.flpEEFF.ResumeLayout(false)
        Me.flpEEFF.PerformLayout
        Me.TabLogistica.ResumeLayout(false)
        Me.TabActFijos.ResumeLayout(false)
        Me.TabDashBoard.ResumeLayout(false)
        Me.TabRH.ResumeLayout(false)
        Me.pnlFormas.ResumeLayout(false)
        Me.pnlFormas.PerformLayout
        Me.pnlEEFF.ResumeLayout(false)
        Me.pnlEEFF.PerformLayout
        Me.pnlRh.ResumeLayout(false)
        Me.pnlRh.PerformLayout
        Me.pnlDashboard.ResumeLayout(false)
        Me.pnlDashboard.PerformLayout
        Me.pnlActFijos.ResumeLayout(false)
        Me.pnlActFijos.PerformLayout
        Me.pnlLogistica.ResumeLayout(false)
        Me.pnlLogistica.PerformLayout
        Me.pnlChevron.ResumeLayout(false)
        Me.pnlChevron.PerformLayout
        Me.pnlVentas.ResumeLayout(false)
        Me.pnlVentas.PerformLayout
        Me.pnlCartera.ResumeLayout(false)
        Me.pnlCartera.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents btnIncidencia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnCambiarPass As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblUsuario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTituloAplicacion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblCopyright As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblVersionApp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabContainerPrincipal As MdiTabControl.TabControl
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabCartera As System.Windows.Forms.TabPage
    Friend WithEvents btnAnalisisCliente As System.Windows.Forms.Button
    Friend WithEvents btnSaldoxCliente As System.Windows.Forms.Button
    Friend WithEvents TabVentas As System.Windows.Forms.TabPage
    Friend WithEvents TabChevron As System.Windows.Forms.TabPage
    Friend WithEvents btnRebates As System.Windows.Forms.Button
    Friend WithEvents TabEEFF As System.Windows.Forms.TabPage
    Friend WithEvents TabLogistica As System.Windows.Forms.TabPage
    Friend WithEvents btnTiemposReparto As System.Windows.Forms.Button
    Friend WithEvents btnCostosReparto As System.Windows.Forms.Button
    Friend WithEvents TabActFijos As System.Windows.Forms.TabPage
    Friend WithEvents btnActFijos As System.Windows.Forms.Button
    Friend WithEvents btnRendimientoVehiculo As System.Windows.Forms.Button
    Friend WithEvents TabDashBoard As System.Windows.Forms.TabPage
    Friend WithEvents btnDashLog As System.Windows.Forms.Button
    Friend WithEvents btnDashAdmon As System.Windows.Forms.Button
    Friend WithEvents btnDashVentas As System.Windows.Forms.Button
    Friend WithEvents TabRH As System.Windows.Forms.TabPage
    Friend WithEvents pnlFormas As System.Windows.Forms.Panel
    Friend WithEvents pnlEEFF As System.Windows.Forms.Panel
    Friend WithEvents SelectTabEEFF As System.Windows.Forms.Panel
    Friend WithEvents btnTabEEFF As System.Windows.Forms.Button
    Friend WithEvents pnlRh As System.Windows.Forms.Panel
    Friend WithEvents SelectTabRH As System.Windows.Forms.Panel
    Friend WithEvents btnTabRH As System.Windows.Forms.Button
    Friend WithEvents pnlDashboard As System.Windows.Forms.Panel
    Friend WithEvents SelectTabDash As System.Windows.Forms.Panel
    Friend WithEvents btnTabDash As System.Windows.Forms.Button
    Friend WithEvents pnlActFijos As System.Windows.Forms.Panel
    Friend WithEvents SelectTabActFijos As System.Windows.Forms.Panel
    Friend WithEvents btnTabActFijos As System.Windows.Forms.Button
    Friend WithEvents pnlLogistica As System.Windows.Forms.Panel
    Friend WithEvents SelectTabLogistica As System.Windows.Forms.Panel
    Friend WithEvents btnTabLogistica As System.Windows.Forms.Button
    Friend WithEvents pnlChevron As System.Windows.Forms.Panel
    Friend WithEvents SelectTabChevron As System.Windows.Forms.Panel
    Friend WithEvents btnTabChevron As System.Windows.Forms.Button
    Friend WithEvents pnlVentas As System.Windows.Forms.Panel
    Friend WithEvents SelectTabVentas As System.Windows.Forms.Panel
    Friend WithEvents btnTabVentas As System.Windows.Forms.Button
    Friend WithEvents pnlCartera As System.Windows.Forms.Panel
    Friend WithEvents SelectTabCartera As System.Windows.Forms.Panel
    Friend WithEvents btnTabCartera As System.Windows.Forms.Button
    Friend WithEvents btnGastosActFijos As System.Windows.Forms.Button
    Friend WithEvents flpVentas As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnAsistencias As System.Windows.Forms.Button
    Friend WithEvents btnLitrosXZona As System.Windows.Forms.Button
    Friend WithEvents btnLitrosXSucursal As System.Windows.Forms.Button
    Friend WithEvents btnLitrosXvendedor As System.Windows.Forms.Button
    Friend WithEvents btnLitrosXCliente As System.Windows.Forms.Button
    Friend WithEvents btnRepVendedores As System.Windows.Forms.Button
    Friend WithEvents btnPreComision As System.Windows.Forms.Button
    Friend WithEvents btnSegCan As System.Windows.Forms.Button
    Friend WithEvents btnRevisionDeNegocio As System.Windows.Forms.Button
    Friend WithEvents btnProyVentas As System.Windows.Forms.Button
    Friend WithEvents btnComProyeccion As System.Windows.Forms.Button
    Friend WithEvents btnPlanVtaxMes As System.Windows.Forms.Button
    Friend WithEvents btnCliSinAsignar As System.Windows.Forms.Button
    Friend WithEvents btnClientesMov As System.Windows.Forms.Button
    Friend WithEvents flpEEFF As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnEdoRes As System.Windows.Forms.Button
    Friend WithEvents btnBalGral As System.Windows.Forms.Button
    Friend WithEvents btnEdoOriyApl As System.Windows.Forms.Button
    Friend WithEvents btnGastos As System.Windows.Forms.Button
    Friend WithEvents btnAnaliticas As System.Windows.Forms.Button
    Friend WithEvents btnBalResumido As System.Windows.Forms.Button
    Friend WithEvents btnEdoResVendedores As System.Windows.Forms.Button
    Friend WithEvents btnFlujoEfectivo As System.Windows.Forms.Button
    Friend WithEvents btnEdoResxSuc As System.Windows.Forms.Button
    Friend WithEvents btnEdoResuConsolidado As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnGlobales As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
