' Runs a stored procedure on the shared server connection and returns its result set as a
' DataTable. The procedure name comes from the "nameProcedure" dictionary key, and every later
' entry becomes a typed parameter. A second method builds an empty comments table whose DataTable
' type maps to a structured parameter.
Imports System.Data.SqlClient
Public Class _ConsultasRpBDP
    Public Function GetConsultaSP(params As Dictionary(Of String, Object)) As DataTable
        On Error GoTo ErrUsoStored
        Glb_cnnServer.Dispose()
        Dim Cm As SqlCommand = Nothing
        Cm = New SqlCommand(params("nameProcedure").ToString(), Glb_cnnServer)
        Cm.CommandType = CommandType.StoredProcedure
        Cm.CommandTimeout = 0

        ' Skips the first key, which is expected to be "nameProcedure". Entries whose value is
        ' Nothing are not sent at all.
        Dim paramNames As String() = params.Keys.Skip(1).ToArray()
        For Each param In paramNames
            If params.ContainsKey(param) AndAlso params(param) IsNot Nothing Then
                Cm.Parameters.Add(param, GetSqlDbType(params(param)))
                Cm.Parameters(param).Value = params(param)
                ' Only "@iError" and "@msg" are marked Output; every other name is Input.
                Cm.Parameters(param).Direction = If(param = "@iError" Or param = "@msg", ParameterDirection.Output, ParameterDirection.Input)
            End If
        Next
        ' CloseConnection ties the connection's lifetime to the reader, so loading the table ends
        ' its use of Glb_cnnServer.
        Dim Rs As SqlDataReader = Cm.ExecuteReader(CommandBehavior.CloseConnection)
        Dim dt As New DataTable
        dt.Load(Rs)

        Cm = Nothing

        Return dt

' Reached only on an error: it shows the message and falls through, so the function returns
' Nothing.
ErrUsoStored:
        MsgBox("Error en la consulta (GetConsultaSP). " & Err.Description, MsgBoxStyle.Critical, Application.ProductName)
    End Function
    ''' <summary>
    ''' Maps by runtime type: for example, 5 gives Int, a DataTable gives Structured, and a Decimal
    ''' or Long falls to NVarChar.
    ''' </summary>
    Private Function GetSqlDbType(value As Object) As SqlDbType
        If TypeOf value Is Integer Then
            Return SqlDbType.Int
        ElseIf TypeOf value Is String Then
            Return SqlDbType.NVarChar
        ElseIf TypeOf value Is Date Then
            Return SqlDbType.DateTime
        ElseIf TypeOf value Is DataTable Then
            Return SqlDbType.Structured
        Else
            Return SqlDbType.NVarChar ' Tipo por defecto
        End If
    End Function


#Region "TEMPLATE COMENTARIOS ACTUALIZAR"  ' Se usa en la concentradora de Ventas

    ''' <summary>
    ''' Returns a table with the column layout but no rows; callers fill it.
    ''' </summary>
    Public Function DataTableComentarios() As DataTable
        Dim dt As New DataTable("ComentariosVentas_Proyeccion")

        ' Definir las columnas con tipos
        dt.Columns.Add("Id", GetType(Integer))               ' ComentariosVentas_Proyeccion.Id
        dt.Columns.Add("Id_Vendedor", GetType(String))       ' ComentariosVentas_Proyeccion.Id_Vendedor
        dt.Columns.Add("Comentario", GetType(String))        ' ComentariosVentas_Proyeccion.Comentario
        dt.Columns.Add("Anio", GetType(Integer))      ' ComentariosVentas_Proyeccion.Año
        dt.Columns.Add("Mes", GetType(Integer))         ' ComentariosVentas_Proyeccion.Mes
        dt.Columns.Add("Factura", GetType(String))           ' ComentariosVentas_Proyeccion.Factura
        dt.Columns.Add("Renglon", GetType(Integer))          ' ComentariosVentas_Proyeccion.Renglon
        dt.Columns.Add("Movimiento", GetType(String))        ' ComentariosVentas_Proyeccion.Movimiento
        dt.Columns.Add("Cliente", GetType(String))           ' ComentariosVentas_Proyeccion.Cliente
        dt.Columns.Add("Articulo", GetType(String))          ' ComentariosVentas_Proyeccion.Articulo
        dt.Columns.Add("Tipo", GetType(String))          ' ComentariosVentas_Proyeccion.Tipo


        ' Retornar la tabla con la estructura
        Return dt
    End Function

#End Region
End Class
