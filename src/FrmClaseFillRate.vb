' Runs SQL Server stored procedures on the shared connection in Conexiones and sends result tables
' or grid contents to a new Excel workbook. Both query functions take a dictionary whose first
' entry names the procedure and whose remaining entries become parameters, typed by GetSqlDbType.
' GetConsultaSP returns one DataTable, while GetConsultaSPTablas collects every result set plus
' the @iError and @msg output values. The export routines write headers in row 1 and data from row
' 2, then make Excel visible instead of saving a file. Errors are shown in a message box rather
' than raised to the caller.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Net.Http

Imports Microsoft.Office.Interop

Public Class FrmClaseFillRate

    Public Function GetConsultaSP(ByVal params As Dictionary(Of String, Object)) As DataTable
        On Error GoTo MalEjecutado

        Conexiones.Glb_cnnServer.Dispose()
        Dim cmd As SqlCommand = Nothing
        ' PRIMER VALOR SIEMPRE EL SP A EJECUTAR
        cmd = New SqlCommand(params("nameProcedure").ToString(), Conexiones.Glb_cnnServer)

        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandTimeout = 0
        ' Every key after the first is used verbatim as the parameter name, so callers must
        ' include the @ prefix, as in "@iError".
        Dim keysArray As String() = params.Keys.Skip(1).ToArray()
        'Recorremos los parametros
        For Each key As String In keysArray
            ' Entries whose value is Nothing are skipped, so no parameter is sent for them at all.
            If params.ContainsKey(key) AndAlso params(key) IsNot Nothing Then
                ' The SQL type follows the value's runtime type; @iError and @msg also get their
                ' input value assigned before being marked Output.
                cmd.Parameters.Add(key, GetSqlDbType(params(key)))
                cmd.Parameters(key).Value = params(key)
                'asumimos que los parametros que regresan valor se llaman exactamente asi
                cmd.Parameters(key).Direction = If(key = "@iError" Or key = "@msg", ParameterDirection.Output, ParameterDirection.Input)
            End If
        Next
        ' CloseConnection ties the connection to the reader, so it closes once Load has consumed
        ' the results.
        Dim reader As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Dim tbl As New DataTable()
        tbl.Load(reader)

        cmd = Nothing
        Return tbl

