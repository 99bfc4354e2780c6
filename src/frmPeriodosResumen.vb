' Builds a summary by week from a daily grid passed in through DataGridT. The grid is first copied
' into a DataTable. obtSum then adds up fixed row ranges for days 1-7, 8-14, 15-21 and 22-31, and
' a fifth row totals those four. The first column is the day label and the last holds percentages
' kept as text. The result is bound to DGV_periodos, whose handlers add litre units, show zeros as
' dashes, tint the total row and turn off sorting.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports ThoughtWorks.QRCode.Codec.Util

Public Class frmPeriodosResumen
    ''' <summary>
    ''' The caller must assign this before the form loads, because Load reads its columns and rows
    ''' directly.
    ''' </summary>
    Public DataGridT As DataGridView

    Private Sub frmPeriodosResumen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dtR As New DataTable()
        Dim dtResumen As New DataTable()
        ' Both tables use the grid's header texts as column names, so the grid needs a column
        ' headed "Dia" for the labels set below.
        For Each column As DataGridViewColumn In DataGridT.Columns
            dtR.Columns.Add(column.HeaderText, column.ValueType)
            dtResumen.Columns.Add(column.HeaderText, column.ValueType)
        Next

        For Each row As DataGridViewRow In DataGridT.Rows
            Dim dataRow As DataRow = dtR.NewRow()
            For Each cell As DataGridViewCell In row.Cells
                ' Empty cells stay DBNull in the copy, and obtSum skips them because their text
                ' does not parse.
                If cell.Value IsNot Nothing Then
                    dataRow(cell.ColumnIndex) = cell.Value
                End If
            Next
            dtR.Rows.Add(dataRow)
        Next

        ' Row indexes are zero-based days, so 0-6 covers days 1-7. The last range reaches index
        ' 30, which needs at least 31 rows in the source grid.
        Dim sumDias01a07 As DataRow = obtSum(dtR, dtResumen, 0, 6)
        Dim sumDias08a14 As DataRow = obtSum(dtR, dtResumen, 7, 13)
        Dim sumDias15a21 As DataRow = obtSum(dtR, dtResumen, 14, 20)
        Dim sumDias22a31 As DataRow = obtSum(dtR, dtResumen, 21, 30)

        dtResumen.Rows.Add(sumDias01a07)
        dtResumen.Rows.Add(sumDias08a14)
        dtResumen.Rows.Add(sumDias15a21)
        dtResumen.Rows.Add(sumDias22a31)
        dtResumen.Rows(0)("Dia") = "01-07"
        dtResumen.Rows(1)("Dia") = "08-14"
        dtResumen.Rows(2)("Dia") = "15-21"
        dtResumen.Rows(3)("Dia") = "22-31"

        Dim totalColumnsResumen As Integer = dtResumen.Columns.Count
        Dim rowTotalResumen As DataRow = dtResumen.NewRow()

        ' Starts at column 1 to skip the label column. The percentage column is included, with "%"
        ' trimmed before parsing, so "40%" and "60%" add up to 100.
        For column As Integer = 1 To totalColumnsResumen - 1
            Dim totalColumna As Decimal = 0
            For Each row As DataRow In dtResumen.Rows
                Dim result As String = row(column).ToString()
                result = result.TrimEnd("%"c)
                totalColumna += Decimal.Parse(result, Globalization.NumberStyles.Float)
            Next
            rowTotalResumen(column) = totalColumna
        Next

        dtResumen.Rows.Add(rowTotalResumen)
        ' Index 4 is the total row, the same index that RowPostPaint tints.
        dtResumen.Rows(4)("Dia") = "Total"
        DGV_periodos.DataSource = dtResumen
    End Sub
    ''' <summary>
    ''' Returns a new row shaped like the summary table. Each middle column holds the sum of rows
    ''' filaInicio through filaFin, both included. The last column holds the summed percentages as
    ''' text. Cells that don't parse as numbers count as zero.
    ''' </summary>
    Private Function obtSum(dataTable As DataTable, dataTableResumen As DataTable, filaInicio As Integer, filaFin As Integer) As DataRow
        Dim sumRow As DataRow = dataTableResumen.NewRow()
        Dim numColumns As Integer = dataTable.Columns.Count
        Dim sumPorcentaje As Double

        For column As Integer = 1 To numColumns - 2
            Dim columnSum As Double = 0
            For row As Integer = filaInicio To filaFin
                Dim cellValue As String = dataTable.Rows(row)(column).ToString()
                Dim value As Double
                If Double.TryParse(cellValue, value) Then
                    columnSum += value
                End If
            Next
            sumRow(column) = columnSum
        Next

        sumPorcentaje = 0
        For row As Integer = filaInicio To filaFin
            Dim cellValue As String = dataTable.Rows(row)(numColumns - 1).ToString()
            Dim percentValue As Double
            If Double.TryParse(cellValue.TrimEnd("%"c), percentValue) Then
                sumPorcentaje += percentValue
            End If
        Next

        ' For example "10%", "5.5%" and an empty cell give 15.5, stored as "15.5%".
        sumRow(numColumns - 1) = CStr(sumPorcentaje) + "%"
        Return sumRow
    End Function

    Private Sub DGV_periodos_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DGV_periodos.RowPostPaint
        If e.RowIndex = 4 Then
            Dim row As DataGridViewRow = DGV_periodos.Rows(e.RowIndex)
            row.DefaultCellStyle.BackColor = Color.FromArgb(221, 234, 247)
        End If
    End Sub

    Private Sub DGV_periodos_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DGV_periodos.CellFormatting
        ' Only the middle columns get the litre suffix. The label and percentage columns keep
        ' their text, and DBNull cells are left as they are.
        If e.ColumnIndex <> 0 And e.ColumnIndex <> DGV_periodos.Columns.Count() - 1 Then
            If e.RowIndex >= 0 Then
                Dim val = e.Value
                If IsDBNull(val) Then
                Else
                    e.Value = val.ToString() + " Lts"
                    e.FormattingApplied = True
                End If
            End If
        End If

        If e.RowIndex >= 0 AndAlso e.Value IsNot Nothing Then
            ' Runs after the suffix is added, so a zero quantity shows as "-".
            If e.Value.ToString() = "0 Lts" Then
                e.Value = "-"
                e.FormattingApplied = True
            End If
        End If
    End Sub
    Private Sub DGV_periodos_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DGV_periodos.DataBindingComplete
        For Each column As DataGridViewColumn In DGV_periodos.Columns
            ' Turning off sorting keeps the total row last, at index 4, where the tint is applied.
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub
End Class
