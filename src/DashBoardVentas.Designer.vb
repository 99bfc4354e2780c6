<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashBoardVentas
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, "50,0,0,0,0")
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, "40,0,0,0,0")
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, "30,0,0,0,0")
        Dim DataPoint4 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, "20,0,0,0,0")
        Dim DataPoint5 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, "10,0,0,0,0")
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint6 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 50.0R)
        Dim DataPoint7 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 40.0R)
        Dim DataPoint8 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 30.0R)
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DashBoardVentas))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnl10 = New System.Windows.Forms.Panel()
        Me.ChartLowVendedores = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.pnl09 = New System.Windows.Forms.Panel()
        Me.GridClientes = New System.Windows.Forms.DataGridView()
        Me.ColId_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLitros = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.pnl002 = New System.Windows.Forms.Panel()
        Me.btnActualizarInfo = New System.Windows.Forms.Button()
        Me.pnl001 = New System.Windows.Forms.Panel()
        Me.lblMesActual = New System.Windows.Forms.Label()
        Me.pnl08 = New System.Windows.Forms.Panel()
        Me.chartTopProducts = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.pnl07 = New System.Windows.Forms.Panel()
        Me.ChartVtasLts = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.pnl06 = New System.Windows.Forms.Panel()
        Me.ChartTopVendedores = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pnl05 = New System.Windows.Forms.Panel()
        Me.pnl04 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblImp_NCR_Mes = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblNum_NCR_Mes = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.pnl03 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lblImp_CANC_Mes = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblNum_CANC_Mes = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnl02 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblVtaImpDiaAyer = New System.Windows.Forms.Label()
        Me.lblVtaLtsDiaAyer = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblVtaImpDiaHoy = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblVtaLtsDiaHoy = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnl01 = New System.Windows.Forms.Panel()
        Me.lblVtaTotalcIva = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.lblVtaTotalsIva = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnl10.SuspendLayout()
        CType(Me.ChartLowVendedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl09.SuspendLayout()
        CType(Me.GridClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.pnl002.SuspendLayout()
        Me.pnl001.SuspendLayout()
        Me.pnl08.SuspendLayout()
        CType(Me.chartTopProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl07.SuspendLayout()
        CType(Me.ChartVtasLts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl06.SuspendLayout()
        CType(Me.ChartTopVendedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl04.SuspendLayout()
        Me.pnl03.SuspendLayout()
        Me.pnl02.SuspendLayout()
        Me.pnl01.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 20
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pnl10, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl09, 11, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl002, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl001, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl08, 11, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl07, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl06, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl05, 17, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl04, 14, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl03, 11, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl02, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.pnl01, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 23.58079!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 36.24454!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1334, 599)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'pnl10
        '
        Me.pnl10.BackColor = System.Drawing.Color.White
        Me.pnl10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl10, 6)
        Me.pnl10.Controls.Add(Me.ChartLowVendedores)
        Me.pnl10.Controls.Add(Me.GroupBox12)
        Me.pnl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl10.Location = New System.Drawing.Point(332, 376)
        Me.pnl10.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pnl10.Name = "pnl10"
        Me.pnl10.Size = New System.Drawing.Size(392, 221)
        Me.pnl10.TabIndex = 44
        '
        'ChartLowVendedores
        '
        Me.ChartLowVendedores.BorderlineWidth = 0
        ChartArea1.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.MajorTickMark.Enabled = False
        ChartArea1.AxisX.ScaleBreakStyle.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.AxisX2.MajorGrid.Enabled = False
        ChartArea1.AxisX2.MajorTickMark.Enabled = False
        ChartArea1.AxisY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.AxisY.MajorGrid.Enabled = False
        ChartArea1.AxisY.MajorTickMark.Enabled = False
        ChartArea1.AxisY2.MajorGrid.Enabled = False
        ChartArea1.AxisY2.MajorTickMark.Enabled = False
        ChartArea1.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.TopRight
        ChartArea1.BorderColor = System.Drawing.Color.Transparent
        ChartArea1.CursorX.AxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        ChartArea1.CursorY.AxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 65.19966!
        ChartArea1.Position.Width = 90.0!
        ChartArea1.Position.Y = 17.85694!
        Me.ChartLowVendedores.ChartAreas.Add(ChartArea1)
        Me.ChartLowVendedores.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.BackColor = System.Drawing.Color.White
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend1.Name = "Legend1"
        Me.ChartLowVendedores.Legends.Add(Legend1)
        Me.ChartLowVendedores.Location = New System.Drawing.Point(0, 0)
        Me.ChartLowVendedores.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChartLowVendedores.Name = "ChartLowVendedores"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series1.CustomProperties = "DrawingStyle=LightToDark, PyramidLabelStyle=Outside, PyramidValueType=Surface, L" & _
    "abelStyle=TopRight, PyramidOutsideLabelPlacement=Left, FunnelStyle=YIsWidth"
        Series1.IsVisibleInLegend = False
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        DataPoint1.CustomProperties = "FunnelLabelStyle=Inside"
        DataPoint1.IsValueShownAsLabel = False
        DataPoint1.IsVisibleInLegend = False
        DataPoint2.CustomProperties = "FunnelLabelStyle=Inside"
        DataPoint2.IsValueShownAsLabel = False
        DataPoint2.IsVisibleInLegend = False
        DataPoint3.CustomProperties = "FunnelLabelStyle=Inside"
        DataPoint3.IsValueShownAsLabel = False
        DataPoint3.IsVisibleInLegend = False
        DataPoint4.CustomProperties = "FunnelLabelStyle=Inside"
        DataPoint4.IsValueShownAsLabel = False
        DataPoint4.IsVisibleInLegend = False
        DataPoint5.CustomProperties = "FunnelLabelStyle=Inside"
        DataPoint5.IsValueShownAsLabel = False
        DataPoint5.IsVisibleInLegend = False
        Series1.Points.Add(DataPoint1)
        Series1.Points.Add(DataPoint2)
        Series1.Points.Add(DataPoint3)
        Series1.Points.Add(DataPoint4)
        Series1.Points.Add(DataPoint5)
        Series1.YValuesPerPoint = 5
        Me.ChartLowVendedores.Series.Add(Series1)
        Me.ChartLowVendedores.Size = New System.Drawing.Size(388, 217)
        Me.ChartLowVendedores.TabIndex = 33
        Title1.Alignment = System.Drawing.ContentAlignment.TopCenter
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Title1.ForeColor = System.Drawing.Color.DarkBlue
        Title1.Name = "Title1"
        Title1.Text = "Low 5 Vendedores del Mes"
        Me.ChartLowVendedores.Titles.Add(Title1)
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.White
        Me.GroupBox12.Location = New System.Drawing.Point(-2, -1)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox12.Size = New System.Drawing.Size(323, 4)
        Me.GroupBox12.TabIndex = 10
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "GroupBox12"
        '
        'pnl09
        '
        Me.pnl09.BackColor = System.Drawing.Color.White
        Me.pnl09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl09, 6)
        Me.pnl09.Controls.Add(Me.GridClientes)
        Me.pnl09.Controls.Add(Me.Panel4)
        Me.pnl09.Controls.Add(Me.GroupBox11)
        Me.pnl09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl09.Location = New System.Drawing.Point(728, 376)
        Me.pnl09.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pnl09.Name = "pnl09"
        Me.pnl09.Size = New System.Drawing.Size(392, 221)
        Me.pnl09.TabIndex = 43
        '
        'GridClientes
        '
        Me.GridClientes.AllowUserToAddRows = False
        Me.GridClientes.AllowUserToDeleteRows = False
        Me.GridClientes.BackgroundColor = System.Drawing.Color.White
        Me.GridClientes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridClientes.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(214, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridClientes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridClientes.ColumnHeadersHeight = 29
        Me.GridClientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId_Cliente, Me.ColNombre, Me.ColLitros, Me.ColImporte})
        Me.GridClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridClientes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridClientes.EnableHeadersVisualStyles = False
        Me.GridClientes.GridColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.GridClientes.Location = New System.Drawing.Point(0, 34)
        Me.GridClientes.Name = "GridClientes"
        Me.GridClientes.ReadOnly = True
        Me.GridClientes.RowHeadersVisible = False
        Me.GridClientes.RowHeadersWidth = 51
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial Narrow", 10.8!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridClientes.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.GridClientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridClientes.Size = New System.Drawing.Size(388, 183)
        Me.GridClientes.TabIndex = 576
        '
        'ColId_Cliente
        '
        Me.ColId_Cliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_Cliente.DataPropertyName = "Id_Cliente"
        Me.ColId_Cliente.HeaderText = "Id"
        Me.ColId_Cliente.MaxInputLength = 70000
        Me.ColId_Cliente.MinimumWidth = 6
        Me.ColId_Cliente.Name = "ColId_Cliente"
        Me.ColId_Cliente.ReadOnly = True
        Me.ColId_Cliente.Width = 42
        '
        'ColNombre
        '
        Me.ColNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNombre.DataPropertyName = "Nombre"
        Me.ColNombre.HeaderText = "Nombre"
        Me.ColNombre.MinimumWidth = 100
        Me.ColNombre.Name = "ColNombre"
        Me.ColNombre.ReadOnly = True
        '
        'ColLitros
        '
        Me.ColLitros.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColLitros.DataPropertyName = "Litros"
        Me.ColLitros.HeaderText = "Litros"
        Me.ColLitros.MinimumWidth = 6
        Me.ColLitros.Name = "ColLitros"
        Me.ColLitros.ReadOnly = True
        Me.ColLitros.Width = 66
        '
        'ColImporte
        '
        Me.ColImporte.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColImporte.DataPropertyName = "Importe"
        Me.ColImporte.HeaderText = "Importe"
        Me.ColImporte.MinimumWidth = 6
        Me.ColImporte.Name = "ColImporte"
        Me.ColImporte.ReadOnly = True
        Me.ColImporte.Width = 78
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(388, 34)
        Me.Panel4.TabIndex = 575
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(154, 6)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 20)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Top 5 Clientes"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.White
        Me.GroupBox11.Location = New System.Drawing.Point(-2, -1)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox11.Size = New System.Drawing.Size(323, 4)
        Me.GroupBox11.TabIndex = 10
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "GroupBox11"
        '
        'pnl002
        '
        Me.pnl002.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl002, 10)
        Me.pnl002.Controls.Add(Me.btnActualizarInfo)
        Me.pnl002.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl002.Location = New System.Drawing.Point(334, 4)
        Me.pnl002.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnl002.Name = "pnl002"
        Me.pnl002.Size = New System.Drawing.Size(652, 33)
        Me.pnl002.TabIndex = 42
        '
        'btnActualizarInfo
        '
        Me.btnActualizarInfo.BackColor = System.Drawing.Color.SteelBlue
        Me.btnActualizarInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnActualizarInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActualizarInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.btnActualizarInfo.ForeColor = System.Drawing.Color.White
        Me.btnActualizarInfo.Location = New System.Drawing.Point(0, 0)
        Me.btnActualizarInfo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnActualizarInfo.Name = "btnActualizarInfo"
        Me.btnActualizarInfo.Size = New System.Drawing.Size(652, 33)
        Me.btnActualizarInfo.TabIndex = 9
        Me.btnActualizarInfo.Text = "Click para Actualizar Información"
        Me.btnActualizarInfo.UseVisualStyleBackColor = False
        '
        'pnl001
        '
        Me.pnl001.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl001, 5)
        Me.pnl001.Controls.Add(Me.lblMesActual)
        Me.pnl001.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl001.Location = New System.Drawing.Point(4, 4)
        Me.pnl001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnl001.Name = "pnl001"
        Me.pnl001.Size = New System.Drawing.Size(322, 33)
        Me.pnl001.TabIndex = 41
        '
        'lblMesActual
        '
        Me.lblMesActual.BackColor = System.Drawing.Color.White
        Me.lblMesActual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMesActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesActual.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblMesActual.Location = New System.Drawing.Point(0, 0)
        Me.lblMesActual.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMesActual.Name = "lblMesActual"
        Me.lblMesActual.Size = New System.Drawing.Size(322, 33)
        Me.lblMesActual.TabIndex = 2
        Me.lblMesActual.Text = "Abril 2023"
        Me.lblMesActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl08
        '
        Me.pnl08.BackColor = System.Drawing.Color.LightBlue
        Me.pnl08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl08, 6)
        Me.pnl08.Controls.Add(Me.chartTopProducts)
        Me.pnl08.Controls.Add(Me.GroupBox9)
        Me.pnl08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl08.Location = New System.Drawing.Point(728, 174)
        Me.pnl08.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pnl08.Name = "pnl08"
        Me.pnl08.Size = New System.Drawing.Size(392, 198)
        Me.pnl08.TabIndex = 40
        '
        'chartTopProducts
        '
        ChartArea2.Name = "ChartArea1"
        Me.chartTopProducts.ChartAreas.Add(ChartArea2)
        Me.chartTopProducts.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Legend2.IsTextAutoFit = False
        Legend2.Name = "Legend1"
        Me.chartTopProducts.Legends.Add(Legend2)
        Me.chartTopProducts.Location = New System.Drawing.Point(0, 0)
        Me.chartTopProducts.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chartTopProducts.Name = "chartTopProducts"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
        Series2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Series2.IsValueShownAsLabel = True
        Series2.LabelForeColor = System.Drawing.Color.White
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Series2.YValuesPerPoint = 4
        Me.chartTopProducts.Series.Add(Series2)
        Me.chartTopProducts.Size = New System.Drawing.Size(388, 194)
        Me.chartTopProducts.TabIndex = 38
        Me.chartTopProducts.Text = "chartTopProducts"
        Title2.Alignment = System.Drawing.ContentAlignment.TopLeft
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Title2.Name = "Title1"
        Title2.Text = "Top 5 Productos del Mes"
        Me.chartTopProducts.Titles.Add(Title2)
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(-2, -1)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox9.Size = New System.Drawing.Size(323, 4)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "GroupBox9"
        '
        'pnl07
        '
        Me.pnl07.BackColor = System.Drawing.Color.White
        Me.pnl07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl07, 6)
        Me.pnl07.Controls.Add(Me.ChartVtasLts)
        Me.pnl07.Controls.Add(Me.GroupBox7)
        Me.pnl07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl07.Location = New System.Drawing.Point(332, 174)
        Me.pnl07.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pnl07.Name = "pnl07"
        Me.pnl07.Size = New System.Drawing.Size(392, 198)
        Me.pnl07.TabIndex = 39
        '
        'ChartVtasLts
        '
        Me.ChartVtasLts.BorderlineWidth = 0
        ChartArea3.AlignmentOrientation = System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea3.AxisX.MajorGrid.Enabled = False
        ChartArea3.AxisX.MajorTickMark.Enabled = False
        ChartArea3.AxisX.ScaleBreakStyle.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea3.AxisX2.MajorGrid.Enabled = False
        ChartArea3.AxisX2.MajorTickMark.Enabled = False
        ChartArea3.AxisY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea3.AxisY.MajorGrid.Enabled = False
        ChartArea3.AxisY.MajorTickMark.Enabled = False
        ChartArea3.AxisY2.MajorGrid.Enabled = False
        ChartArea3.AxisY2.MajorTickMark.Enabled = False
        ChartArea3.BorderColor = System.Drawing.Color.Transparent
        ChartArea3.CursorX.AxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        ChartArea3.CursorY.AxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        ChartArea3.Name = "ChartArea1"
        Me.ChartVtasLts.ChartAreas.Add(ChartArea3)
        Me.ChartVtasLts.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.BackColor = System.Drawing.Color.White
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Legend3.IsTextAutoFit = False
        Legend3.Name = "Legend1"
        Me.ChartVtasLts.Legends.Add(Legend3)
        Me.ChartVtasLts.Location = New System.Drawing.Point(0, 0)
        Me.ChartVtasLts.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChartVtasLts.Name = "ChartVtasLts"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series3.CustomProperties = "DrawingStyle=LightToDark"
        Series3.IsVisibleInLegend = False
        Series3.IsXValueIndexed = True
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        DataPoint6.IsValueShownAsLabel = False
        DataPoint6.IsVisibleInLegend = False
        DataPoint7.IsValueShownAsLabel = False
        DataPoint8.IsValueShownAsLabel = False
        Series3.Points.Add(DataPoint6)
        Series3.Points.Add(DataPoint7)
        Series3.Points.Add(DataPoint8)
        Me.ChartVtasLts.Series.Add(Series3)
        Me.ChartVtasLts.Size = New System.Drawing.Size(388, 194)
        Me.ChartVtasLts.TabIndex = 31
        Title3.Alignment = System.Drawing.ContentAlignment.TopCenter
        Title3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Title3.ForeColor = System.Drawing.Color.DarkBlue
        Title3.Name = "Title1"
        Title3.Text = "Ventas del Mes en Litros"
        Me.ChartVtasLts.Titles.Add(Title3)
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Location = New System.Drawing.Point(-2, -1)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox7.Size = New System.Drawing.Size(323, 4)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "GroupBox7"
        '
        'pnl06
        '
        Me.pnl06.BackColor = System.Drawing.Color.White
        Me.pnl06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl06, 5)
        Me.pnl06.Controls.Add(Me.ChartTopVendedores)
        Me.pnl06.Controls.Add(Me.GroupBox1)
        Me.pnl06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl06.Location = New System.Drawing.Point(2, 174)
        Me.pnl06.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pnl06.Name = "pnl06"
        Me.TableLayoutPanel1.SetRowSpan(Me.pnl06, 2)
        Me.pnl06.Size = New System.Drawing.Size(326, 423)
        Me.pnl06.TabIndex = 38
        '
        'ChartTopVendedores
        '
        ChartArea4.AxisX.IsMarginVisible = False
        ChartArea4.AxisX.MajorGrid.Enabled = False
        ChartArea4.AxisX.MajorTickMark.Enabled = False
        ChartArea4.AxisY.MajorGrid.Enabled = False
        ChartArea4.AxisY.MajorTickMark.Enabled = False
        ChartArea4.Name = "ChartArea1"
        Me.ChartTopVendedores.ChartAreas.Add(ChartArea4)
        Me.ChartTopVendedores.Dock = System.Windows.Forms.DockStyle.Fill
        Legend4.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Legend4.IsTextAutoFit = False
        Legend4.Name = "Legend1"
        Me.ChartTopVendedores.Legends.Add(Legend4)
        Me.ChartTopVendedores.Location = New System.Drawing.Point(0, 0)
        Me.ChartTopVendedores.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChartTopVendedores.Name = "ChartTopVendedores"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedBar
        Series4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Series4.IsValueShownAsLabel = True
        Series4.IsVisibleInLegend = False
        Series4.LabelForeColor = System.Drawing.Color.White
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Series4.YValuesPerPoint = 4
        Me.ChartTopVendedores.Series.Add(Series4)
        Me.ChartTopVendedores.Size = New System.Drawing.Size(322, 419)
        Me.ChartTopVendedores.TabIndex = 39
        Me.ChartTopVendedores.Text = "Chart1"
        Title4.Alignment = System.Drawing.ContentAlignment.TopLeft
        Title4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Title4.Name = "Title1"
        Title4.Text = "Top 5 Vendedor del Mes"
        Me.ChartTopVendedores.Titles.Add(Title4)
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(-2, -1)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(323, 4)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'pnl05
        '
        Me.pnl05.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl05, 3)
        Me.pnl05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl05.Location = New System.Drawing.Point(1126, 45)
        Me.pnl05.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnl05.Name = "pnl05"
        Me.pnl05.Size = New System.Drawing.Size(204, 123)
        Me.pnl05.TabIndex = 35
        '
        'pnl04
        '
        Me.pnl04.BackColor = System.Drawing.Color.White
        Me.pnl04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl04, 3)
        Me.pnl04.Controls.Add(Me.Label21)
        Me.pnl04.Controls.Add(Me.Label26)
        Me.pnl04.Controls.Add(Me.Label27)
        Me.pnl04.Controls.Add(Me.GroupBox4)
        Me.pnl04.Controls.Add(Me.GroupBox8)
        Me.pnl04.Controls.Add(Me.lblImp_NCR_Mes)
        Me.pnl04.Controls.Add(Me.Label29)
        Me.pnl04.Controls.Add(Me.lblNum_NCR_Mes)
        Me.pnl04.Controls.Add(Me.Label31)
        Me.pnl04.Controls.Add(Me.Panel6)
        Me.pnl04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl04.Location = New System.Drawing.Point(928, 45)
        Me.pnl04.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnl04.Name = "pnl04"
        Me.pnl04.Size = New System.Drawing.Size(190, 123)
        Me.pnl04.TabIndex = 34
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.PowderBlue
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Location = New System.Drawing.Point(16, 84)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(23, 25)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "$"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.PowderBlue
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label26.ForeColor = System.Drawing.Color.Navy
        Me.Label26.Location = New System.Drawing.Point(136, 88)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(38, 17)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "MXN"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.PowderBlue
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Location = New System.Drawing.Point(16, 54)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 25)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "#"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox4.Location = New System.Drawing.Point(27, 77)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(132, 2)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GroupBox4"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox8.Location = New System.Drawing.Point(20, 48)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox8.Size = New System.Drawing.Size(150, 2)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "GroupBox8"
        '
        'lblImp_NCR_Mes
        '
        Me.lblImp_NCR_Mes.BackColor = System.Drawing.Color.PowderBlue
        Me.lblImp_NCR_Mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImp_NCR_Mes.ForeColor = System.Drawing.Color.Navy
        Me.lblImp_NCR_Mes.Location = New System.Drawing.Point(41, 84)
        Me.lblImp_NCR_Mes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblImp_NCR_Mes.Name = "lblImp_NCR_Mes"
        Me.lblImp_NCR_Mes.Size = New System.Drawing.Size(84, 24)
        Me.lblImp_NCR_Mes.TabIndex = 5
        Me.lblImp_NCR_Mes.Text = "100,000"
        Me.lblImp_NCR_Mes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.PowderBlue
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.Location = New System.Drawing.Point(66, 32)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 17)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "En el Mes"
        '
        'lblNum_NCR_Mes
        '
        Me.lblNum_NCR_Mes.BackColor = System.Drawing.Color.PowderBlue
        Me.lblNum_NCR_Mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNum_NCR_Mes.ForeColor = System.Drawing.Color.Navy
        Me.lblNum_NCR_Mes.Location = New System.Drawing.Point(40, 53)
        Me.lblNum_NCR_Mes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNum_NCR_Mes.Name = "lblNum_NCR_Mes"
        Me.lblNum_NCR_Mes.Size = New System.Drawing.Size(84, 24)
        Me.lblNum_NCR_Mes.TabIndex = 1
        Me.lblNum_NCR_Mes.Text = "100"
        Me.lblNum_NCR_Mes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label31.Location = New System.Drawing.Point(24, 3)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(155, 20)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Notas de Descuento"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.PowderBlue
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 25)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(186, 94)
        Me.Panel6.TabIndex = 23
        '
        'pnl03
        '
        Me.pnl03.BackColor = System.Drawing.Color.White
        Me.pnl03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl03, 3)
        Me.pnl03.Controls.Add(Me.Label8)
        Me.pnl03.Controls.Add(Me.Label17)
        Me.pnl03.Controls.Add(Me.Label19)
        Me.pnl03.Controls.Add(Me.GroupBox5)
        Me.pnl03.Controls.Add(Me.GroupBox6)
        Me.pnl03.Controls.Add(Me.lblImp_CANC_Mes)
        Me.pnl03.Controls.Add(Me.Label23)
        Me.pnl03.Controls.Add(Me.lblNum_CANC_Mes)
        Me.pnl03.Controls.Add(Me.Label25)
        Me.pnl03.Controls.Add(Me.Panel3)
        Me.pnl03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl03.Location = New System.Drawing.Point(730, 45)
        Me.pnl03.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnl03.Name = "pnl03"
        Me.pnl03.Size = New System.Drawing.Size(190, 123)
        Me.pnl03.TabIndex = 33
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Orange
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(13, 84)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 25)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "$"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Orange
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(138, 86)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 17)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "MXN"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Orange
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(14, 54)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 25)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "#"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox5.Location = New System.Drawing.Point(26, 76)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(150, 2)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "GroupBox5"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(20, 49)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(150, 2)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "GroupBox6"
        '
        'lblImp_CANC_Mes
        '
        Me.lblImp_CANC_Mes.BackColor = System.Drawing.Color.Orange
        Me.lblImp_CANC_Mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImp_CANC_Mes.ForeColor = System.Drawing.Color.White
        Me.lblImp_CANC_Mes.Location = New System.Drawing.Point(38, 83)
        Me.lblImp_CANC_Mes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblImp_CANC_Mes.Name = "lblImp_CANC_Mes"
        Me.lblImp_CANC_Mes.Size = New System.Drawing.Size(88, 24)
        Me.lblImp_CANC_Mes.TabIndex = 5
        Me.lblImp_CANC_Mes.Text = "100,000"
        Me.lblImp_CANC_Mes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Orange
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(64, 32)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 17)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "En el Mes"
        '
        'lblNum_CANC_Mes
        '
        Me.lblNum_CANC_Mes.BackColor = System.Drawing.Color.Orange
        Me.lblNum_CANC_Mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNum_CANC_Mes.ForeColor = System.Drawing.Color.White
        Me.lblNum_CANC_Mes.Location = New System.Drawing.Point(38, 51)
        Me.lblNum_CANC_Mes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNum_CANC_Mes.Name = "lblNum_CANC_Mes"
        Me.lblNum_CANC_Mes.Size = New System.Drawing.Size(87, 24)
        Me.lblNum_CANC_Mes.TabIndex = 1
        Me.lblNum_CANC_Mes.Text = "100"
        Me.lblNum_CANC_Mes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Orange
        Me.Label25.Location = New System.Drawing.Point(24, 3)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 20)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Facturas Canceladas"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Orange
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 25)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(186, 94)
        Me.Panel3.TabIndex = 22
        '
        'pnl02
        '
        Me.pnl02.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pnl02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl02, 6)
        Me.pnl02.Controls.Add(Me.Label5)
        Me.pnl02.Controls.Add(Me.Label20)
        Me.pnl02.Controls.Add(Me.Label15)
        Me.pnl02.Controls.Add(Me.Label14)
        Me.pnl02.Controls.Add(Me.Label13)
        Me.pnl02.Controls.Add(Me.Label11)
        Me.pnl02.Controls.Add(Me.GroupBox3)
        Me.pnl02.Controls.Add(Me.lblVtaImpDiaAyer)
        Me.pnl02.Controls.Add(Me.lblVtaLtsDiaAyer)
        Me.pnl02.Controls.Add(Me.GroupBox2)
        Me.pnl02.Controls.Add(Me.lblVtaImpDiaHoy)
        Me.pnl02.Controls.Add(Me.Label6)
        Me.pnl02.Controls.Add(Me.lblVtaLtsDiaHoy)
        Me.pnl02.Controls.Add(Me.Label10)
        Me.pnl02.Controls.Add(Me.Label7)
        Me.pnl02.Controls.Add(Me.Panel2)
        Me.pnl02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl02.Location = New System.Drawing.Point(334, 45)
        Me.pnl02.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnl02.Name = "pnl02"
        Me.pnl02.Size = New System.Drawing.Size(388, 123)
        Me.pnl02.TabIndex = 32
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(192, 84)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 25)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "$"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(2, 85)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(23, 25)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "$"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(337, 91)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 17)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "MXN"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(142, 90)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 17)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "MXN"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(334, 54)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 17)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Litros"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(139, 54)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 17)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Litros"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(233, 77)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(132, 2)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        '
        'lblVtaImpDiaAyer
        '
        Me.lblVtaImpDiaAyer.BackColor = System.Drawing.Color.White
        Me.lblVtaImpDiaAyer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVtaImpDiaAyer.Location = New System.Drawing.Point(218, 84)
        Me.lblVtaImpDiaAyer.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblVtaImpDiaAyer.Name = "lblVtaImpDiaAyer"
        Me.lblVtaImpDiaAyer.Size = New System.Drawing.Size(115, 24)
        Me.lblVtaImpDiaAyer.TabIndex = 11
        Me.lblVtaImpDiaAyer.Text = "100,000,000"
        Me.lblVtaImpDiaAyer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVtaLtsDiaAyer
        '
        Me.lblVtaLtsDiaAyer.BackColor = System.Drawing.Color.White
        Me.lblVtaLtsDiaAyer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVtaLtsDiaAyer.Location = New System.Drawing.Point(218, 51)
        Me.lblVtaLtsDiaAyer.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblVtaLtsDiaAyer.Name = "lblVtaLtsDiaAyer"
        Me.lblVtaLtsDiaAyer.Size = New System.Drawing.Size(115, 24)
        Me.lblVtaLtsDiaAyer.TabIndex = 10
        Me.lblVtaLtsDiaAyer.Text = "100,000,000"
        Me.lblVtaLtsDiaAyer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(33, 76)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(132, 2)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'lblVtaImpDiaHoy
        '
        Me.lblVtaImpDiaHoy.BackColor = System.Drawing.Color.White
        Me.lblVtaImpDiaHoy.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVtaImpDiaHoy.Location = New System.Drawing.Point(24, 84)
        Me.lblVtaImpDiaHoy.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblVtaImpDiaHoy.Name = "lblVtaImpDiaHoy"
        Me.lblVtaImpDiaHoy.Size = New System.Drawing.Size(115, 24)
        Me.lblVtaImpDiaHoy.TabIndex = 5
        Me.lblVtaImpDiaHoy.Text = "100,000,000"
        Me.lblVtaImpDiaHoy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(63, 33)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 17)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Hoy"
        '
        'lblVtaLtsDiaHoy
        '
        Me.lblVtaLtsDiaHoy.BackColor = System.Drawing.Color.White
        Me.lblVtaLtsDiaHoy.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVtaLtsDiaHoy.Location = New System.Drawing.Point(24, 51)
        Me.lblVtaLtsDiaHoy.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblVtaLtsDiaHoy.Name = "lblVtaLtsDiaHoy"
        Me.lblVtaLtsDiaHoy.Size = New System.Drawing.Size(115, 24)
        Me.lblVtaLtsDiaHoy.TabIndex = 1
        Me.lblVtaLtsDiaHoy.Text = "100,000,000"
        Me.lblVtaLtsDiaHoy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(154, 3)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 20)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Venta del día"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(268, 32)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 17)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Ayer"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 25)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(384, 94)
        Me.Panel2.TabIndex = 21
        '
        'pnl01
        '
        Me.pnl01.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.pnl01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel1.SetColumnSpan(Me.pnl01, 5)
        Me.pnl01.Controls.Add(Me.lblVtaTotalcIva)
        Me.pnl01.Controls.Add(Me.Label4)
        Me.pnl01.Controls.Add(Me.Label1)
        Me.pnl01.Controls.Add(Me.label3)
        Me.pnl01.Controls.Add(Me.lblVtaTotalsIva)
        Me.pnl01.Controls.Add(Me.label2)
        Me.pnl01.Controls.Add(Me.Panel1)
        Me.pnl01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl01.Location = New System.Drawing.Point(4, 45)
        Me.pnl01.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnl01.Name = "pnl01"
        Me.pnl01.Size = New System.Drawing.Size(322, 123)
        Me.pnl01.TabIndex = 30
        '
        'lblVtaTotalcIva
        '
        Me.lblVtaTotalcIva.AutoSize = True
        Me.lblVtaTotalcIva.BackColor = System.Drawing.Color.White
        Me.lblVtaTotalcIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVtaTotalcIva.ForeColor = System.Drawing.Color.DimGray
        Me.lblVtaTotalcIva.Location = New System.Drawing.Point(148, 75)
        Me.lblVtaTotalcIva.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblVtaTotalcIva.Name = "lblVtaTotalcIva"
        Me.lblVtaTotalcIva.Size = New System.Drawing.Size(121, 25)
        Me.lblVtaTotalcIva.TabIndex = 5
        Me.lblVtaTotalcIva.Text = "100,000,000"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(59, 77)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "con IVA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(59, 43)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "sin  IVA"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.White
        Me.label3.Location = New System.Drawing.Point(268, 5)
        Me.label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(47, 20)
        Me.label3.TabIndex = 2
        Me.label3.Text = "MXN"
        '
        'lblVtaTotalsIva
        '
        Me.lblVtaTotalsIva.AutoSize = True
        Me.lblVtaTotalsIva.BackColor = System.Drawing.Color.White
        Me.lblVtaTotalsIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVtaTotalsIva.ForeColor = System.Drawing.Color.DimGray
        Me.lblVtaTotalsIva.Location = New System.Drawing.Point(149, 41)
        Me.lblVtaTotalsIva.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblVtaTotalsIva.Name = "lblVtaTotalsIva"
        Me.lblVtaTotalsIva.Size = New System.Drawing.Size(121, 25)
        Me.lblVtaTotalsIva.TabIndex = 1
        Me.lblVtaTotalsIva.Text = "100,000,000"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.White
        Me.label2.Location = New System.Drawing.Point(31, 5)
        Me.label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(102, 20)
        Me.label2.TabIndex = 0
        Me.label2.Text = "Total Venta"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 94)
        Me.Panel1.TabIndex = 20
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.White
        Me.GroupBox10.Location = New System.Drawing.Point(-2, -1)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox10.Size = New System.Drawing.Size(323, 4)
        Me.GroupBox10.TabIndex = 10
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "GroupBox10"
        '
        'DashBoardVentas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1334, 599)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "DashBoardVentas"
        Me.Text = "Dashboard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnl10.ResumeLayout(False)
        CType(Me.ChartLowVendedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl09.ResumeLayout(False)
        CType(Me.GridClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnl002.ResumeLayout(False)
        Me.pnl001.ResumeLayout(False)
        Me.pnl08.ResumeLayout(False)
        CType(Me.chartTopProducts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl07.ResumeLayout(False)
        CType(Me.ChartVtasLts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl06.ResumeLayout(False)
        CType(Me.ChartTopVendedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl04.ResumeLayout(False)
        Me.pnl04.PerformLayout()
        Me.pnl03.ResumeLayout(False)
        Me.pnl03.PerformLayout()
        Me.pnl02.ResumeLayout(False)
        Me.pnl02.PerformLayout()
        Me.pnl01.ResumeLayout(False)
        Me.pnl01.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Private WithEvents pnl01 As Panel
    Private WithEvents label3 As Label
    Private WithEvents lblVtaTotalsIva As Label
    Private WithEvents label2 As Label
    Private WithEvents lblVtaTotalcIva As Label
    Private WithEvents Label4 As Label
    Private WithEvents Label1 As Label
    Private WithEvents pnl02 As Panel
    Friend WithEvents GroupBox3 As GroupBox
    Private WithEvents Label7 As Label
    Private WithEvents lblVtaImpDiaAyer As Label
    Private WithEvents lblVtaLtsDiaAyer As Label
    Friend WithEvents GroupBox2 As GroupBox
    Private WithEvents lblVtaImpDiaHoy As Label
    Private WithEvents Label6 As Label
    Private WithEvents lblVtaLtsDiaHoy As Label
    Private WithEvents Label10 As Label
    Private WithEvents Label13 As Label
    Private WithEvents Label11 As Label
    Private WithEvents Label15 As Label
    Private WithEvents Label14 As Label
    Private WithEvents pnl04 As Panel
    Private WithEvents Label21 As Label
    Private WithEvents Label26 As Label
    Private WithEvents Label27 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox8 As GroupBox
    Private WithEvents lblImp_NCR_Mes As Label
    Private WithEvents Label29 As Label
    Private WithEvents lblNum_NCR_Mes As Label
    Private WithEvents Label31 As Label
    Private WithEvents pnl03 As Panel
    Private WithEvents Label17 As Label
    Private WithEvents Label19 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Private WithEvents lblImp_CANC_Mes As Label
    Private WithEvents Label23 As Label
    Private WithEvents lblNum_CANC_Mes As Label
    Private WithEvents Label25 As Label
    Private WithEvents Label20 As Label
    Private WithEvents pnl05 As Panel
    Private WithEvents Label5 As Label
    Private WithEvents Label8 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents pnl07 As Panel
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents pnl06 As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents pnl08 As Panel
    Private WithEvents chartTopProducts As DataVisualization.Charting.Chart
    Friend WithEvents GroupBox9 As GroupBox
    Private WithEvents ChartTopVendedores As DataVisualization.Charting.Chart
    Private WithEvents pnl001 As Panel
    Private WithEvents lblMesActual As Label
    Private WithEvents pnl002 As Panel
    Friend WithEvents btnActualizarInfo As Button
    Friend WithEvents pnl09 As Panel
    Friend WithEvents GroupBox11 As GroupBox
    Private WithEvents ChartVtasLts As DataVisualization.Charting.Chart
    Friend WithEvents pnl10 As Panel
    Friend WithEvents GroupBox12 As GroupBox
    Private WithEvents ChartLowVendedores As DataVisualization.Charting.Chart
    Friend WithEvents GridClientes As DataGridView
    Friend WithEvents ColId_Cliente As DataGridViewTextBoxColumn
    Friend WithEvents ColNombre As DataGridViewTextBoxColumn
    Friend WithEvents ColLitros As DataGridViewTextBoxColumn
    Friend WithEvents ColImporte As DataGridViewTextBoxColumn
    Friend WithEvents Panel4 As Panel
    Private WithEvents Label9 As Label
End Class
