Imports System.Data.SqlClient

''' <summary>
''' Plan de ventas (frmDesempeño): sellers' monthly objectives against the litres sold up to a day.
''' </summary>
Partial Module Conexiones
    ''' <summary>
    ''' ENERO..DICIEMBRE to 1..12; any other text gives 0.
    ''' </summary>
    Public Function NumMes(sMes As String) As Integer
        Return Array.IndexOf(aMeses, Trim(sMes).ToUpper) + 1
    End Function

    ''' <summary>
    ''' Sellers of the branches (or zones, or regions) with objective, real, difference and percent;
    ''' after each branch's sellers comes its total row with an empty seller id and name.
    ''' </summary>
    Public Function RPT_SP_VtasObjetivosxMes(dtRegiones As DataTable, dtZonas As DataTable, dtSucursales As DataTable,
                                             iAnio As Integer, iMes As Integer, iDia As Integer) As SqlDataReader
        Return EjecutarSP("RPT_SP_VtasObjetivosxMes", ParametroLista("@Regiones", dtRegiones), ParametroLista("@Zonas", dtZonas),
                          ParametroLista("@Sucursales", dtSucursales), New SqlParameter("@Anio", iAnio),
                          New SqlParameter("@Mes", iMes), New SqlParameter("@Dia", iDia))
    End Function

    ''' <summary>
    ''' Litres per client of the seller (and branch; either may be empty) up to that day of the month.
    ''' </summary>
    Public Function RPT_SP_VtasObjetivosxMesClientes(sSucursal As String, sVendedor As String, iAnio As Integer,
                                                     iMes As Integer, iDia As Integer) As SqlDataReader
        Return EjecutarSP("RPT_SP_VtasObjetivosxMesClientes", New SqlParameter("@Sucursal", sSucursal),
                          New SqlParameter("@Vendedor", sVendedor), New SqlParameter("@Anio", iAnio),
                          New SqlParameter("@Mes", iMes), New SqlParameter("@Dia", iDia))
    End Function

    ''' <summary>
    ''' The client's invoices of that seller up to that day: Fecha, Origen (movement), Relacion, Litros.
    ''' </summary>
    Public Function RPT_SP_VtasObjetivosxMes_Factura(sSucursal As String, sVendedor As String, sCliente As String,
                                                     iAnio As Integer, iMes As Integer, iDia As Integer) As SqlDataReader
        Return EjecutarSP("RPT_SP_VtasObjetivosxMes_Factura", New SqlParameter("@Sucursal", sSucursal),
                          New SqlParameter("@Vendedor", sVendedor), New SqlParameter("@Cliente", sCliente),
                          New SqlParameter("@Anio", iAnio), New SqlParameter("@Mes", iMes), New SqlParameter("@Dia", iDia))
    End Function

    ''' <summary>
    ''' The articles of one invoice movement.
    ''' </summary>
    Public Function RPT_SP_VtasObjetivosxMes_Articulo(sSucursal As String, sVendedor As String, sCliente As String,
                                                      sMovimiento As String, iAnio As Integer, iMes As Integer,
                                                      iDia As Integer) As SqlDataReader
        Return EjecutarSP("RPT_SP_VtasObjetivosxMes_Articulo", New SqlParameter("@Sucursal", sSucursal),
                          New SqlParameter("@Vendedor", sVendedor), New SqlParameter("@Cliente", sCliente),
                          New SqlParameter("@Mov", sMovimiento), New SqlParameter("@Anio", iAnio),
                          New SqlParameter("@Mes", iMes), New SqlParameter("@Dia", iDia))
    End Function

    ''' <summary>
    ''' Report contacts (Nombre, Correo) of the regions, zones or branches, or of the seller.
    ''' </summary>
    Public Function SP_ContactosReporte(dtRegiones As DataTable, dtZonas As DataTable, dtSucursales As DataTable,
                                        sVendedor As String) As SqlDataReader
        Return EjecutarSP("SP_ContactosReporte", ParametroLista("@Regiones", dtRegiones), ParametroLista("@Zonas", dtZonas),
                          ParametroLista("@Sucursales", dtSucursales), New SqlParameter("@Vendedor", sVendedor))
    End Function
End Module
