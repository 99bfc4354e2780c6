Imports System.Data.SqlClient

''' <summary>
''' Analisis de cliente (frmAnalisisCliente): the branch list, the client look-up and the three tabs.
''' sSucursal is a branch name, or "TODAS" for every branch.
''' </summary>
Partial Module Conexiones
    ''' <summary>
    ''' Branch names of that type (every type when sTipo is empty); bTodas puts "TODAS" first.
    ''' </summary>
    Public Sub pubRellenarCboSucursales(ByVal Cbo As ComboBox, bTodas As Boolean, sTipo As String)
        Cbo.Items.Clear()
        If bTodas Then Cbo.Items.Add("TODAS")
        Using dr As SqlDataReader = EjecutarSP("SP_SucursalesXTipo", New SqlParameter("@TipoSucursal", If(sTipo, "")))
            Do While dr.Read
                Cbo.Items.Add(Trim(dr("Sucursal")))
            Loop
        End Using
        If Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The client's row (nombre, plazo); Nothing when the id is unknown.
    ''' </summary>
    Public Function TraeCliente(sCliente As String) As DataRow
        Dim dt As New DataTable
        Using dr As SqlDataReader = EjecutarSP("CLI_SP_TraeCliente", New SqlParameter("@Cliente", sCliente))
            dt.Load(dr)
        End Using
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function

    ''' <summary>
    ''' The client's invoices paid off between the two dates (whole days) with their days to pay.
    ''' </summary>
    Public Function CLI_SP_DiasPago(sCliente As String, sSucursal As String, dInicio As Date, dFin As Date) As SqlDataReader
        Return EjecutarSP("CLI_SP_DiasPago", New SqlParameter("@Cliente", sCliente), New SqlParameter("@Sucursal", sSucursal),
                          New SqlParameter("@FechaInicio", dInicio), New SqlParameter("@FechaFin", dFin))
    End Function

    ''' <summary>
    ''' The client's open invoices today with days overdue and days in the portfolio.
    ''' </summary>
    Public Function CLI_SP_Cartera(sCliente As String, sSucursal As String) As SqlDataReader
        Return EjecutarSP("CLI_SP_Cartera", New SqlParameter("@Cliente", sCliente), New SqlParameter("@Sucursal", sSucursal))
    End Function

    ''' <summary>
    ''' Two result sets: the client's sales by branch and article for the fourteen months from dInicio's
    ''' month (litres, margin, margin C, average price; the sales grid's columns), then the totals row.
    ''' </summary>
    Public Function CLI_SP_VentaCliente(sCliente As String, sSucursal As String, dInicio As Date, dFin As Date) As SqlDataReader
        Return EjecutarSP("CLI_SP_VentaCliente", New SqlParameter("@Cliente", sCliente), New SqlParameter("@Sucursal", sSucursal),
                          New SqlParameter("@FechaInicio", dInicio), New SqlParameter("@FechaFin", dFin))
    End Function
End Module
