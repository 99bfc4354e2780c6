<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDesempeño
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDesempeño))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabVendedores = New System.Windows.Forms.TabPage()
        Me.dgvDesempeño = New System.Windows.Forms.DataGridView()
        Me.dgvlabels = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DIFERENCIA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabClientes = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.dgvDesempeñoFactura = New System.Windows.Forms.DataGridView()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.lbltotalFacturas = New System.Windows.Forms.Label()
        Me.lblFacturas = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.dgvDesempeñoClientes = New System.Windows.Forms.DataGridView()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.lblObjetivoClientes = New System.Windows.Forms.Label()
        Me.lblClientes = New System.Windows.Forms.Label()
        Me.TabArticulo = New System.Windows.Forms.TabPage()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.dgvDesempeñoArticulo = New System.Windows.Forms.DataGridView()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.lblArticulos = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.ChkSucursales = New System.Windows.Forms.CheckBox()
        Me.lbSucursal = New System.Windows.Forms.ListBox()
        Me.labelSucursal = New System.Windows.Forms.Label()
        Me.ChkZonas = New System.Windows.Forms.CheckBox()
        Me.lbZona = New System.Windows.Forms.ListBox()
        Me.labelZona = New System.Windows.Forms.Label()
        Me.btnAnterior = New System.Windows.Forms.Button()
        Me.ChkRegiones = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPorcDias = New System.Windows.Forms.TextBox()
        Me.txtNumDiaAct = New System.Windows.Forms.TextBox()
        Me.txtDiasHabiles = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbRegion = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbEmpresas = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.CmbMes = New System.Windows.Forms.ComboBox()
        Me.CmbAños = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblPlanVentas = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabVendedores.SuspendLayout()
        CType(Me.dgvDesempeño, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvlabels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabClientes.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.dgvDesempeñoFactura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.dgvDesempeñoClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.TabArticulo.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.dgvDesempeñoArticulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1028, 590)
        Me.Panel2.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.TabControl1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(30, 40)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(968, 450)
        Me.Panel8.TabIndex = 8
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabVendedores)
        Me.TabControl1.Controls.Add(Me.TabClientes)
        Me.TabControl1.Controls.Add(Me.TabArticulo)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(968, 450)
        Me.TabControl1.TabIndex = 1
        '
        'TabVendedores
        '
        Me.TabVendedores.Controls.Add(Me.dgvDesempeño)
        Me.TabVendedores.Controls.Add(Me.dgvlabels)
        Me.TabVendedores.Location = New System.Drawing.Point(4, 22)
        Me.TabVendedores.Margin = New System.Windows.Forms.Padding(2)
        Me.TabVendedores.Name = "TabVendedores"
        Me.TabVendedores.Padding = New System.Windows.Forms.Padding(2)
        Me.TabVendedores.Size = New System.Drawing.Size(960, 424)
        Me.TabVendedores.TabIndex = 0
        Me.TabVendedores.UseVisualStyleBackColor = True
        '
        'dgvDesempeño
        '
        Me.dgvDesempeño.AllowUserToAddRows = False
        Me.dgvDesempeño.AllowUserToDeleteRows = False
        Me.dgvDesempeño.AllowUserToResizeColumns = False
        Me.dgvDesempeño.AllowUserToResizeRows = False
        Me.dgvDesempeño.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvDesempeño.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDesempeño.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvDesempeño.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDesempeño.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDesempeño.Location = New System.Drawing.Point(2, 32)
        Me.dgvDesempeño.Name = "dgvDesempeño"
        Me.dgvDesempeño.Size = New System.Drawing.Size(956, 390)
        Me.dgvDesempeño.TabIndex = 8
        '
        'dgvlabels
        '
        Me.dgvlabels.AllowUserToAddRows = False
        Me.dgvlabels.AllowUserToDeleteRows = False
        Me.dgvlabels.AllowUserToResizeRows = False
        Me.dgvlabels.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvlabels.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvlabels.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvlabels.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvlabels.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvlabels.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DIFERENCIA, Me.DataGridViewTextBoxColumn6})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvlabels.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvlabels.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvlabels.GridColor = System.Drawing.SystemColors.Control
        Me.dgvlabels.Location = New System.Drawing.Point(2, 2)
        Me.dgvlabels.Name = "dgvlabels"
        Me.dgvlabels.Size = New System.Drawing.Size(956, 30)
        Me.dgvlabels.TabIndex = 7
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = " "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn2.HeaderText = "PLAN"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn3.HeaderText = "OBJETIVO"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle12.Format = "N2"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn4.HeaderText = "REAL YTD"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DIFERENCIA
        '
        DataGridViewCellStyle1.Format = "N2"
        Me.DIFERENCIA.DefaultCellStyle = DataGridViewCellStyle1
        Me.DIFERENCIA.HeaderText = "DIFERENCIA"
        Me.DIFERENCIA.Name = "DIFERENCIA"
        Me.DIFERENCIA.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "%"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'TabClientes
        '
        Me.TabClientes.Controls.Add(Me.TableLayoutPanel1)
        Me.TabClientes.Location = New System.Drawing.Point(4, 22)
        Me.TabClientes.Margin = New System.Windows.Forms.Padding(2)
        Me.TabClientes.Name = "TabClientes"
        Me.TabClientes.Padding = New System.Windows.Forms.Padding(2)
        Me.TabClientes.Size = New System.Drawing.Size(960, 424)
        Me.TabClientes.TabIndex = 1
        Me.TabClientes.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel11, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(2, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(956, 420)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.dgvDesempeñoFactura)
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(481, 3)
        Me.Panel11.Name = "Panel11"
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel11, 2)
        Me.Panel11.Size = New System.Drawing.Size(472, 414)
        Me.Panel11.TabIndex = 15
        '
        'dgvDesempeñoFactura
        '
        Me.dgvDesempeñoFactura.AllowUserToAddRows = False
        Me.dgvDesempeñoFactura.AllowUserToDeleteRows = False
        Me.dgvDesempeñoFactura.AllowUserToResizeColumns = False
        Me.dgvDesempeñoFactura.AllowUserToResizeRows = False
        Me.dgvDesempeñoFactura.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvDesempeñoFactura.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDesempeñoFactura.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvDesempeñoFactura.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDesempeñoFactura.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDesempeñoFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDesempeñoFactura.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDesempeñoFactura.Location = New System.Drawing.Point(0, 40)
        Me.dgvDesempeñoFactura.Name = "dgvDesempeñoFactura"
        Me.dgvDesempeñoFactura.Size = New System.Drawing.Size(472, 374)
        Me.dgvDesempeñoFactura.TabIndex = 12
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.lbltotalFacturas)
        Me.Panel12.Controls.Add(Me.lblFacturas)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(472, 40)
        Me.Panel12.TabIndex = 13
        '
        'lbltotalFacturas
        '
        Me.lbltotalFacturas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbltotalFacturas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalFacturas.Location = New System.Drawing.Point(0, 20)
        Me.lbltotalFacturas.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbltotalFacturas.Name = "lbltotalFacturas"
        Me.lbltotalFacturas.Size = New System.Drawing.Size(472, 20)
        Me.lbltotalFacturas.TabIndex = 1
        Me.lbltotalFacturas.Text = "Facturas"
        Me.lbltotalFacturas.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblFacturas
        '
        Me.lblFacturas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFacturas.Location = New System.Drawing.Point(0, 0)
        Me.lblFacturas.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFacturas.Name = "lblFacturas"
        Me.lblFacturas.Size = New System.Drawing.Size(472, 20)
        Me.lblFacturas.TabIndex = 0
        Me.lblFacturas.Text = "Facturas"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.dgvDesempeñoClientes)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 3)
        Me.Panel9.Name = "Panel9"
        Me.TableLayoutPanel1.SetRowSpan(Me.Panel9, 2)
        Me.Panel9.Size = New System.Drawing.Size(472, 414)
        Me.Panel9.TabIndex = 14
        '
        'dgvDesempeñoClientes
        '
        Me.dgvDesempeñoClientes.AllowUserToAddRows = False
        Me.dgvDesempeñoClientes.AllowUserToDeleteRows = False
        Me.dgvDesempeñoClientes.AllowUserToResizeColumns = False
        Me.dgvDesempeñoClientes.AllowUserToResizeRows = False
        Me.dgvDesempeñoClientes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvDesempeñoClientes.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDesempeñoClientes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDesempeñoClientes.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvDesempeñoClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDesempeñoClientes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDesempeñoClientes.Location = New System.Drawing.Point(0, 40)
        Me.dgvDesempeñoClientes.Name = "dgvDesempeñoClientes"
        Me.dgvDesempeñoClientes.Size = New System.Drawing.Size(472, 374)
        Me.dgvDesempeñoClientes.TabIndex = 12
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.lblObjetivoClientes)
        Me.Panel10.Controls.Add(Me.lblClientes)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(472, 40)
        Me.Panel10.TabIndex = 13
        '
        'lblObjetivoClientes
        '
        Me.lblObjetivoClientes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblObjetivoClientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObjetivoClientes.Location = New System.Drawing.Point(0, 21)
        Me.lblObjetivoClientes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblObjetivoClientes.Name = "lblObjetivoClientes"
        Me.lblObjetivoClientes.Size = New System.Drawing.Size(472, 19)
        Me.lblObjetivoClientes.TabIndex = 2
        Me.lblObjetivoClientes.Text = "Clientes"
        Me.lblObjetivoClientes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblClientes
        '
        Me.lblClientes.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblClientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientes.Location = New System.Drawing.Point(0, 0)
        Me.lblClientes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblClientes.Name = "lblClientes"
        Me.lblClientes.Size = New System.Drawing.Size(472, 19)
        Me.lblClientes.TabIndex = 1
        Me.lblClientes.Text = "Clientes"
        '
        'TabArticulo
        '
        Me.TabArticulo.Controls.Add(Me.Panel13)
        Me.TabArticulo.Location = New System.Drawing.Point(4, 22)
        Me.TabArticulo.Name = "TabArticulo"
        Me.TabArticulo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabArticulo.Size = New System.Drawing.Size(960, 424)
        Me.TabArticulo.TabIndex = 2
        Me.TabArticulo.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.dgvDesempeñoArticulo)
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(3, 3)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(954, 418)
        Me.Panel13.TabIndex = 17
        '
        'dgvDesempeñoArticulo
        '
        Me.dgvDesempeñoArticulo.AllowUserToAddRows = False
        Me.dgvDesempeñoArticulo.AllowUserToDeleteRows = False
        Me.dgvDesempeñoArticulo.AllowUserToResizeColumns = False
        Me.dgvDesempeñoArticulo.AllowUserToResizeRows = False
        Me.dgvDesempeñoArticulo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvDesempeñoArticulo.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDesempeñoArticulo.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvDesempeñoArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDesempeñoArticulo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDesempeñoArticulo.Location = New System.Drawing.Point(0, 40)
        Me.dgvDesempeñoArticulo.Name = "dgvDesempeñoArticulo"
        Me.dgvDesempeñoArticulo.Size = New System.Drawing.Size(954, 378)
        Me.dgvDesempeñoArticulo.TabIndex = 12
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.lblArticulos)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(954, 40)
        Me.Panel14.TabIndex = 13
        '
        'lblArticulos
        '
        Me.lblArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArticulos.Location = New System.Drawing.Point(0, 0)
        Me.lblArticulos.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblArticulos.Name = "lblArticulos"
        Me.lblArticulos.Size = New System.Drawing.Size(954, 40)
        Me.lblArticulos.TabIndex = 1
        Me.lblArticulos.Text = "Articulos"
        Me.lblArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.dtFechaFin)
        Me.Panel7.Controls.Add(Me.ChkSucursales)
        Me.Panel7.Controls.Add(Me.lbSucursal)
        Me.Panel7.Controls.Add(Me.labelSucursal)
        Me.Panel7.Controls.Add(Me.ChkZonas)
        Me.Panel7.Controls.Add(Me.lbZona)
        Me.Panel7.Controls.Add(Me.labelZona)
        Me.Panel7.Controls.Add(Me.btnAnterior)
        Me.Panel7.Controls.Add(Me.ChkRegiones)
        Me.Panel7.Controls.Add(Me.Button1)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.txtPorcDias)
        Me.Panel7.Controls.Add(Me.txtNumDiaAct)
        Me.Panel7.Controls.Add(Me.txtDiasHabiles)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.lbRegion)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.cmbEmpresas)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.btnBuscar)
        Me.Panel7.Controls.Add(Me.CmbMes)
        Me.Panel7.Controls.Add(Me.CmbAños)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(30, 490)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(968, 100)
        Me.Panel7.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(823, 51)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 17)
        Me.Label7.TabIndex = 631
        Me.Label7.Text = "Seleccione el Dia"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtFechaFin
        '
        Me.dtFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFin.Location = New System.Drawing.Point(821, 73)
        Me.dtFechaFin.Margin = New System.Windows.Forms.Padding(2)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Size = New System.Drawing.Size(112, 20)
        Me.dtFechaFin.TabIndex = 630
        '
        'ChkSucursales
        '
        Me.ChkSucursales.AutoSize = True
        Me.ChkSucursales.Location = New System.Drawing.Point(238, 11)
        Me.ChkSucursales.Name = "ChkSucursales"
        Me.ChkSucursales.Size = New System.Drawing.Size(15, 14)
        Me.ChkSucursales.TabIndex = 629
        Me.ChkSucursales.UseVisualStyleBackColor = True
        '
        'lbSucursal
        '
        Me.lbSucursal.FormattingEnabled = True
        Me.lbSucursal.Location = New System.Drawing.Point(237, 28)
        Me.lbSucursal.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.lbSucursal.Name = "lbSucursal"
        Me.lbSucursal.ScrollAlwaysVisible = True
        Me.lbSucursal.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbSucursal.Size = New System.Drawing.Size(122, 69)
        Me.lbSucursal.TabIndex = 628
        '
        'labelSucursal
        '
        Me.labelSucursal.AutoSize = True
        Me.labelSucursal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelSucursal.Location = New System.Drawing.Point(258, 8)
        Me.labelSucursal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labelSucursal.Name = "labelSucursal"
        Me.labelSucursal.Size = New System.Drawing.Size(66, 17)
        Me.labelSucursal.TabIndex = 627
        Me.labelSucursal.Text = "Sucursal"
        '
        'ChkZonas
        '
        Me.ChkZonas.AutoSize = True
        Me.ChkZonas.Location = New System.Drawing.Point(124, 11)
        Me.ChkZonas.Name = "ChkZonas"
        Me.ChkZonas.Size = New System.Drawing.Size(15, 14)
        Me.ChkZonas.TabIndex = 626
        Me.ChkZonas.UseVisualStyleBackColor = True
        '
        'lbZona
        '
        Me.lbZona.FormattingEnabled = True
        Me.lbZona.Location = New System.Drawing.Point(123, 28)
        Me.lbZona.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.lbZona.Name = "lbZona"
        Me.lbZona.ScrollAlwaysVisible = True
        Me.lbZona.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbZona.Size = New System.Drawing.Size(109, 69)
        Me.lbZona.TabIndex = 625
        '
        'labelZona
        '
        Me.labelZona.AutoSize = True
        Me.labelZona.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelZona.Location = New System.Drawing.Point(144, 8)
        Me.labelZona.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labelZona.Name = "labelZona"
        Me.labelZona.Size = New System.Drawing.Size(43, 17)
        Me.labelZona.TabIndex = 624
        Me.labelZona.Text = "Zona"
        '
        'btnAnterior
        '
        Me.btnAnterior.BackColor = System.Drawing.Color.White
        Me.btnAnterior.Enabled = False
        Me.btnAnterior.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnAnterior.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAnterior.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnterior.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnAnterior.Image = CType(resources.GetObject("btnAnterior.Image"), System.Drawing.Image)
        Me.btnAnterior.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAnterior.Location = New System.Drawing.Point(733, 33)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(85, 60)
        Me.btnAnterior.TabIndex = 623
        Me.btnAnterior.Text = "Anterior"
        Me.btnAnterior.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAnterior.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAnterior.UseVisualStyleBackColor = False
        '
        'ChkRegiones
        '
        Me.ChkRegiones.AutoSize = True
        Me.ChkRegiones.Location = New System.Drawing.Point(7, 11)
        Me.ChkRegiones.Name = "ChkRegiones"
        Me.ChkRegiones.Size = New System.Drawing.Size(15, 14)
        Me.ChkRegiones.TabIndex = 622
        Me.ChkRegiones.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Button1.Image = My.Resources.Resources.Siguiente
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(643, 33)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 60)
        Me.Button1.TabIndex = 621
        Me.Button1.Text = "EXPORTAR"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(884, 7)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 17)
        Me.Label6.TabIndex = 620
        Me.Label6.Text = "%"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPorcDias
        '
        Me.txtPorcDias.BackColor = System.Drawing.Color.Cornsilk
        Me.txtPorcDias.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcDias.Location = New System.Drawing.Point(825, 4)
        Me.txtPorcDias.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPorcDias.Name = "txtPorcDias"
        Me.txtPorcDias.ReadOnly = True
        Me.txtPorcDias.Size = New System.Drawing.Size(56, 23)
        Me.txtPorcDias.TabIndex = 619
        Me.txtPorcDias.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNumDiaAct
        '
        Me.txtNumDiaAct.BackColor = System.Drawing.Color.White
        Me.txtNumDiaAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtNumDiaAct.Location = New System.Drawing.Point(789, 4)
        Me.txtNumDiaAct.Margin = New System.Windows.Forms.Padding(2)
        Me.txtNumDiaAct.Name = "txtNumDiaAct"
        Me.txtNumDiaAct.ReadOnly = True
        Me.txtNumDiaAct.Size = New System.Drawing.Size(32, 23)
        Me.txtNumDiaAct.TabIndex = 617
        '
        'txtDiasHabiles
        '
        Me.txtDiasHabiles.BackColor = System.Drawing.Color.White
        Me.txtDiasHabiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtDiasHabiles.Location = New System.Drawing.Point(640, 4)
        Me.txtDiasHabiles.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDiasHabiles.Name = "txtDiasHabiles"
        Me.txtDiasHabiles.ReadOnly = True
        Me.txtDiasHabiles.Size = New System.Drawing.Size(39, 23)
        Me.txtDiasHabiles.TabIndex = 616
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(687, 7)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 17)
        Me.Label5.TabIndex = 615
        Me.Label5.Text = "# Dia del Mes"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(548, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 17)
        Me.Label1.TabIndex = 614
        Me.Label1.Text = "Dias Habiles"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbRegion
        '
        Me.lbRegion.FormattingEnabled = True
        Me.lbRegion.Location = New System.Drawing.Point(6, 28)
        Me.lbRegion.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.lbRegion.Name = "lbRegion"
        Me.lbRegion.ScrollAlwaysVisible = True
        Me.lbRegion.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbRegion.Size = New System.Drawing.Size(113, 69)
        Me.lbRegion.TabIndex = 613
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(27, 8)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 611
        Me.Label4.Text = "Region"
        '
        'cmbEmpresas
        '
        Me.cmbEmpresas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmpresas.FormattingEnabled = True
        Me.cmbEmpresas.Location = New System.Drawing.Point(430, 20)
        Me.cmbEmpresas.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.cmbEmpresas.Name = "cmbEmpresas"
        Me.cmbEmpresas.Size = New System.Drawing.Size(111, 21)
        Me.cmbEmpresas.TabIndex = 610
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(363, 22)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 17)
        Me.Label15.TabIndex = 609
        Me.Label15.Text = "Empresa"
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnBuscar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnBuscar.Image = My.Resources.Resources.buscar
        Me.btnBuscar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBuscar.Location = New System.Drawing.Point(553, 33)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(85, 60)
        Me.btnBuscar.TabIndex = 608
        Me.btnBuscar.Text = "Consultar"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'CmbMes
        '
        Me.CmbMes.BackColor = System.Drawing.SystemColors.Window
        Me.CmbMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMes.FormattingEnabled = True
        Me.CmbMes.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.CmbMes.Location = New System.Drawing.Point(430, 71)
        Me.CmbMes.Name = "CmbMes"
        Me.CmbMes.Size = New System.Drawing.Size(111, 21)
        Me.CmbMes.TabIndex = 607
        '
        'CmbAños
        '
        Me.CmbAños.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAños.FormattingEnabled = True
        Me.CmbAños.Location = New System.Drawing.Point(430, 45)
        Me.CmbAños.Name = "CmbAños"
        Me.CmbAños.Size = New System.Drawing.Size(111, 21)
        Me.CmbAños.TabIndex = 605
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(392, 74)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 17)
        Me.Label3.TabIndex = 604
        Me.Label3.Text = "Mes"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(392, 48)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 17)
        Me.Label2.TabIndex = 602
        Me.Label2.Text = "Año   "
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 40)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(30, 550)
        Me.Panel4.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(998, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(30, 550)
        Me.Panel1.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1028, 40)
        Me.Panel3.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblPlanVentas)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1028, 41)
        Me.Panel5.TabIndex = 1
        '
        'lblPlanVentas
        '
        Me.lblPlanVentas.AutoSize = True
        Me.lblPlanVentas.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPlanVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanVentas.Location = New System.Drawing.Point(0, 10)
        Me.lblPlanVentas.Name = "lblPlanVentas"
        Me.lblPlanVentas.Size = New System.Drawing.Size(237, 29)
        Me.lblPlanVentas.TabIndex = 0
        Me.lblPlanVentas.Text = " PLAN DE VENTAS"
        Me.lblPlanVentas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1028, 10)
        Me.Panel6.TabIndex = 0
        '
        'frmDesempeño
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 590)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmDesempeño"
        Me.Text = "frmDesempeño"
        Me.Panel2.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabVendedores.ResumeLayout(False)
        CType(Me.dgvDesempeño, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvlabels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabClientes.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.dgvDesempeñoFactura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.dgvDesempeñoClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.TabArticulo.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        CType(Me.dgvDesempeñoArticulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblPlanVentas As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents CmbMes As System.Windows.Forms.ComboBox
    Friend WithEvents CmbAños As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents cmbEmpresas As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbRegion As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNumDiaAct As System.Windows.Forms.TextBox
    Friend WithEvents txtDiasHabiles As System.Windows.Forms.TextBox
    Friend WithEvents txtPorcDias As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ChkRegiones As System.Windows.Forms.CheckBox
    Private WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabVendedores As System.Windows.Forms.TabPage
    Friend WithEvents dgvDesempeño As System.Windows.Forms.DataGridView
    Friend WithEvents dgvlabels As System.Windows.Forms.DataGridView
    Friend WithEvents TabClientes As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents dgvDesempeñoClientes As System.Windows.Forms.DataGridView
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents dgvDesempeñoFactura As System.Windows.Forms.DataGridView
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents lblFacturas As System.Windows.Forms.Label
    Friend WithEvents lblClientes As System.Windows.Forms.Label
    Friend WithEvents TabArticulo As System.Windows.Forms.TabPage
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents dgvDesempeñoArticulo As System.Windows.Forms.DataGridView
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents lblArticulos As System.Windows.Forms.Label
    Friend WithEvents ChkSucursales As System.Windows.Forms.CheckBox
    Friend WithEvents lbSucursal As System.Windows.Forms.ListBox
    Friend WithEvents labelSucursal As System.Windows.Forms.Label
    Friend WithEvents ChkZonas As System.Windows.Forms.CheckBox
    Friend WithEvents lbZona As System.Windows.Forms.ListBox
    Friend WithEvents labelZona As System.Windows.Forms.Label
    Friend WithEvents lblObjetivoClientes As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DIFERENCIA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbltotalFacturas As System.Windows.Forms.Label
    Friend WithEvents dtFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
