''' <summary>
''' Helpers the report screens share for their filter lists and dates.
''' </summary>
Public Module VOficina
    Public Sub seleccionarTodo(ByVal lista As ListBox)
        For i As Integer = 0 To lista.Items.Count - 1
            lista.SetSelected(i, True)
        Next
    End Sub

    ''' <summary>
    ''' Gives a filter table its single "valor" column.
    ''' </summary>
    Public Sub CrearDtTempString(dt As DataTable)
        dt.Columns.Add("valor", GetType(System.String))
    End Sub

    ''' <summary>
    ''' The start (iOpc 1) or the end (iOpc 2) of that day, as the procedures take it.
    ''' </summary>
    Public Function Pub_FechayHora_Str(dFecha As Date, iOpc As Integer) As String
        Return Format(dFecha, "yyyy-MM-dd") & If(iOpc = 1, " 00:00:00", " 23:59:59")
    End Function
End Module
