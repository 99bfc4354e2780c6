<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashBoardAdmon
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
        Me.pnlEncabezado = New System.Windows.Forms.Panel()
        Me.lblFechaActual = New System.Windows.Forms.Label()
        Me.btnActualizarInfo = New System.Windows.Forms.Button()
        Me.pnlTotales = New System.Windows.Forms.Panel()
        Me.GroupSaldoTotal = New System.Windows.Forms.GroupBox()
        Me.lblSaldoTotal = New System.Windows.Forms.Label()
        Me.lblUnidadSaldoTotal = New System.Windows.Forms.Label()
        Me.GroupSaldoVencido = New System.Windows.Forms.GroupBox()
        Me.lblSaldoVencido = New System.Windows.Forms.Label()
        Me.lblUnidadSaldoVencido = New System.Windows.Forms.Label()
        Me.GroupFacturasAbiertas = New System.Windows.Forms.GroupBox()
        Me.lblFacturasAbiertas = New System.Windows.Forms.Label()
        Me.lblUnidadFacturasAbiertas = New System.Windows.Forms.Label()
        Me.GridClientes = New System.Windows.Forms.DataGridView()
        Me.ColId_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSaldo_Vencido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSaldo_Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFacturas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlEncabezado.SuspendLayout()
        Me.pnlTotales.SuspendLayout()
        Me.GroupSaldoTotal.SuspendLayout()
        Me.GroupSaldoVencido.SuspendLayout()
        Me.GroupFacturasAbiertas.SuspendLayout()
        CType(Me.GridClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlEncabezado
        '
        Me.pnlEncabezado.BackColor = System.Drawing.Color.White
        Me.pnlEncabezado.Controls.Add(Me.btnActualizarInfo)
        Me.pnlEncabezado.Controls.Add(Me.lblFechaActual)
        Me.pnlEncabezado.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEncabezado.Location = New System.Drawing.Point(0, 0)
        Me.pnlEncabezado.Name = "pnlEncabezado"
        Me.pnlEncabezado.Size = New System.Drawing.Size(984, 40)
        Me.pnlEncabezado.TabIndex = 0
        '
        'lblFechaActual
        '
        Me.lblFechaActual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFechaActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblFechaActual.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblFechaActual.Location = New System.Drawing.Point(0, 0)
        Me.lblFechaActual.Name = "lblFechaActual"
        Me.lblFechaActual.Size = New System.Drawing.Size(634, 40)
        Me.lblFechaActual.TabIndex = 0
        Me.lblFechaActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnActualizarInfo
        '
        Me.btnActualizarInfo.BackColor = System.Drawing.Color.SteelBlue
        Me.btnActualizarInfo.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnActualizarInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActualizarInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.btnActualizarInfo.ForeColor = System.Drawing.Color.White
        Me.btnActualizarInfo.Location = New System.Drawing.Point(634, 0)
        Me.btnActualizarInfo.Name = "btnActualizarInfo"
        Me.btnActualizarInfo.Size = New System.Drawing.Size(350, 40)
        Me.btnActualizarInfo.TabIndex = 1
        Me.btnActualizarInfo.Text = "Click para Actualizar Información"
        Me.btnActualizarInfo.UseVisualStyleBackColor = False
        '
        'pnlTotales
        '
        Me.pnlTotales.Controls.Add(Me.GroupFacturasAbiertas)
        Me.pnlTotales.Controls.Add(Me.GroupSaldoVencido)
        Me.pnlTotales.Controls.Add(Me.GroupSaldoTotal)
        Me.pnlTotales.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTotales.Location = New System.Drawing.Point(0, 40)
        Me.pnlTotales.Name = "pnlTotales"
        Me.pnlTotales.Size = New System.Drawing.Size(984, 100)
        Me.pnlTotales.TabIndex = 1
        '
        'GroupSaldoTotal
        '
        Me.GroupSaldoTotal.Controls.Add(Me.lblSaldoTotal)
        Me.GroupSaldoTotal.Controls.Add(Me.lblUnidadSaldoTotal)
        Me.GroupSaldoTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupSaldoTotal.Location = New System.Drawing.Point(12, 6)
        Me.GroupSaldoTotal.Name = "GroupSaldoTotal"
        Me.GroupSaldoTotal.Size = New System.Drawing.Size(300, 86)
        Me.GroupSaldoTotal.TabIndex = 0
        Me.GroupSaldoTotal.TabStop = False
        Me.GroupSaldoTotal.Text = "Saldo Total"
        '
        'lblSaldoTotal
        '
        Me.lblSaldoTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.lblSaldoTotal.ForeColor = System.Drawing.Color.Navy
        Me.lblSaldoTotal.Location = New System.Drawing.Point(60, 30)
        Me.lblSaldoTotal.Name = "lblSaldoTotal"
        Me.lblSaldoTotal.Size = New System.Drawing.Size(230, 36)
        Me.lblSaldoTotal.TabIndex = 1
        Me.lblSaldoTotal.Text = "0"
        Me.lblSaldoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnidadSaldoTotal
        '
        Me.lblUnidadSaldoTotal.Location = New System.Drawing.Point(8, 38)
        Me.lblUnidadSaldoTotal.Name = "lblUnidadSaldoTotal"
        Me.lblUnidadSaldoTotal.Size = New System.Drawing.Size(50, 20)
        Me.lblUnidadSaldoTotal.TabIndex = 0
        Me.lblUnidadSaldoTotal.Text = "$ MXN"
        '
        'GroupSaldoVencido
        '
        Me.GroupSaldoVencido.Controls.Add(Me.lblSaldoVencido)
        Me.GroupSaldoVencido.Controls.Add(Me.lblUnidadSaldoVencido)
        Me.GroupSaldoVencido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupSaldoVencido.Location = New System.Drawing.Point(332, 6)
        Me.GroupSaldoVencido.Name = "GroupSaldoVencido"
        Me.GroupSaldoVencido.Size = New System.Drawing.Size(300, 86)
        Me.GroupSaldoVencido.TabIndex = 1
        Me.GroupSaldoVencido.TabStop = False
        Me.GroupSaldoVencido.Text = "Saldo Vencido"
        '
        'lblSaldoVencido
        '
        Me.lblSaldoVencido.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.lblSaldoVencido.ForeColor = System.Drawing.Color.Navy
        Me.lblSaldoVencido.Location = New System.Drawing.Point(60, 30)
        Me.lblSaldoVencido.Name = "lblSaldoVencido"
        Me.lblSaldoVencido.Size = New System.Drawing.Size(230, 36)
        Me.lblSaldoVencido.TabIndex = 1
        Me.lblSaldoVencido.Text = "0"
        Me.lblSaldoVencido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnidadSaldoVencido
        '
        Me.lblUnidadSaldoVencido.Location = New System.Drawing.Point(8, 38)
        Me.lblUnidadSaldoVencido.Name = "lblUnidadSaldoVencido"
        Me.lblUnidadSaldoVencido.Size = New System.Drawing.Size(50, 20)
        Me.lblUnidadSaldoVencido.TabIndex = 0
        Me.lblUnidadSaldoVencido.Text = "$ MXN"
        '
        'GroupFacturasAbiertas
        '
        Me.GroupFacturasAbiertas.Controls.Add(Me.lblFacturasAbiertas)
        Me.GroupFacturasAbiertas.Controls.Add(Me.lblUnidadFacturasAbiertas)
        Me.GroupFacturasAbiertas.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupFacturasAbiertas.Location = New System.Drawing.Point(652, 6)
        Me.GroupFacturasAbiertas.Name = "GroupFacturasAbiertas"
        Me.GroupFacturasAbiertas.Size = New System.Drawing.Size(300, 86)
        Me.GroupFacturasAbiertas.TabIndex = 2
        Me.GroupFacturasAbiertas.TabStop = False
        Me.GroupFacturasAbiertas.Text = "Facturas Abiertas"
        '
        'lblFacturasAbiertas
        '
        Me.lblFacturasAbiertas.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.lblFacturasAbiertas.ForeColor = System.Drawing.Color.Navy
        Me.lblFacturasAbiertas.Location = New System.Drawing.Point(60, 30)
        Me.lblFacturasAbiertas.Name = "lblFacturasAbiertas"
        Me.lblFacturasAbiertas.Size = New System.Drawing.Size(230, 36)
        Me.lblFacturasAbiertas.TabIndex = 1
        Me.lblFacturasAbiertas.Text = "0"
        Me.lblFacturasAbiertas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnidadFacturasAbiertas
        '
        Me.lblUnidadFacturasAbiertas.Location = New System.Drawing.Point(8, 38)
        Me.lblUnidadFacturasAbiertas.Name = "lblUnidadFacturasAbiertas"
        Me.lblUnidadFacturasAbiertas.Size = New System.Drawing.Size(50, 20)
        Me.lblUnidadFacturasAbiertas.TabIndex = 0
        Me.lblUnidadFacturasAbiertas.Text = "#"
        '
        'GridClientes
        '
        Me.GridClientes.AllowUserToAddRows = False
        Me.GridClientes.AllowUserToDeleteRows = False
        Me.GridClientes.AutoGenerateColumns = False
        Me.GridClientes.BackgroundColor = System.Drawing.Color.White
        Me.GridClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColId_Cliente, Me.ColNombre, Me.ColSaldo_Vencido, Me.ColSaldo_Total, Me.ColFacturas})
        Me.GridClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridClientes.Location = New System.Drawing.Point(0, 140)
        Me.GridClientes.Name = "GridClientes"
        Me.GridClientes.ReadOnly = True
        Me.GridClientes.RowHeadersVisible = False
        Me.GridClientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridClientes.Size = New System.Drawing.Size(984, 421)
        Me.GridClientes.TabIndex = 2
        '
        'ColId_Cliente
        '
        Me.ColId_Cliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColId_Cliente.DataPropertyName = "Id_Cliente"
        Me.ColId_Cliente.HeaderText = "Id"
        Me.ColId_Cliente.Name = "ColId_Cliente"
        Me.ColId_Cliente.ReadOnly = True
        '
        'ColNombre
        '
        Me.ColNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNombre.DataPropertyName = "Nombre"
        Me.ColNombre.HeaderText = "Nombre"
        Me.ColNombre.Name = "ColNombre"
        Me.ColNombre.ReadOnly = True
        '
        'ColSaldo_Vencido
        '
        Me.ColSaldo_Vencido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSaldo_Vencido.DataPropertyName = "Saldo_Vencido"
        Me.ColSaldo_Vencido.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "N2", .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight}
        Me.ColSaldo_Vencido.HeaderText = "Saldo Vencido"
        Me.ColSaldo_Vencido.Name = "ColSaldo_Vencido"
        Me.ColSaldo_Vencido.ReadOnly = True
        '
        'ColSaldo_Total
        '
        Me.ColSaldo_Total.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColSaldo_Total.DataPropertyName = "Saldo_Total"
        Me.ColSaldo_Total.DefaultCellStyle = New System.Windows.Forms.DataGridViewCellStyle() With {.Format = "N2", .Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight}
        Me.ColSaldo_Total.HeaderText = "Saldo Total"
        Me.ColSaldo_Total.Name = "ColSaldo_Total"
        Me.ColSaldo_Total.ReadOnly = True
        '
        'ColFacturas
        '
        Me.ColFacturas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFacturas.DataPropertyName = "Facturas"
        Me.ColFacturas.HeaderText = "Facturas Vencidas"
        Me.ColFacturas.Name = "ColFacturas"
        Me.ColFacturas.ReadOnly = True
        '
        'DashBoardAdmon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.GridClientes)
        Me.Controls.Add(Me.pnlTotales)
        Me.Controls.Add(Me.pnlEncabezado)
        Me.Name = "DashBoardAdmon"
        Me.Text = "Dashboard Admon"
        Me.pnlEncabezado.ResumeLayout(False)
        Me.pnlTotales.ResumeLayout(False)
        Me.GroupSaldoTotal.ResumeLayout(False)
        Me.GroupSaldoVencido.ResumeLayout(False)
        Me.GroupFacturasAbiertas.ResumeLayout(False)
        CType(Me.GridClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlEncabezado As Panel
    Friend WithEvents lblFechaActual As Label
    Friend WithEvents btnActualizarInfo As Button
    Friend WithEvents pnlTotales As Panel
    Friend WithEvents GroupSaldoTotal As GroupBox
    Friend WithEvents lblSaldoTotal As Label
    Friend WithEvents lblUnidadSaldoTotal As Label
    Friend WithEvents GroupSaldoVencido As GroupBox
    Friend WithEvents lblSaldoVencido As Label
    Friend WithEvents lblUnidadSaldoVencido As Label
    Friend WithEvents GroupFacturasAbiertas As GroupBox
    Friend WithEvents lblFacturasAbiertas As Label
    Friend WithEvents lblUnidadFacturasAbiertas As Label
    Friend WithEvents GridClientes As DataGridView
    Friend WithEvents ColId_Cliente As DataGridViewTextBoxColumn
    Friend WithEvents ColNombre As DataGridViewTextBoxColumn
    Friend WithEvents ColSaldo_Vencido As DataGridViewTextBoxColumn
    Friend WithEvents ColSaldo_Total As DataGridViewTextBoxColumn
    Friend WithEvents ColFacturas As DataGridViewTextBoxColumn
End Class
