' Stand-in for Excel (Microsoft.Office.Interop.Excel) written for this project: plain
' classes, no COM, only the members quadeNia calls (src/FrmClaseFillRate.vb). It keeps the
' cell values it is given, and when Application.Visible is set to True it writes every
' worksheet holding cells as a CSV file into the user's Documents folder, named
' "Libro<n>_Hoja<m>_<yyyyMMdd-HHmmss-fff>.csv" (plus "_<k>" if that name is taken), so the
' newest export sorts last by name. Formatting (fonts, colours, alignment, tables) is accepted
' and ignored.

Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
    End Enum

    Public Enum XlListObjectSourceType
        xlSrcRange = 1
    End Enum

    Public Enum XlYesNoGuess
        xlGuess = 0
        xlYes = 1
        xlNo = 2
    End Enum

    Public Class Application
        Private _visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks()

        ''' <summary>Setting True writes the workbooks' filled sheets as CSV files.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                ' Only a change from False to True writes files, and each one writes every filled
                ' sheet again under a new time-stamped name; Excel itself only shows its window
                ' here and writes no files.
                If value AndAlso Not _visible Then
                    For Each book In Workbooks.Items
                        For Each sheet In book.Worksheets.Items
                            sheet.WriteCsv()
                        Next
                    Next
                End If
                _visible = value
            End Set
        End Property
    End Class

    Public Class Workbooks
        Friend ReadOnly Items As New List(Of Workbook)

        Public Function Add() As Workbook
            Dim book As New Workbook("Libro" & (Items.Count + 1))
            Items.Add(book)
            Return book
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Name As String
        Public ReadOnly Property Worksheets As New Sheets()

        Friend Sub New(name As String)
            Me.Name = name
            Worksheets.Items.Add(New Worksheet(Me, "Hoja1"))
        End Sub

        Public ReadOnly Property Sheets As Sheets
            Get
                Return Worksheets
            End Get
        End Property
    End Class

    Public Class Sheets
        Friend ReadOnly Items As New List(Of Worksheet)

        ''' <summary>1-based, as in Excel.</summary>
        Default Public ReadOnly Property Item(index As Integer) As Worksheet
            Get
                ' Takes only a 1-based number, whereas Excel also accepts a sheet name; index 0 or
                ' past the end throws from the list.
                Return Items(index - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public ReadOnly Property Name As String
        Public ReadOnly Property ListObjects As New ListObjects()
        Private ReadOnly _book As Workbook
        Friend ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Object)

        Friend Sub New(book As Workbook, name As String)
            _book = book
            Me.Name = name
        End Sub

        Public ReadOnly Property Cells(row As Integer, column As Integer) As Range
            Get
                Return New Range(Me, row, column, 1, 1)
            End Get
        End Property

        ''' <summary>A single-cell address such as "A1".</summary>
        Public ReadOnly Property Range(address As String) As Range
            Get
                ' Reads a single cell only: an address such as "A1:B2" fails in Integer.Parse
                ' here, while Excel accepts ranges.
                Dim letters = address.ToUpperInvariant().TrimStart("$"c)
                Dim column = 0, i = 0
                While i < letters.Length AndAlso Char.IsLetter(letters(i))
                    column = column * 26 + (AscW(letters(i)) - AscW("A"c) + 1)
                    i += 1
                End While
                Return New Range(Me, Integer.Parse(letters.Substring(i).Replace("$", "")), column, 1, 1)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                ' Gives the single cell A1, unlike Excel, which returns every column of the sheet,
                ' so AutoFit on it changes nothing.
                Return New Range(Me, 1, 1, 1, 1)
            End Get
        End Property

        Friend Sub WriteCsv()
            If Values.Count = 0 Then Return
            Dim maxRow = 0, maxCol = 0
            For Each key In Values.Keys
                maxRow = Math.Max(maxRow, key.Item1)
                maxCol = Math.Max(maxCol, key.Item2)
            Next
            Dim text As New StringBuilder()
            For r = 1 To maxRow
                Dim fields As New List(Of String)
                For c = 1 To maxCol
                    Dim value As Object = Nothing
                    Values.TryGetValue(Tuple.Create(r, c), value)
                    fields.Add(CsvField(Convert.ToString(value, CultureInfo.InvariantCulture)))
                Next
                text.Append(String.Join(",", fields)).Append(vbCrLf)
            Next
            Dim folder = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            If folder = "" Then folder = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
            Directory.CreateDirectory(folder)
            Dim baseName = _book.Name & "_" & Name & "_" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fff", CultureInfo.InvariantCulture)
            Dim path = IO.Path.Combine(folder, baseName & ".csv")
            Dim k = 2
            While File.Exists(path)
                path = IO.Path.Combine(folder, baseName & "_" & k & ".csv")
                k += 1
            End While
            File.WriteAllText(path, text.ToString(), New UTF8Encoding(True))
        End Sub

        Private Shared Function CsvField(s As String) As String
            If s.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return s
            Return """" & s.Replace("""", """""") & """"
        End Function
    End Class

    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row, _column, _rows, _columns As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer, rows As Integer, columns As Integer)
            _sheet = sheet : _row = row : _column = column : _rows = rows : _columns = columns
        End Sub

        ''' <summary>Reads the top-left cell; writing sets every cell of the range.</summary>
        Public Property Value As Object
            Get
                ' Returns only the top-left cell, even for a resized range, where Excel returns a
                ' two-dimensional array.
                Dim v As Object = Nothing
                _sheet.Values.TryGetValue(Tuple.Create(_row, _column), v)
                Return v
            End Get
            Set(v As Object)
                For r = _row To _row + _rows - 1
                    For c = _column To _column + _columns - 1
                        _sheet.Values(Tuple.Create(r, c)) = v
                    Next
                Next
            End Set
        End Property

        Public ReadOnly Property Font As New Font()
        Public ReadOnly Property Interior As New Interior()
        Public Property HorizontalAlignment As Object

        Public Function Resize(rowSize As Integer, columnSize As Integer) As Range
            Return New Range(_sheet, _row, _column, rowSize, columnSize)
        End Function

        Public Function AutoFit() As Object
            ' Does no sizing and always reports True, while Excel fits the column widths.
            Return True
        End Function
    End Class

    Public Class Font
        Public Property Bold As Object
        Public Property Color As Object
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class

    Public Class ListObjects
        Public Function Add(SourceType As XlListObjectSourceType, Source As Object,
                            Optional LinkSource As Object = Nothing,
                            Optional XlListObjectHasHeaders As XlYesNoGuess = XlYesNoGuess.xlGuess,
                            Optional Destination As Object = Nothing) As ListObject
            ' No table is built and all arguments are ignored; the returned object is linked to no
            ' sheet, unlike in Excel.
            Return New ListObject()
        End Function
    End Class

    Public Class ListObject
        Public Property TableStyle As Object
    End Class

End Namespace
