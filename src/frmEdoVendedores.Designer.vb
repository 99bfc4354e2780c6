<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdoVendedores
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEdoVendedores))
        Me.tlp_Base = New System.Windows.Forms.TableLayoutPanel()
        Me.pnl_Superior = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnTab4 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PanelBtnSucursal = New System.Windows.Forms.Panel()
        Me.btnTab1 = New System.Windows.Forms.Label()
        Me.pnl_Tab2 = New System.Windows.Forms.Panel()
        Me.ssTab = New System.Windows.Forms.TabControl()
        Me.Tabo = New System.Windows.Forms.TabPage()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvvendedores = New System.Windows.Forms.DataGridView()
        Me.ColIdVendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColVendedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_bruta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_gastos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_operacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.GraficaVendedores = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lblltsPeorVendedor = New System.Windows.Forms.Label()
        Me.lblPeorVendedor = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lblltsMejorvendedor = New System.Windows.Forms.Label()
        Me.lblMejorVendedor = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbCanales = New System.Windows.Forms.ListBox()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.lbSegmentos = New System.Windows.Forms.ListBox()
        Me.ChkRegiones = New System.Windows.Forms.CheckBox()
        Me.labelRegion = New System.Windows.Forms.Label()
        Me.lbRegion = New System.Windows.Forms.ListBox()
        Me.ChkSucursales = New System.Windows.Forms.CheckBox()
        Me.labelSucursal = New System.Windows.Forms.Label()
        Me.lbSucursal = New System.Windows.Forms.ListBox()
        Me.ChkZonas = New System.Windows.Forms.CheckBox()
        Me.labelZona = New System.Windows.Forms.Label()
        Me.lbZona = New System.Windows.Forms.ListBox()
        Me.gbFechas = New System.Windows.Forms.GroupBox()
        Me.dtFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.dtFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ChkSegmentos = New System.Windows.Forms.CheckBox()
        Me.ChkCanales = New System.Windows.Forms.CheckBox()
        Me.Tab2 = New System.Windows.Forms.TabPage()
        Me.lbl_vendedor3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.DGV_clientes = New System.Windows.Forms.DataGridView()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.tlp_Base.SuspendLayout()
        Me.pnl_Superior.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelBtnSucursal.SuspendLayout()
        Me.ssTab.SuspendLayout()
        Me.Tabo.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.dgvvendedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        CType(Me.GraficaVendedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        Me.FrameAcciones.SuspendLayout()
        Me.gbFechas.SuspendLayout()
        Me.Tab2.SuspendLayout()
        CType(Me.DGV_clientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlp_Base
        '
        Me.tlp_Base.ColumnCount = 1
        Me.tlp_Base.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp_Base.Controls.Add(Me.pnl_Superior, 0, 0)
        Me.tlp_Base.Controls.Add(Me.ssTab, 0, 1)
        Me.tlp_Base.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp_Base.Location = New System.Drawing.Point(0, 0)
        Me.tlp_Base.Name = "tlp_Base"
        Me.tlp_Base.RowCount = 2
        Me.tlp_Base.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tlp_Base.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp_Base.Size = New System.Drawing.Size(1055, 591)
        Me.tlp_Base.TabIndex = 2
        '
        'pnl_Superior
        '
        Me.pnl_Superior.Controls.Add(Me.Panel1)
        Me.pnl_Superior.Controls.Add(Me.PanelBtnSucursal)
        Me.pnl_Superior.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Superior.Location = New System.Drawing.Point(3, 3)
        Me.pnl_Superior.Name = "pnl_Superior"
        Me.pnl_Superior.Size = New System.Drawing.Size(1049, 84)
        Me.pnl_Superior.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnTab4)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(160, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 84)
        Me.Panel1.TabIndex = 49
        '
        'btnTab4
        '
        Me.btnTab4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTab4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnTab4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnTab4.Location = New System.Drawing.Point(0, 0)
        Me.btnTab4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnTab4.Name = "btnTab4"
        Me.btnTab4.Size = New System.Drawing.Size(160, 76)
        Me.btnTab4.TabIndex = 33
        Me.btnTab4.Text = "ESTADO DE RESULTADOS"
        Me.btnTab4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 76)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(160, 8)
        Me.Panel6.TabIndex = 31
        '
        'PanelBtnSucursal
        '
        Me.PanelBtnSucursal.Controls.Add(Me.btnTab1)
        Me.PanelBtnSucursal.Controls.Add(Me.pnl_Tab2)
        Me.PanelBtnSucursal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelBtnSucursal.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelBtnSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelBtnSucursal.Location = New System.Drawing.Point(0, 0)
        Me.PanelBtnSucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelBtnSucursal.Name = "PanelBtnSucursal"
        Me.PanelBtnSucursal.Size = New System.Drawing.Size(160, 84)
        Me.PanelBtnSucursal.TabIndex = 46
        '
        'btnTab1
        '
        Me.btnTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnTab1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnTab1.Location = New System.Drawing.Point(0, 0)
        Me.btnTab1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnTab1.Name = "btnTab1"
        Me.btnTab1.Size = New System.Drawing.Size(160, 76)
        Me.btnTab1.TabIndex = 33
        Me.btnTab1.Text = "VENDEDORES"
        Me.btnTab1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl_Tab2
        '
        Me.pnl_Tab2.BackColor = System.Drawing.Color.MidnightBlue
        Me.pnl_Tab2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnl_Tab2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.pnl_Tab2.Location = New System.Drawing.Point(0, 76)
        Me.pnl_Tab2.Margin = New System.Windows.Forms.Padding(2)
        Me.pnl_Tab2.Name = "pnl_Tab2"
        Me.pnl_Tab2.Size = New System.Drawing.Size(160, 8)
        Me.pnl_Tab2.TabIndex = 31
        '
        'ssTab
        '
        Me.ssTab.Controls.Add(Me.Tabo)
        Me.ssTab.Controls.Add(Me.Tab2)
        Me.ssTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ssTab.Location = New System.Drawing.Point(3, 93)
        Me.ssTab.Name = "ssTab"
        Me.ssTab.SelectedIndex = 0
        Me.ssTab.Size = New System.Drawing.Size(1049, 495)
        Me.ssTab.TabIndex = 1
        '
        'Tabo
        '
        Me.Tabo.BackColor = System.Drawing.Color.White
        Me.Tabo.Controls.Add(Me.SplitContainer5)
        Me.Tabo.Controls.Add(Me.FrameAcciones)
        Me.Tabo.Location = New System.Drawing.Point(4, 22)
        Me.Tabo.Name = "Tabo"
        Me.Tabo.Size = New System.Drawing.Size(1041, 469)
        Me.Tabo.TabIndex = 3
        Me.Tabo.Text = "Vendedores"
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.Panel8)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.Panel19)
        Me.SplitContainer5.Size = New System.Drawing.Size(1033, 333)
        Me.SplitContainer5.SplitterDistance = 341
        Me.SplitContainer5.TabIndex = 23
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(341, 333)
        Me.Panel8.TabIndex = 1
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.dgvvendedores, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 333.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(341, 333)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'dgvvendedores
        '
        Me.dgvvendedores.AllowUserToAddRows = False
        Me.dgvvendedores.AllowUserToDeleteRows = False
        Me.dgvvendedores.AllowUserToResizeColumns = False
        Me.dgvvendedores.AllowUserToResizeRows = False
        Me.dgvvendedores.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgvvendedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvvendedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColIdVendedor, Me.ColVendedor, Me.col_bruta, Me.col_gastos, Me.col_operacion})
        Me.dgvvendedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvvendedores.Location = New System.Drawing.Point(2, 2)
        Me.dgvvendedores.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvvendedores.Name = "dgvvendedores"
        Me.dgvvendedores.ReadOnly = True
        Me.dgvvendedores.RowHeadersVisible = False
        Me.dgvvendedores.RowHeadersWidth = 51
        Me.dgvvendedores.RowTemplate.Height = 24
        Me.dgvvendedores.Size = New System.Drawing.Size(337, 329)
        Me.dgvvendedores.TabIndex = 1
        '
        'ColIdVendedor
        '
        Me.ColIdVendedor.HeaderText = "id_vendedor"
        Me.ColIdVendedor.MinimumWidth = 6
        Me.ColIdVendedor.Name = "ColIdVendedor"
        Me.ColIdVendedor.ReadOnly = True
        Me.ColIdVendedor.Visible = False
        Me.ColIdVendedor.Width = 125
        '
        'ColVendedor
        '
        Me.ColVendedor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColVendedor.HeaderText = "Vendedor"
        Me.ColVendedor.MinimumWidth = 75
        Me.ColVendedor.Name = "ColVendedor"
        Me.ColVendedor.ReadOnly = True
        '
        'col_bruta
        '
        Me.col_bruta.HeaderText = "Utilidad Bruta"
        Me.col_bruta.Name = "col_bruta"
        Me.col_bruta.ReadOnly = True
        '
        'col_gastos
        '
        Me.col_gastos.HeaderText = "Total de Gastos"
        Me.col_gastos.Name = "col_gastos"
        Me.col_gastos.ReadOnly = True
        '
        'col_operacion
        '
        Me.col_operacion.HeaderText = "Utilidad de Operacion"
        Me.col_operacion.Name = "col_operacion"
        Me.col_operacion.ReadOnly = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.GraficaVendedores)
        Me.Panel19.Controls.Add(Me.Panel10)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(0, 0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(688, 333)
        Me.Panel19.TabIndex = 2
        '
        'GraficaVendedores
        '
        Me.GraficaVendedores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.Interval = 1.0R
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelStyle.Angle = -60
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated90
        ChartArea1.Name = "ChartArea1"
        Me.GraficaVendedores.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.GraficaVendedores.Legends.Add(Legend1)
        Me.GraficaVendedores.Location = New System.Drawing.Point(3, 111)
        Me.GraficaVendedores.Margin = New System.Windows.Forms.Padding(2)
        Me.GraficaVendedores.Name = "GraficaVendedores"
        Series1.ChartArea = "ChartArea1"
        Series1.LabelAngle = 45
        Series1.Legend = "Legend1"
        Series1.Name = "Utilidad"
        Me.GraficaVendedores.Series.Add(Series1)
        Me.GraficaVendedores.Size = New System.Drawing.Size(683, 220)
        Me.GraficaVendedores.TabIndex = 2
        Me.GraficaVendedores.Text = "Litros Por Vendedor"
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.Controls.Add(Me.TableLayoutPanel8)
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(686, 109)
        Me.Panel10.TabIndex = 1
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Panel15, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Panel13, 0, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(686, 109)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.lblltsPeorVendedor)
        Me.Panel15.Controls.Add(Me.lblPeorVendedor)
        Me.Panel15.Controls.Add(Me.PictureBox2)
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(345, 2)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(339, 105)
        Me.Panel15.TabIndex = 10
        '
        'lblltsPeorVendedor
        '
        Me.lblltsPeorVendedor.AutoSize = True
        Me.lblltsPeorVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblltsPeorVendedor.ForeColor = System.Drawing.Color.White
        Me.lblltsPeorVendedor.Location = New System.Drawing.Point(51, 78)
        Me.lblltsPeorVendedor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblltsPeorVendedor.Name = "lblltsPeorVendedor"
        Me.lblltsPeorVendedor.Size = New System.Drawing.Size(48, 24)
        Me.lblltsPeorVendedor.TabIndex = 7
        Me.lblltsPeorVendedor.Text = "0 Lts"
        '
        'lblPeorVendedor
        '
        Me.lblPeorVendedor.AutoSize = True
        Me.lblPeorVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeorVendedor.ForeColor = System.Drawing.Color.White
        Me.lblPeorVendedor.Location = New System.Drawing.Point(51, 40)
        Me.lblPeorVendedor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPeorVendedor.Name = "lblPeorVendedor"
        Me.lblPeorVendedor.Size = New System.Drawing.Size(48, 27)
        Me.lblPeorVendedor.TabIndex = 6
        Me.lblPeorVendedor.Text = "0 Lts"
        Me.lblPeorVendedor.UseCompatibleTextRendering = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(2, 50)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label7)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(337, 33)
        Me.Panel16.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(337, 33)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Vendedor Con Menos Utilidad"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.lblltsMejorvendedor)
        Me.Panel13.Controls.Add(Me.lblMejorVendedor)
        Me.Panel13.Controls.Add(Me.PictureBox1)
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(2, 2)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(339, 105)
        Me.Panel13.TabIndex = 9
        '
        'lblltsMejorvendedor
        '
        Me.lblltsMejorvendedor.AutoSize = True
        Me.lblltsMejorvendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblltsMejorvendedor.ForeColor = System.Drawing.Color.White
        Me.lblltsMejorvendedor.Location = New System.Drawing.Point(51, 75)
        Me.lblltsMejorvendedor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblltsMejorvendedor.Name = "lblltsMejorvendedor"
        Me.lblltsMejorvendedor.Size = New System.Drawing.Size(48, 24)
        Me.lblltsMejorvendedor.TabIndex = 5
        Me.lblltsMejorvendedor.Text = "0 Lts"
        '
        'lblMejorVendedor
        '
        Me.lblMejorVendedor.AutoSize = True
        Me.lblMejorVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMejorVendedor.ForeColor = System.Drawing.Color.White
        Me.lblMejorVendedor.Location = New System.Drawing.Point(51, 40)
        Me.lblMejorVendedor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMejorVendedor.Name = "lblMejorVendedor"
        Me.lblMejorVendedor.Size = New System.Drawing.Size(48, 27)
        Me.lblMejorVendedor.TabIndex = 4
        Me.lblMejorVendedor.Text = "0 Lts"
        Me.lblMejorVendedor.UseCompatibleTextRendering = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 50)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label6)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(337, 34)
        Me.Panel14.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(337, 34)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Vendedor Con Mas Utilidad"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrameAcciones
        '
        Me.FrameAcciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameAcciones.Controls.Add(Me.Button9)
        Me.FrameAcciones.Controls.Add(Me.TextBox3)
        Me.FrameAcciones.Controls.Add(Me.Label8)
        Me.FrameAcciones.Controls.Add(Me.lbCanales)
        Me.FrameAcciones.Controls.Add(Me.btnBuscar)
        Me.FrameAcciones.Controls.Add(Me.lbSegmentos)
        Me.FrameAcciones.Controls.Add(Me.ChkRegiones)
        Me.FrameAcciones.Controls.Add(Me.labelRegion)
        Me.FrameAcciones.Controls.Add(Me.lbRegion)
        Me.FrameAcciones.Controls.Add(Me.ChkSucursales)
        Me.FrameAcciones.Controls.Add(Me.labelSucursal)
        Me.FrameAcciones.Controls.Add(Me.lbSucursal)
        Me.FrameAcciones.Controls.Add(Me.ChkZonas)
        Me.FrameAcciones.Controls.Add(Me.labelZona)
        Me.FrameAcciones.Controls.Add(Me.lbZona)
        Me.FrameAcciones.Controls.Add(Me.gbFechas)
        Me.FrameAcciones.Controls.Add(Me.ChkSegmentos)
        Me.FrameAcciones.Controls.Add(Me.ChkCanales)
        Me.FrameAcciones.Location = New System.Drawing.Point(0, 330)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(1048, 139)
        Me.FrameAcciones.TabIndex = 22
        Me.FrameAcciones.TabStop = False
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(932, 92)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(84, 30)
        Me.Button9.TabIndex = 660
        Me.Button9.Text = "Buscar"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(713, 28)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(321, 24)
        Me.TextBox3.TabIndex = 659
        Me.TextBox3.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(929, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 18)
        Me.Label8.TabIndex = 658
        Me.Label8.Text = "Vendedor:"
        Me.Label8.Visible = False
        '
        'lbCanales
        '
        Me.lbCanales.FormattingEnabled = True
        Me.lbCanales.Location = New System.Drawing.Point(105, 28)
        Me.lbCanales.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.lbCanales.Name = "lbCanales"
        Me.lbCanales.ScrollAlwaysVisible = True
        Me.lbCanales.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbCanales.Size = New System.Drawing.Size(95, 95)
        Me.lbCanales.TabIndex = 655
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnBuscar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBuscar.Location = New System.Drawing.Point(510, 19)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(74, 59)
        Me.btnBuscar.TabIndex = 573
        Me.btnBuscar.Text = "Consultar"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'lbSegmentos
        '
        Me.lbSegmentos.FormattingEnabled = True
        Me.lbSegmentos.Location = New System.Drawing.Point(6, 28)
        Me.lbSegmentos.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.lbSegmentos.Name = "lbSegmentos"
        Me.lbSegmentos.ScrollAlwaysVisible = True
        Me.lbSegmentos.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbSegmentos.Size = New System.Drawing.Size(95, 95)
        Me.lbSegmentos.TabIndex = 652
        '
        'ChkRegiones
        '
        Me.ChkRegiones.AutoSize = True
        Me.ChkRegiones.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ChkRegiones.Location = New System.Drawing.Point(207, 13)
        Me.ChkRegiones.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.ChkRegiones.Name = "ChkRegiones"
        Me.ChkRegiones.Size = New System.Drawing.Size(15, 14)
        Me.ChkRegiones.TabIndex = 641
        Me.ChkRegiones.UseVisualStyleBackColor = True
        '
        'labelRegion
        '
        Me.labelRegion.AutoSize = True
        Me.labelRegion.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelRegion.Location = New System.Drawing.Point(220, 11)
        Me.labelRegion.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labelRegion.Name = "labelRegion"
        Me.labelRegion.Size = New System.Drawing.Size(56, 17)
        Me.labelRegion.TabIndex = 640
        Me.labelRegion.Text = "Region"
        '
        'lbRegion
        '
        Me.lbRegion.FormattingEnabled = True
        Me.lbRegion.Location = New System.Drawing.Point(204, 28)
        Me.lbRegion.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.lbRegion.Name = "lbRegion"
        Me.lbRegion.ScrollAlwaysVisible = True
        Me.lbRegion.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbRegion.Size = New System.Drawing.Size(95, 95)
        Me.lbRegion.TabIndex = 639
        '
        'ChkSucursales
        '
        Me.ChkSucursales.AutoSize = True
        Me.ChkSucursales.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ChkSucursales.Location = New System.Drawing.Point(405, 13)
        Me.ChkSucursales.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.ChkSucursales.Name = "ChkSucursales"
        Me.ChkSucursales.Size = New System.Drawing.Size(15, 14)
        Me.ChkSucursales.TabIndex = 638
        Me.ChkSucursales.UseVisualStyleBackColor = True
        '
        'labelSucursal
        '
        Me.labelSucursal.AutoSize = True
        Me.labelSucursal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelSucursal.Location = New System.Drawing.Point(418, 11)
        Me.labelSucursal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labelSucursal.Name = "labelSucursal"
        Me.labelSucursal.Size = New System.Drawing.Size(66, 17)
        Me.labelSucursal.TabIndex = 637
        Me.labelSucursal.Text = "Sucursal"
        '
        'lbSucursal
        '
        Me.lbSucursal.FormattingEnabled = True
        Me.lbSucursal.Location = New System.Drawing.Point(402, 28)
        Me.lbSucursal.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.lbSucursal.Name = "lbSucursal"
        Me.lbSucursal.ScrollAlwaysVisible = True
        Me.lbSucursal.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbSucursal.Size = New System.Drawing.Size(95, 95)
        Me.lbSucursal.TabIndex = 636
        '
        'ChkZonas
        '
        Me.ChkZonas.AutoSize = True
        Me.ChkZonas.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ChkZonas.Location = New System.Drawing.Point(306, 13)
        Me.ChkZonas.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.ChkZonas.Name = "ChkZonas"
        Me.ChkZonas.Size = New System.Drawing.Size(15, 14)
        Me.ChkZonas.TabIndex = 632
        Me.ChkZonas.UseVisualStyleBackColor = True
        '
        'labelZona
        '
        Me.labelZona.AutoSize = True
        Me.labelZona.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelZona.Location = New System.Drawing.Point(319, 11)
        Me.labelZona.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labelZona.Name = "labelZona"
        Me.labelZona.Size = New System.Drawing.Size(43, 17)
        Me.labelZona.TabIndex = 631
        Me.labelZona.Text = "Zona"
        '
        'lbZona
        '
        Me.lbZona.FormattingEnabled = True
        Me.lbZona.Location = New System.Drawing.Point(303, 28)
        Me.lbZona.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.lbZona.Name = "lbZona"
        Me.lbZona.ScrollAlwaysVisible = True
        Me.lbZona.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbZona.Size = New System.Drawing.Size(95, 95)
        Me.lbZona.TabIndex = 630
        '
        'gbFechas
        '
        Me.gbFechas.Controls.Add(Me.dtFechaFin)
        Me.gbFechas.Controls.Add(Me.dtFechaInicio)
        Me.gbFechas.Controls.Add(Me.Label4)
        Me.gbFechas.Controls.Add(Me.Label5)
        Me.gbFechas.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbFechas.Location = New System.Drawing.Point(510, 76)
        Me.gbFechas.Margin = New System.Windows.Forms.Padding(2)
        Me.gbFechas.Name = "gbFechas"
        Me.gbFechas.Padding = New System.Windows.Forms.Padding(2)
        Me.gbFechas.Size = New System.Drawing.Size(417, 47)
        Me.gbFechas.TabIndex = 627
        Me.gbFechas.TabStop = False
        Me.gbFechas.Text = "Fechas"
        '
        'dtFechaFin
        '
        Me.dtFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFin.Location = New System.Drawing.Point(233, 17)
        Me.dtFechaFin.Margin = New System.Windows.Forms.Padding(2)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Size = New System.Drawing.Size(126, 24)
        Me.dtFechaFin.TabIndex = 3
        '
        'dtFechaInicio
        '
        Me.dtFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaInicio.Location = New System.Drawing.Point(60, 18)
        Me.dtFechaInicio.Margin = New System.Windows.Forms.Padding(2)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Size = New System.Drawing.Size(126, 24)
        Me.dtFechaInicio.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(202, 23)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Fin"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 24)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Inicio"
        '
        'ChkSegmentos
        '
        Me.ChkSegmentos.AutoSize = True
        Me.ChkSegmentos.BackColor = System.Drawing.Color.Transparent
        Me.ChkSegmentos.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ChkSegmentos.Location = New System.Drawing.Point(6, 10)
        Me.ChkSegmentos.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.ChkSegmentos.Name = "ChkSegmentos"
        Me.ChkSegmentos.Size = New System.Drawing.Size(98, 21)
        Me.ChkSegmentos.TabIndex = 654
        Me.ChkSegmentos.Text = "Segmento"
        Me.ChkSegmentos.UseVisualStyleBackColor = False
        '
        'ChkCanales
        '
        Me.ChkCanales.AutoSize = True
        Me.ChkCanales.BackColor = System.Drawing.Color.Transparent
        Me.ChkCanales.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ChkCanales.Location = New System.Drawing.Point(108, 10)
        Me.ChkCanales.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.ChkCanales.Name = "ChkCanales"
        Me.ChkCanales.Size = New System.Drawing.Size(65, 21)
        Me.ChkCanales.TabIndex = 657
        Me.ChkCanales.Text = "Canal"
        Me.ChkCanales.UseVisualStyleBackColor = False
        '
        'Tab2
        '
        Me.Tab2.BackColor = System.Drawing.Color.White
        Me.Tab2.Controls.Add(Me.lbl_vendedor3)
        Me.Tab2.Controls.Add(Me.Button2)
        Me.Tab2.Controls.Add(Me.Button6)
        Me.Tab2.Controls.Add(Me.DGV_clientes)
        Me.Tab2.Location = New System.Drawing.Point(4, 22)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab2.Size = New System.Drawing.Size(1041, 469)
        Me.Tab2.TabIndex = 1
        '
        'lbl_vendedor3
        '
        Me.lbl_vendedor3.AutoSize = True
        Me.lbl_vendedor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_vendedor3.Location = New System.Drawing.Point(85, 18)
        Me.lbl_vendedor3.Name = "lbl_vendedor3"
        Me.lbl_vendedor3.Size = New System.Drawing.Size(14, 20)
        Me.lbl_vendedor3.TabIndex = 12
        Me.lbl_vendedor3.Text = "-"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(5, 13)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 30)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "<--"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(893, 13)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(139, 30)
        Me.Button6.TabIndex = 11
        Me.Button6.Text = "Exportar Excel"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'DGV_clientes
        '
        Me.DGV_clientes.AllowUserToAddRows = False
        Me.DGV_clientes.AllowUserToDeleteRows = False
        Me.DGV_clientes.AllowUserToResizeColumns = False
        Me.DGV_clientes.AllowUserToResizeRows = False
        Me.DGV_clientes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_clientes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_clientes.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGV_clientes.BackgroundColor = System.Drawing.Color.White
        Me.DGV_clientes.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGV_clientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_clientes.GridColor = System.Drawing.Color.White
        Me.DGV_clientes.Location = New System.Drawing.Point(3, 56)
        Me.DGV_clientes.Name = "DGV_clientes"
        Me.DGV_clientes.ReadOnly = True
        Me.DGV_clientes.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DGV_clientes.RowHeadersVisible = False
        Me.DGV_clientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV_clientes.Size = New System.Drawing.Size(1033, 407)
        Me.DGV_clientes.TabIndex = 3
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'frmEdoVendedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1055, 591)
        Me.Controls.Add(Me.tlp_Base)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmEdoVendedores"
        Me.Text = "frmEdoVendedores"
        Me.tlp_Base.ResumeLayout(False)
        Me.pnl_Superior.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelBtnSucursal.ResumeLayout(False)
        Me.ssTab.ResumeLayout(False)
        Me.Tabo.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.dgvvendedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        CType(Me.GraficaVendedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.gbFechas.ResumeLayout(False)
        Me.gbFechas.PerformLayout()
        Me.Tab2.ResumeLayout(False)
        Me.Tab2.PerformLayout()
        CType(Me.DGV_clientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlp_Base As TableLayoutPanel
    Friend WithEvents pnl_Superior As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnTab4 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents PanelBtnSucursal As Panel
    Friend WithEvents btnTab1 As Label
    Friend WithEvents pnl_Tab2 As Panel
    Friend WithEvents ssTab As TabControl
    Friend WithEvents Tabo As TabPage
    Friend WithEvents SplitContainer5 As SplitContainer
    Friend WithEvents Panel8 As Panel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents dgvvendedores As DataGridView
    Friend WithEvents Panel19 As Panel
    Friend WithEvents GraficaVendedores As DataVisualization.Charting.Chart
    Friend WithEvents Panel10 As Panel
    Friend WithEvents FrameAcciones As GroupBox
    Friend WithEvents Button9 As Button
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents lbCanales As ListBox
    Friend WithEvents lbSegmentos As ListBox
    Private WithEvents btnBuscar As Button
    Friend WithEvents ChkRegiones As CheckBox
    Friend WithEvents labelRegion As Label
    Friend WithEvents lbRegion As ListBox
    Friend WithEvents ChkSucursales As CheckBox
    Friend WithEvents labelSucursal As Label
    Friend WithEvents lbSucursal As ListBox
    Friend WithEvents ChkZonas As CheckBox
    Friend WithEvents labelZona As Label
    Friend WithEvents lbZona As ListBox
    Friend WithEvents gbFechas As GroupBox
    Friend WithEvents dtFechaFin As DateTimePicker
    Friend WithEvents dtFechaInicio As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ChkSegmentos As CheckBox
    Friend WithEvents ChkCanales As CheckBox
    Friend WithEvents Tab2 As TabPage
    Friend WithEvents lbl_vendedor3 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents DGV_clientes As DataGridView
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColIdVendedor As DataGridViewTextBoxColumn
    Friend WithEvents ColVendedor As DataGridViewTextBoxColumn
    Friend WithEvents col_bruta As DataGridViewTextBoxColumn
    Friend WithEvents col_gastos As DataGridViewTextBoxColumn
    Friend WithEvents col_operacion As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents Panel15 As Panel
    Friend WithEvents lblPeorVendedor As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Panel16 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel13 As Panel
    Friend WithEvents lblMejorVendedor As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents lblltsPeorVendedor As Label
    Friend WithEvents lblltsMejorvendedor As Label
End Class
