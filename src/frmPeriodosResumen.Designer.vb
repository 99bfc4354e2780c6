<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPeriodosResumen
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DGV_periodos = New System.Windows.Forms.DataGridView()
        CType(Me.DGV_periodos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV_periodos
        '
        Me.DGV_periodos.AllowUserToAddRows = False
        Me.DGV_periodos.AllowUserToDeleteRows = False
        Me.DGV_periodos.AllowUserToResizeColumns = False
        Me.DGV_periodos.AllowUserToResizeRows = False
        Me.DGV_periodos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_periodos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGV_periodos.BackgroundColor = System.Drawing.Color.White
        Me.DGV_periodos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGV_periodos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_periodos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_periodos.GridColor = System.Drawing.Color.White
        Me.DGV_periodos.Location = New System.Drawing.Point(0, 0)
        Me.DGV_periodos.Name = "DGV_periodos"
        Me.DGV_periodos.ReadOnly = True
        Me.DGV_periodos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DGV_periodos.RowHeadersVisible = False
        Me.DGV_periodos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV_periodos.Size = New System.Drawing.Size(1055, 149)
        Me.DGV_periodos.TabIndex = 2
        '
        'frmPeriodosResumen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1055, 149)
        Me.Controls.Add(Me.DGV_periodos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmPeriodosResumen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Períodos Días"
        CType(Me.DGV_periodos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGV_periodos As DataGridView
End Class
