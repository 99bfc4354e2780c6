Imports System.Data.SqlClient

''' <summary>
''' Database access shared by the screens.
''' </summary>
Public Module Conexiones
    ''' <summary>
    ''' A newly opened connection on every call, from the connection-string setting.
    ''' </summary>
    Public Function Glb_cnnServer() As SqlConnection
        Dim cnn As New SqlConnection(My.Settings.CadenaConexion)
        cnn.Open()
        Return cnn
    End Function

    ''' <summary>
    ''' A reader over a stored procedure; closing the reader closes its connection.
    ''' </summary>
    Public Function EjecutarSP(sProcedimiento As String, ParamArray parametros() As SqlParameter) As SqlDataReader
        Dim cmd As New SqlCommand(sProcedimiento, Glb_cnnServer()) With {.CommandType = CommandType.StoredProcedure, .CommandTimeout = 0}
        cmd.Parameters.AddRange(parametros)
        Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>
    ''' A table-valued parameter holding the list's "valor" column.
    ''' </summary>
    Public Function ParametroLista(sNombre As String, dt As DataTable) As SqlParameter
        Return New SqlParameter(sNombre, SqlDbType.Structured) With {.Value = dt}
    End Function

    ''' <summary>
    ''' Active regions as "id  Region", the form ValoresSelecciones and titulo_Lbl take apart.
    ''' </summary>
    Public Sub RellenarListaRegiones(ByVal Lista As ListBox)
        Lista.Items.Clear()
        Using dr As SqlDataReader = EjecutarSP("SP_ListaRegiones")
            Do While dr.Read
                Lista.Items.Add(Trim(dr("id_region")) & "  " & dr("Region"))
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Zones of the regions in dtRegiones as "id-zona".
    ''' </summary>
    Public Sub SPRellenarListaZonasXRegion(ByVal Lista As ListBox, dtRegiones As DataTable)
        Lista.Items.Clear()
        Using dr As SqlDataReader = EjecutarSP("SP_ZonasXRegion", ParametroLista("@Regiones", dtRegiones))
            Do While dr.Read
                Lista.Items.Add(Trim(dr("id_zona")) & "-" & Trim(dr("zona")))
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Branch names of the zones in dtZonas (or, with no zone, of the regions in dtRegiones).
    ''' </summary>
    Public Sub SPRellenarListaSucursalesXZonas(ByVal Lista As ListBox, dtRegiones As DataTable, dtZonas As DataTable)
        Lista.Items.Clear()
        Using dr As SqlDataReader = EjecutarSP("SP_SucursalesXZonas", ParametroLista("@Regiones", dtRegiones), ParametroLista("@Zonas", dtZonas))
            Do While dr.Read
                Lista.Items.Add(Trim(dr("Sucursal")))
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' The clients' segments (sTipo "SEGMENTO") or channels ("CANAL").
    ''' </summary>
    Public Sub pubRellenarSegmentosCanales(ByVal Lista As ListBox, sTipo As String, bLimpiar As Boolean)
        If bLimpiar Then Lista.Items.Clear()
        Using dr As SqlDataReader = EjecutarSP("SP_SegmentosCanales", New SqlParameter("@Tipo", sTipo))
            Do While dr.Read
                Lista.Items.Add(Trim(dr("valor")))
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Company ids; bTodas adds "TODAS" first.
    ''' </summary>
    Public Sub CargaEmpresas(ByVal Cbo As ComboBox, bTodas As Boolean)
        Cbo.Items.Clear()
        If bTodas Then Cbo.Items.Add("TODAS")
        Using dr As SqlDataReader = EjecutarSP("SP_Empresas")
            Do While dr.Read
                Cbo.Items.Add(Trim(dr("id_empresa")))
            Loop
        End Using
        If Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Binds the sellers (value id, text name); bSeleccionar puts "SELECCIONAR" first.
    ''' </summary>
    Private Sub RellenarCboVendedores(Cbo As ComboBox, dr As SqlDataReader, bSeleccionar As Boolean)
        Dim dt As New DataTable
        dt.Load(dr)
        dr.Close()
        If bSeleccionar Then
            Dim fila As DataRow = dt.NewRow()
            fila(0) = "" : fila(1) = "SELECCIONAR"
            dt.Rows.InsertAt(fila, 0)
        End If
        Cbo.DataSource = Nothing
        Cbo.DisplayMember = dt.Columns(1).ColumnName
        Cbo.ValueMember = dt.Columns(0).ColumnName
        Cbo.DataSource = dt
    End Sub

    Public Sub pubRellenarCboVendedoresOrdenAlfabetico(ByVal Cbo As ComboBox, bSeleccionar As Boolean)
        RellenarCboVendedores(Cbo, EjecutarSP("SP_Vendedores"), bSeleccionar)
    End Sub

    ''' <summary>
    ''' Sellers of the branches in dtSucursales (and of the zone sZona when given).
    ''' </summary>
    Public Sub RPT_SP_TraerVendedoresXSucursales(dtSucursales As DataTable, sZona As String, ByVal Cbo As ComboBox, bSeleccionar As Boolean)
        RellenarCboVendedores(Cbo, EjecutarSP("RPT_SP_TraerVendedoresXSucursales", ParametroLista("@Sucursales", dtSucursales),
                                              New SqlParameter("@Zona", If(sZona, ""))), bSeleccionar)
    End Sub
End Module
