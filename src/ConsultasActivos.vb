Imports System.Data.SqlClient

''' <summary>
''' Queries of the company's assets (vehicles) for FrmModal_Vehiculo.
''' </summary>
Public Class ConsultasActivos
    ''' <summary>
    ''' Vehicles matching the name, the branch ("" or "TODAS": every branch) and the text (plates or
    ''' long id); oop leaves only those in operation. Column 0 is the numeric id, 3 the name and 8 the
    ''' long id, as the form reads them.
    ''' </summary>
    Public Function ConsultavehiculosModal(sNombre As String, sSucursal As String, sTexto As String, oop As Boolean) As DataTable
        Dim dt As New DataTable
        Using dr As SqlDataReader = EjecutarSP("Activos.SP_ConsultaVehiculosModal", New SqlParameter("@Nombre", sNombre),
                                               New SqlParameter("@Sucursal", sSucursal), New SqlParameter("@Texto", sTexto),
                                               New SqlParameter("@Oop", oop))
            dt.Load(dr)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' "TODAS" and then the company's branches; nothing is selected.
    ''' </summary>
    Public Sub LlenaSucursal(ByVal Cbo As ComboBox, sEmpresa As String)
        Cbo.Items.Clear()
        Cbo.Items.Add("TODAS")
        Using dr As SqlDataReader = EjecutarSP("Activos.SP_SucursalesEmpresa", New SqlParameter("@Empresa", sEmpresa))
            Do While dr.Read
                Cbo.Items.Add(Trim(dr("Sucursal")))
            Loop
        End Using
    End Sub
End Class
