' Relabels the monthly columns of the client sales grid with a rolling window of fourteen months
' ending at the current month, and sets display formats on those columns and on a second grid.
' Thirteen dates are derived from Now.Date once at the top and reused by every header group, so
' all groups with the same month number share one label in a given run. Columns of
' dgvVentasCliente are reached by designer name and those of dgvVentasClienteT by position, so
' renaming or reordering columns in either grid must be matched here. Only header text and
' DefaultCellStyle change; no cell value is read or written.
Imports Microsoft.Office.Interop
Imports System.Drawing.Color

Partial Public Class frmAnalisisCliente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both grids must already have their columns. A name not found in dgvVentasCliente gives
    ''' Nothing, and the property assignment then throws a NullReferenceException. An index beyond
    ''' dgvVentasClienteT's column count throws ArgumentOutOfRangeException. An exception part way
    ''' through leaves the earlier headers and formats already changed.
    ''' </summary>
    Public Sub FormatearGridVentas()
        'Ventas
        Dim varM1 As Date = DateAdd("m", -13, Now.Date)
        ' Each varMn lies 14 − n months before today, so varM1 is thirteen months back and varM13
        ' is one month back. DateAdd with "m" keeps the day of month but clamps it to the last
        ' valid day when the target month is shorter, so the 31st becomes the 30th or the 28th.
        ' That never changes the month or year the labels use.
        Dim varM2 As Date = DateAdd("m", -12, Now.Date)
        Dim varM3 As Date = DateAdd("m", -11, Now.Date)
        Dim varM4 As Date = DateAdd("m", -10, Now.Date)
        Dim varM5 As Date = DateAdd("m", -9, Now.Date)
        Dim varM6 As Date = DateAdd("m", -8, Now.Date)
        Dim varM7 As Date = DateAdd("m", -7, Now.Date)
        Dim varM8 As Date = DateAdd("m", -6, Now.Date)
        Dim varM9 As Date = DateAdd("m", -5, Now.Date)
        Dim varM10 As Date = DateAdd("m", -4, Now.Date)
        Dim varM11 As Date = DateAdd("m", -3, Now.Date)
        Dim varM12 As Date = DateAdd("m", -2, Now.Date)
        ' Across a year boundary the labels carry different years. If today is in January of year
        ' Y, varM1 is December of Y−2, varM2 is January of Y−1, varM13 is December of Y−1, and the
        ' fourteenth column uses January of Y.
        Dim varM13 As Date = DateAdd("m", -1, Now.Date)
        'Volumen mensual Mes1....
        dgvVentasCliente.Columns("ColvcMes1").HeaderText = "Vol. Lts " & varM1.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM1)
        ' Each header is the prefix, then the month abbreviation from ToString("MMM") in the
        ' current culture, upper-cased, then a hyphen and the year from DatePart as a plain
        ' integer. The text therefore follows the machine's regional settings rather than a fixed
        ' language.
        dgvVentasCliente.Columns("ColvcMes2").HeaderText = "Vol. Lts " & varM2.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM2)
        dgvVentasCliente.Columns("ColvcMes3").HeaderText = "Vol. Lts " & varM3.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM3)
        dgvVentasCliente.Columns("ColvcMes4").HeaderText = "Vol. Lts " & varM4.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM4)
        dgvVentasCliente.Columns("ColvcMes5").HeaderText = "Vol. Lts " & varM5.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM5)
        dgvVentasCliente.Columns("ColvcMes6").HeaderText = "Vol. Lts " & varM6.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM6)
        dgvVentasCliente.Columns("ColvcMes7").HeaderText = "Vol. Lts " & varM7.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM7)
        dgvVentasCliente.Columns("ColvcMes8").HeaderText = "Vol. Lts " & varM8.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM8)
        dgvVentasCliente.Columns("ColvcMes9").HeaderText = "Vol. Lts " & varM9.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM9)
        dgvVentasCliente.Columns("ColvcMes10").HeaderText = "Vol. Lts " & varM10.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM10)
        dgvVentasCliente.Columns("ColvcMes11").HeaderText = "Vol. Lts " & varM11.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM11)
        dgvVentasCliente.Columns("ColvcMes12").HeaderText = "Vol. Lts " & varM12.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM12)
        dgvVentasCliente.Columns("ColvcMes13").HeaderText = "Vol. Lts " & varM13.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM13)
        ' The fourteenth volume column takes the current month from Now.Date instead of a DateAdd
        ' result. The window therefore covers the thirteen prior months plus the current one.
        dgvVentasCliente.Columns("ColvcMes14").HeaderText = "Vol. Lts " & Now.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, Now.Date)
        '%Margen Mes1...
        dgvVentasCliente.Columns("ColvcMargen1").HeaderText = "Margen " & varM1.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM1)
        ' Margen headers use the same dates, so Margen n carries the same month label as ColvcMes
        ' n. That pairing relies only on the numeric suffix in each column name.
        dgvVentasCliente.Columns("ColvcMargen2").HeaderText = "Margen " & varM2.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM2)
        dgvVentasCliente.Columns("ColvcMargen3").HeaderText = "Margen " & varM3.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM3)
        dgvVentasCliente.Columns("ColvcMargen4").HeaderText = "Margen " & varM4.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM4)
        dgvVentasCliente.Columns("ColvcMargen5").HeaderText = "Margen " & varM5.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM5)
        dgvVentasCliente.Columns("ColvcMargen6").HeaderText = "Margen " & varM6.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM6)
        dgvVentasCliente.Columns("ColvcMargen7").HeaderText = "Margen " & varM7.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM7)
        dgvVentasCliente.Columns("ColvcMargen8").HeaderText = "Margen " & varM8.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM8)
        dgvVentasCliente.Columns("ColvcMargen9").HeaderText = "Margen " & varM9.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM9)
        dgvVentasCliente.Columns("ColvcMargen10").HeaderText = "Margen " & varM10.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM10)
        dgvVentasCliente.Columns("ColvcMargen11").HeaderText = "Margen " & varM11.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM11)
        dgvVentasCliente.Columns("ColvcMargen12").HeaderText = "Margen " & varM12.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM12)
        dgvVentasCliente.Columns("ColvcMargen13").HeaderText = "Margen " & varM13.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM13)
        dgvVentasCliente.Columns("ColvcMargen14").HeaderText = "Margen " & Now.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, Now.Date)
        '%Margen Cajas Mes1...
        dgvVentasCliente.Columns("ColvcMargenC1").HeaderText = "MargenC " & varM1.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM1)
        ' MargenC repeats the same month mapping with another prefix. All three groups must keep
        ' columns numbered 1 to 14, because each name is looked up literally.
        dgvVentasCliente.Columns("ColvcMargenC2").HeaderText = "MargenC " & varM2.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM2)
        dgvVentasCliente.Columns("ColvcMargenC3").HeaderText = "MargenC " & varM3.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM3)
        dgvVentasCliente.Columns("ColvcMargenC4").HeaderText = "MargenC " & varM4.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM4)
        dgvVentasCliente.Columns("ColvcMargenC5").HeaderText = "MargenC " & varM5.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM5)
        dgvVentasCliente.Columns("ColvcMargenC6").HeaderText = "MargenC " & varM6.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM6)
        dgvVentasCliente.Columns("ColvcMargenC7").HeaderText = "MargenC " & varM7.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM7)
        dgvVentasCliente.Columns("ColvcMargenC8").HeaderText = "MargenC " & varM8.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM8)
        dgvVentasCliente.Columns("ColvcMargenC9").HeaderText = "MargenC " & varM9.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM9)
        dgvVentasCliente.Columns("ColvcMargenC10").HeaderText = "MargenC " & varM10.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM10)
        dgvVentasCliente.Columns("ColvcMargenC11").HeaderText = "MargenC " & varM11.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM11)
        dgvVentasCliente.Columns("ColvcMargenC12").HeaderText = "MargenC " & varM12.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM12)
        dgvVentasCliente.Columns("ColvcMargenC13").HeaderText = "MargenC " & varM13.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM13)
        dgvVentasCliente.Columns("ColvcMargenC14").HeaderText = "MargenC " & Now.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, Now.Date)
        '%Margen Mes1...
        dgvVentasCliente.Columns("ColvcMargen1").DefaultCellStyle.Format = "0.00%"
        ' The "0.00%" custom format multiplies the stored value by 100 before showing two
        ' decimals. A cell holding 0.1234 displays 12.34%, while one holding 12.34 would display
        ' 1234.00%, so the value must arrive as a fraction. The format only takes effect on
        ' numeric cell values; a string value is shown as it is.
        dgvVentasCliente.Columns("ColvcMargen2").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen3").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen4").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen5").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen6").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen7").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen8").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen9").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen10").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen11").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen12").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen13").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargen14").DefaultCellStyle.Format = "0.00%"
        '%Margen Cajas Mes1...
        dgvVentasCliente.Columns("ColvcMargenC1").DefaultCellStyle.Format = "0.00%"
        ' Headers for this group were set earlier and formats are set here. The two steps touch
        ' different properties, so their order does not matter.
        dgvVentasCliente.Columns("ColvcMargenC2").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC3").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC4").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC5").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC6").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC7").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC8").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC9").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC10").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC11").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC12").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC13").DefaultCellStyle.Format = "0.00%"
        dgvVentasCliente.Columns("ColvcMargenC14").DefaultCellStyle.Format = "0.00%"
        '%Margen Total
        For i = 19 To 46
            ' dgvVentasClienteT is addressed by position. Indexes 19 through 46 inclusive cover
            ' twenty-eight columns, and inserting, removing or reordering a column at or before
            ' index 46 shifts which columns receive the percentage format.
            dgvVentasClienteT.Columns(i).DefaultCellStyle.Format = "0.00%"
        Next
        'Precio Promedio Mes1....
        dgvVentasCliente.Columns("ColvcPrecioPromedio1").HeaderText = "Precio Promedio " & varM1.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM1)
        ' varM1 to varM13 are computed once at the top, so all four header groups agree even if
        ' the clock passes midnight during the method. The exception is the fourteenth column of
        ' each group, which reads Now.Date again.
        dgvVentasCliente.Columns("ColvcPrecioPromedio2").HeaderText = "Precio Promedio " & varM2.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM2)
        dgvVentasCliente.Columns("ColvcPrecioPromedio3").HeaderText = "Precio Promedio " & varM3.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM3)
        dgvVentasCliente.Columns("ColvcPrecioPromedio4").HeaderText = "Precio Promedio " & varM4.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM4)
        dgvVentasCliente.Columns("ColvcPrecioPromedio5").HeaderText = "Precio Promedio " & varM5.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM5)
        dgvVentasCliente.Columns("ColvcPrecioPromedio6").HeaderText = "Precio Promedio " & varM6.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM6)
        dgvVentasCliente.Columns("ColvcPrecioPromedio7").HeaderText = "Precio Promedio " & varM7.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM7)
        dgvVentasCliente.Columns("ColvcPrecioPromedio8").HeaderText = "Precio Promedio " & varM8.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM8)
        dgvVentasCliente.Columns("ColvcPrecioPromedio9").HeaderText = "Precio Promedio " & varM9.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM9)
        dgvVentasCliente.Columns("ColvcPrecioPromedio10").HeaderText = "Precio Promedio " & varM10.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM10)
        dgvVentasCliente.Columns("ColvcPrecioPromedio11").HeaderText = "Precio Promedio " & varM11.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM11)
        dgvVentasCliente.Columns("ColvcPrecioPromedio12").HeaderText = "Precio Promedio " & varM12.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM12)
        dgvVentasCliente.Columns("ColvcPrecioPromedio13").HeaderText = "Precio Promedio " & varM13.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, varM13)
        dgvVentasCliente.Columns("ColvcPrecioPromedio14").HeaderText = "Precio Promedio " & Now.Date.ToString("MMM").ToUpper & "-" & DatePart(DateInterval.Year, Now.Date)
        'Formato Precio Promedio
        dgvVentasCliente.Columns("ColvcPrecioPromedio1").DefaultCellStyle.Format = "C2"
        ' C2 shows a currency value with two decimals, using the current culture's symbol,
        ' separators and negative pattern. For example, 1234.5 in a culture with a $ symbol and
        ' comma grouping displays as $1,234.50.
        dgvVentasCliente.Columns("ColvcPrecioPromedio2").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio3").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio4").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio5").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio6").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio7").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio8").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio9").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio10").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio11").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio12").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio13").DefaultCellStyle.Format = "C2"
        dgvVentasCliente.Columns("ColvcPrecioPromedio14").DefaultCellStyle.Format = "C2"
        '%Precios
        For i = 6 To 18
            ' Indexes 6 through 18 are thirteen columns that get N2: group separators and two
            ' decimals with no currency symbol, so 1234.5 shows as 1,234.50 under comma grouping.
            ' This range does not overlap 19–46 or 47–60, so each of those columns receives
            ' exactly one format in this method.
            dgvVentasClienteT.Columns(i).DefaultCellStyle.Format = "N2"
        Next
        '%Precios Tot
        For i = 47 To 60
            ' Indexes 47 through 60 are fourteen columns formatted as currency. The grid needs at
            ' least 61 columns, otherwise the loop throws once i passes the last index, after the
            ' lower indexes have already been formatted.
            dgvVentasClienteT.Columns(i).DefaultCellStyle.Format = "C2"
        Next
    End Sub
End Class
