Imports System.Data.SqlClient

''' <summary>
''' Datos del tablero de ventas (DashBoardVentas).
''' </summary>
Public Module dashVentas

    ''' <summary>
    ''' Los ocho resultados de SP_Vtas_Informacion, en su orden: litros del mes, importes del mes,
    ''' venta del día, canceladas y notas de crédito, top productos, top vendedores, low vendedores
    ''' y top clientes.
    ''' </summary>
    Public Function SP_Vtas_Informacion() As DataSet
        Dim dsInformacion As New DataSet
        Using cnn As SqlConnection = Glb_cnnServer()
            Dim cmd As New SqlCommand("SP_Vtas_Informacion", cnn) With {.CommandType = CommandType.StoredProcedure, .CommandTimeout = 0}
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dsInformacion)
        End Using
        Return dsInformacion
    End Function
End Module
