''' <summary>
''' Lets the user pick a vehicle from a filterable grid and hands the choice back through public
''' fields. Each change to the name box, the second text box or the type combo reruns Consulta,
''' which asks ConsultasActivos for matching rows using those three filters plus oop. Clicking a row
''' stores its column 3, 0 and 8 values into nombrV, idVehiculo and idLargo. Double-clicking a row
''' stores the same values and closes the form. Cancel, or a header or empty row, stores the
''' sentinels "SIN SELECCION" and -1. The caller reads the fields after the form closes.
''' </summary>
Public Class FrmModal_Vehiculo
    Dim _consActivos As New ConsultasActivos
    Public nombrV As String
    Public idVehiculo As Integer
    Public idLargo As String
    ''' <summary>
    ''' Passed unchanged to every query, so the caller must set it before the form loads.
    ''' </summary>
    Public oop As Boolean
    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        nombrV = "SIN SELECCION"
        idVehiculo = -1
        idLargo = "SIN SELECCION"
        Me.Close()
    End Sub

    Private Sub FrmModal_Vehiculo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first query runs before the type combo is filled, so its type filter is whatever
        ' text the combo starts with.
        Call Consulta()
        _consActivos.LlenaSucursal(cmb_T1_Tipo, "EAGLE")
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a fresh DataTable built from the current filter values.
    ''' </summary>
    Private Sub Consulta()
        Dim dta As DataTable = _consActivos.ConsultavehiculosModal(txt_T1_nombre.Text, cmb_T1_Tipo.Text, TextBox1.Text, oop)
        ' The grid must be unbound first, because Rows.Clear fails on a data-bound grid.
        dgv_terrenos.DataSource = Nothing
        dgv_terrenos.Rows.Clear()
        dgv_terrenos.DataSource = dta
    End Sub

    Private Sub txt_T1_nombre_TextChanged(sender As Object, e As EventArgs) Handles txt_T1_nombre.TextChanged
        Call Consulta()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Call Consulta()
    End Sub

    Private Sub cmb_T1_Tipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_T1_Tipo.SelectedIndexChanged
        Call Consulta()
    End Sub

    ''' <summary>
    ''' Closes without touching the fields, so they keep whatever the last row click or the caller
    ''' left in them.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Me.Close()
    End Sub

    Private Sub dgv_terrenos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_terrenos.CellClick
        If e.RowIndex >= 0 Then ''Confirma que el clic no sea en el encabezado del datagridview.
            ' Column 3 holds the name, column 0 the numeric id and column 8 the long id, all read
            ' by position.
            Dim texto = dgv_terrenos.Rows(e.RowIndex).Cells(3).Value
            Dim idVe = dgv_terrenos.Rows(e.RowIndex).Cells(0).Value
            Dim idlarg = dgv_terrenos.Rows(e.RowIndex).Cells(8).Value
            If texto IsNot Nothing Then ''Confirma que la celda no este vacia
                nombrV = texto.ToString
                ' The string is converted implicitly to the Integer field.
                idVehiculo = idVe.ToString
                idLargo = idlarg.ToString
            Else
                nombrV = "SIN SELECCION"
                idVehiculo = -1
                idLargo = "SIN SELECCION"
            End If
        Else
            nombrV = "SIN SELECCION"
            idVehiculo = -1
            idLargo = "SIN SELECCION"
        End If

    End Sub

    ''' <summary>
    ''' Matches CellClick, but a valid row also closes the form. An empty row leaves the form open
    ''' with the sentinels stored.
    ''' </summary>
    Private Sub dgv_terrenos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_terrenos.CellContentDoubleClick
        If e.RowIndex >= 0 Then ''Confirma que se de dos clic y no en el encabezado del datagridview.
            Dim texto = dgv_terrenos.Rows(e.RowIndex).Cells(3).Value
            Dim idVe = dgv_terrenos.Rows(e.RowIndex).Cells(0).Value
            Dim idlarg = dgv_terrenos.Rows(e.RowIndex).Cells(8).Value
            If texto IsNot Nothing Then ''Confirma que la celda no este vacia
                nombrV = texto.ToString
                idVehiculo = idVe.ToString
                idLargo = idlarg.ToString
                Me.Close()
            Else
                nombrV = "SIN SELECCION"
                idVehiculo = -1
                idLargo = "SIN SELECCION"
            End If
        Else
            nombrV = "SIN SELECCION"
            idVehiculo = -1
            idLargo = "SIN SELECCION"
        End If

    End Sub
End Class
