' Controls how the client sales grid (dgvVentasCliente) and its companion grid (dgvVentasClienteT)
' show margin data. The two radio buttons and the shared field iColInvisible decide which margin
' column group is visible in both grids at once. Horizontal scrolling of the sales grid is copied
' to the companion grid so their columns stay aligned. A double-click on Label1 shades the sales
' grid in alternating bands, based on the value in the first cell of each row.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing
Imports Microsoft.Office.Interop

Partial Public Class frmAnalisisCliente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the current state of both radio buttons instead of trusting whichever event called it,
    ''' so the result is the same however often or in whatever order it runs. When iColInvisible is
    ''' 0, each margin group follows its own button. Any other value hides every margin column,
    ''' whatever the buttons say.
    ''' </summary>
    Private Sub invisiblemargen()
        If iColInvisible = 0 Then
            ' With rbMargen checked and rbMargenC unchecked, Margen1 to Margen14 show and MargenC1
            ' to MargenC14 are hidden. If neither button is checked, both groups are hidden.
            dgvVentasCliente.Columns.Item("ColvcMargen1").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen2").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen3").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen4").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen5").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen6").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen7").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen8").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen9").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen10").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen11").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen12").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen13").Visible = rbMargen.Checked
            dgvVentasCliente.Columns.Item("ColvcMargen14").Visible = rbMargen.Checked

            dgvVentasCliente.Columns.Item("ColvcMargenC1").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC2").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC3").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC4").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC5").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC6").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC7").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC8").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC9").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC10").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC11").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC12").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC13").Visible = rbMargenC.Checked
            dgvVentasCliente.Columns.Item("ColvcMargenC14").Visible = rbMargenC.Checked

            ' These columns are addressed by position, not by name. Positions 19 to 32 must stay
            ' the first margin group and 33 to 46 the second. Inserting or reordering columns in
            ' dgvVentasClienteT would make these lines toggle the wrong columns.
            dgvVentasClienteT.Columns.Item(19).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(20).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(21).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(22).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(23).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(24).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(25).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(26).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(27).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(28).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(29).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(30).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(31).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(32).Visible = rbMargen.Checked
            dgvVentasClienteT.Columns.Item(33).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(34).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(35).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(36).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(37).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(38).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(39).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(40).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(41).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(42).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(43).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(44).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(45).Visible = rbMargenC.Checked
            dgvVentasClienteT.Columns.Item(46).Visible = rbMargenC.Checked
        Else
            ' This branch runs for any nonzero iColInvisible. It hides the same 56 columns the
            ' first branch toggles, leaving nothing visible from either margin group.
            dgvVentasCliente.Columns.Item("ColvcMargen1").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen2").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen3").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen4").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen5").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen6").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen7").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen8").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen9").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen10").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen11").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen12").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen13").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargen14").Visible = False

            dgvVentasCliente.Columns.Item("ColvcMargenC1").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC2").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC3").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC4").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC5").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC6").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC7").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC8").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC9").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC10").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC11").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC12").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC13").Visible = False
            dgvVentasCliente.Columns.Item("ColvcMargenC14").Visible = False

            dgvVentasClienteT.Columns.Item(19).Visible = False
            dgvVentasClienteT.Columns.Item(20).Visible = False
            dgvVentasClienteT.Columns.Item(21).Visible = False
            dgvVentasClienteT.Columns.Item(22).Visible = False
            dgvVentasClienteT.Columns.Item(23).Visible = False
            dgvVentasClienteT.Columns.Item(24).Visible = False
            dgvVentasClienteT.Columns.Item(25).Visible = False
            dgvVentasClienteT.Columns.Item(26).Visible = False
            dgvVentasClienteT.Columns.Item(27).Visible = False
            dgvVentasClienteT.Columns.Item(28).Visible = False
            dgvVentasClienteT.Columns.Item(29).Visible = False
            dgvVentasClienteT.Columns.Item(30).Visible = False
            dgvVentasClienteT.Columns.Item(31).Visible = False
            dgvVentasClienteT.Columns.Item(32).Visible = False
            dgvVentasClienteT.Columns.Item(33).Visible = False
            dgvVentasClienteT.Columns.Item(34).Visible = False
            dgvVentasClienteT.Columns.Item(35).Visible = False
            dgvVentasClienteT.Columns.Item(36).Visible = False
            dgvVentasClienteT.Columns.Item(37).Visible = False
            dgvVentasClienteT.Columns.Item(38).Visible = False
            dgvVentasClienteT.Columns.Item(39).Visible = False
            dgvVentasClienteT.Columns.Item(40).Visible = False
            dgvVentasClienteT.Columns.Item(41).Visible = False
            dgvVentasClienteT.Columns.Item(42).Visible = False
            dgvVentasClienteT.Columns.Item(43).Visible = False
            dgvVentasClienteT.Columns.Item(44).Visible = False
            dgvVentasClienteT.Columns.Item(45).Visible = False
            dgvVentasClienteT.Columns.Item(46).Visible = False

        End If


    End Sub

    Private Sub rbMargen_CheckedChanged(sender As Object, e As EventArgs) Handles rbMargen.CheckedChanged
        ' The designer checks rbMargen before the sales grid has its columns.
        If dgvVentasCliente.Columns.Count = 0 Then Exit Sub
        invisiblemargen()
    End Sub

    ''' <summary>
    ''' Unlike rbMargen's handler, this one has no guard on the column count. It calls
    ''' invisiblemargen directly whenever rbMargenC changes.
    ''' </summary>
    Private Sub rbMargenC_CheckedChanged(sender As Object, e As EventArgs) Handles rbMargenC.CheckedChanged
        invisiblemargen()
    End Sub

    ''' <summary>
    ''' Paints the sales grid in bands by branch: the rows of every other branch take colorBanda.
    ''' </summary>
    Private Sub pintargrid(colorBanda As Color)
        ' bPintar flips each time the first cell differs from the row above, so every change of
        ' value starts a new band. For example, first-cell values A, A, B, B, C give white, white,
        ' band, band, white. A value that returns after another value, as in A, B, A, counts as a
        ' new group, so banding is only meaningful when rows are ordered by that column.
        Dim bPintar As Boolean = False
        For i As Integer = 0 To dgvVentasCliente.Rows.Count - 1
            ' AndAlso stops row 0 from being compared with a row above it, so the first group
            ' always starts white. An empty grid skips the loop entirely.
            If i > 0 AndAlso dgvVentasCliente.Rows(i).Cells(0).Value <> dgvVentasCliente.Rows(i - 1).Cells(0).Value Then
                bPintar = Not bPintar
            End If
            ' Every row's back color is set on each run, white or band. Colors from an earlier
            ' call are therefore overwritten rather than mixed.
            dgvVentasCliente.Rows(i).DefaultCellStyle.BackColor = If(bPintar, colorBanda, Color.White)
        Next
    End Sub

    ''' <summary>
    ''' Double-clicking Label1 applies the banding with light gray. Because every row is repainted,
    ''' repeated double-clicks give the same result.
    ''' </summary>
    Private Sub Label1_DoubleClick(sender As Object, e As EventArgs) Handles Label1.DoubleClick
        pintargrid(Color.LightGray)
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' Copies the sales grid's first visible scrolling column index unchanged to the companion
    ''' grid. This only lines the grids up if their column positions match up to that index.
    ''' </summary>
    Private Sub dgvVentasCliente_Scroll(sender As Object, e As ScrollEventArgs) Handles dgvVentasCliente.Scroll
        ' With iColInvisible = 1, invisiblemargen has hidden columns 19 to 46 of
        ' dgvVentasClienteT. Past index 18, the companion grid is therefore left where it is
        ' instead of being scrolled to one of those positions.
        If iColInvisible = 1 And dgvVentasCliente.FirstDisplayedScrollingColumnIndex > 18 Then
            Exit Sub
        End If
        dgvVentasClienteT.FirstDisplayedScrollingColumnIndex = dgvVentasCliente.FirstDisplayedScrollingColumnIndex
    End Sub


End Class
