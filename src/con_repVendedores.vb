Imports System.Data.SqlClient

''' <summary>
''' Queries of the sellers' income statement (frmEdoVendedores).
''' </summary>
Public Class con_repVendedores
    ''' <summary>
    ''' The sales detail of the litres report plus GastoTT, the seller's expenses in the range.
    ''' Empty filter tables and an empty seller take everything.
    ''' </summary>
    Public Function REP_SP_RPT_VENTAS_DIARIAS_DET_EDO(dtSegmentos As DataTable, dtCanales As DataTable, dtZonas As DataTable, dtSucursales As DataTable,
                                                      sVendedor As String, sMoneda As String, sFechaInicio As String, sFechaFin As String) As SqlDataReader
        Return EjecutarSP("REP_SP_RPT_VENTAS_DIARIAS_DET_EDO", ParametroLista("@Segmentos", dtSegmentos), ParametroLista("@Canales", dtCanales),
                          ParametroLista("@Zonas", dtZonas), ParametroLista("@Sucursales", dtSucursales), New SqlParameter("@Vendedor", sVendedor),
                          New SqlParameter("@Moneda", sMoneda), New SqlParameter("@FechaInicio", sFechaInicio), New SqlParameter("@FechaFin", sFechaFin))
    End Function

    ''' <summary>
    ''' CONCEPTO and, per month, amount, share of sales and amount per litre: LITROS, VENTAS,
    ''' COSTO DE VENTA and UTILIDAD BRUTA.
    ''' </summary>
    Public Function CLI_SP_GeneraReporteResultadosMes(iMesInicio As Integer, iMesFinal As Integer, iAnioInicio As Integer, iAnioFinal As Integer, sVendedor As String) As DataTable
        Return TablaEstado("CLI_SP_GeneraReporteResultadosMes", iMesInicio, iMesFinal, iAnioInicio, iAnioFinal, sVendedor)
    End Function

    ''' <summary>
    ''' The same columns: one row per expense concept and last the total expenses.
    ''' </summary>
    Public Function CLI_SP_GeneraReporteEstadoRVendedor(iMesInicio As Integer, iMesFinal As Integer, iAnioInicio As Integer, iAnioFinal As Integer, sVendedor As String) As DataTable
        Return TablaEstado("CLI_SP_GeneraReporteEstadoRVendedor", iMesInicio, iMesFinal, iAnioInicio, iAnioFinal, sVendedor)
    End Function

    Private Function TablaEstado(sProcedimiento As String, iMesInicio As Integer, iMesFinal As Integer, iAnioInicio As Integer, iAnioFinal As Integer, sVendedor As String) As DataTable
        Dim dt As New DataTable
        Using dr As SqlDataReader = EjecutarSP(sProcedimiento, New SqlParameter("@MesInicio", iMesInicio), New SqlParameter("@MesFinal", iMesFinal),
                                               New SqlParameter("@AnioInicio", iAnioInicio), New SqlParameter("@AnioFinal", iAnioFinal), New SqlParameter("@Vendedor", sVendedor))
            dt.Load(dr)
        End Using
        Return dt
    End Function
End Class