' Reached only through On Error; after the message the function ends without a Return, so callers
' receive Nothing.
MalEjecutado:
        MsgBox("Error en la consulta (GetConsultaSP). " & Err.Description, MsgBoxStyle.Critical, Application.ProductName)
    End Function
    ''' <summary>
    ''' A DataTable maps to Structured so it is sent as a table-valued parameter; any unlisted type,
    ''' such as Decimal or Boolean, falls back to NVarChar.
    ''' </summary>
    Private Function GetSqlDbType(ByVal value As Object) As SqlDbType
        If TypeOf value Is Integer Then
            Return SqlDbType.Int
        ElseIf TypeOf value Is String Then
            Return SqlDbType.NVarChar
        ElseIf TypeOf value Is DateTime Then
            Return SqlDbType.DateTime
        ElseIf TypeOf value Is DataTable Then
            Return SqlDbType.Structured
        Else
            ' Ajustar según sea necesario
            Return SqlDbType.NVarChar
        End If
    End Function
    ''' <summary>
    ''' Copies dt into the first sheet of a new Excel instance, one sheet row per DataRow, writing
    ''' each value in its ToString form so DBNull becomes an empty cell. Example: a table with 3
    ''' rows and 2 columns fills A1:B4.
    ''' </summary>
    Public Sub Exporta_a_Excel_deDT(ByVal dt As DataTable)
        Dim oXL As New Microsoft.Office.Interop.Excel.Application
        Dim celda As Integer
        Dim oWB As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        Try

            oWB = oXL.Workbooks.Add

            oSheet = oWB.Worksheets(1)

            celda = 1


            For Each columna As DataColumn In dt.Columns()
                oSheet.Cells(1, celda).Value = columna.ColumnName
                oSheet.Cells(1, celda).Font.Bold = True
                ' RGB packs red + green*256 + blue*65536, the byte order Excel's Color property
                ' expects.
                oSheet.Cells(1, celda).Interior.Color = RGB(192, 192, 192)
                oSheet.Cells(1, celda).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                celda = celda + 1
            Next

            Dim fila As Int32 = 2
            For Each renglon As DataRow In dt.Rows()
                celda = 1
                For Each columna As DataColumn In dt.Columns()

                    oSheet.Cells(fila, celda).Value = renglon(columna).ToString

                    celda = celda + 1
                Next
                fila = fila + 1


            Next

            oSheet.Columns.AutoFit()

            ' The workbook is left open and unsaved for the user; clearing the variables below
            ' only drops this method's references.
            oXL.Visible = True

            oSheet = Nothing
            oWB = Nothing
            oXL = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    Public Function GetConsultaSPTablas(ByVal params As Dictionary(Of String, Object)) As (List(Of DataTable), Integer, String)
        On Error GoTo MalEjecutado

        Conexiones.Glb_cnnServer.Dispose()
        Dim cmd As SqlCommand = Nothing
        ' PRIMER VALOR SIEMPRE EL SP A EJECUTAR
        cmd = New SqlCommand(params("nameProcedure").ToString(), Conexiones.Glb_cnnServer)

        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandTimeout = 0
        Dim keysArray As String() = params.Keys.Skip(1).ToArray()

        'Recorremos los parametros
        For Each key As String In keysArray
            If params.ContainsKey(key) AndAlso params(key) IsNot Nothing Then
                ' String values are declared NVarChar(500), which also bounds the @msg output
                ' text; other types get no size.
                Dim param = If(TypeOf params(key) Is String, cmd.Parameters.Add(key, SqlDbType.NVarChar, 500), cmd.Parameters.Add(key, GetSqlDbType(params(key))))
                param.Value = params(key)
                'asumimos que los parametros que regresan valor se llaman exactamente asi
                param.Direction = If(key = "@iError" Or key = "@msg", ParameterDirection.Output, ParameterDirection.Input)
            End If
        Next

        ' Ejecutar reader y cargar múltiples tablas
        Dim reader As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Dim resultados As New List(Of DataTable)
        Do
            Dim ds As New DataTable
            ds.Load(reader)
            resultados.Add(ds)
            ' Load moves the reader on to the next result set, and closes it and its connection
            ' after the last one.
        Loop While Not reader.IsClosed

        'Obtener los parámetros de salida
        Dim iError As Integer = CInt(cmd.Parameters("@iError").Value)
        ' Output parameter values are filled only after the reader closes, which is why they are
        ' read once the loop has ended.
        Dim msg As String = cmd.Parameters("@msg").Value.ToString()

        cmd = Nothing

        'Regresar las tablas obtenidas, el error y el mensaje de sql
        Return (resultados, iError, msg)

MalEjecutado:
        MsgBox("Error en la consulta (GetConsultaSP). " & Err.Description, MsgBoxStyle.Critical, Application.ProductName)
    End Function

    ''' <summary>
    ''' columnCount is the next free sheet column and advances only for visible grid columns: with
    ''' five grid columns of which three are visible, headers fill A1:C1 and columnCount ends at 4.
    ''' </summary>
    Public Sub ExportarGridAExcelconColores(Grid As DataGridView)
        Dim oXL As New Microsoft.Office.Interop.Excel.Application
        Dim oWB As Microsoft.Office.Interop.Excel.Workbook = oXL.Workbooks.Add
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet = oWB.Sheets(1)

        'Exportar encabezados de las columnas visibles
        Dim columnCount As Integer = 1
        For colIndex As Integer = 0 To Grid.Columns.Count - 1
            If Grid.Columns(colIndex).Visible Then
                oSheet.Cells(1, columnCount).Value = Grid.Columns(colIndex).HeaderText
                columnCount += 1
            End If
        Next

        'Exportar filas y estilo con formato condicional
        For rowIndex As Integer = 0 To Grid.Rows.Count - 1
            columnCount = 1
            For colIndex As Integer = 0 To Grid.Columns.Count - 1
                If Grid.Columns(colIndex).Visible Then
                    ' The raw cell value is assigned rather than a string, so Excel receives the
                    ' value's own type.
                    oSheet.Cells(rowIndex + 2, columnCount).Value = Grid.Rows(rowIndex).Cells(colIndex).Value

                    'Obtener el BackColor de la celda y asignarlo en Excel
                    Dim cellBackColor As System.Drawing.Color = Grid.Rows(rowIndex).Cells(colIndex).Style.BackColor
                    ' Only colors set explicitly on the cell's Style are copied; Color.Empty means
                    ' none, leaving Excel's default.
                    If cellBackColor <> System.Drawing.Color.Empty Then
                        oSheet.Cells(rowIndex + 2, columnCount).Interior.Color = RGB(cellBackColor.R, cellBackColor.G, cellBackColor.B)
                    End If

                    'Obtener el ForeColor de la celda y asignarlo en Excel
                    Dim cellForeColor As System.Drawing.Color = Grid.Rows(rowIndex).Cells(colIndex).Style.ForeColor
                    If cellForeColor <> System.Drawing.Color.Empty Then
                        oSheet.Cells(rowIndex + 2, columnCount).Font.Color = RGB(cellForeColor.R, cellForeColor.G, cellForeColor.B)
                    End If

                    columnCount += 1
                End If
            Next
        Next
        ' The range covers the header row plus one row per grid row across columnCount - 1
        ' columns; xlYes makes row 1 the table header before TableStyleLight8 is applied.
        Dim rngTabla As Microsoft.Office.Interop.Excel.ListObject = oSheet.ListObjects.Add(Microsoft.Office.Interop.Excel.XlListObjectSourceType.xlSrcRange, oSheet.Range("A1").Resize(Grid.Rows.Count + 1, columnCount - 1), , Microsoft.Office.Interop.Excel.XlYesNoGuess.xlYes)
        rngTabla.TableStyle = "TableStyleLight8"

        'Ajustar automáticamente el ancho de las columnas
        oSheet.Columns.AutoFit()


        oXL.Visible = True
    End Sub


End Class
