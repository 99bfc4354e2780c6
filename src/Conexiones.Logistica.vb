Imports System.Data.SqlClient

''' <summary>
''' The logistics dashboard's filter lists and the article look-ups.
''' </summary>
Partial Module Conexiones
    ''' <summary>
    ''' Binds the companies: the name shows, the second column (the id) is the value.
    ''' </summary>
    Public Sub LlenarEmprsDataList(ByVal Lista As ListBox)
        Dim dt As New DataTable
        Using dr As SqlDataReader = EjecutarSP("srv.Empresas")
            dt.Load(dr)
        End Using
        Lista.DisplayMember = dt.Columns(0).ColumnName
        Lista.ValueMember = dt.Columns(1).ColumnName
        Lista.DataSource = dt
    End Sub

    ''' <summary>
    ''' Regions holding branches of the company, as "id  Region".
    ''' </summary>
    Public Sub LlenarGridConRegion(ByVal Lista As ListBox, sEmpresa As String)
        Lista.Items.Clear()
        Using dr As SqlDataReader = EjecutarSP("srv.RegionesxEmpresa", New SqlParameter("@idEmpresa", sEmpresa))
            Do While dr.Read
                Lista.Items.Add(Trim(dr("id_region")) & "  " & dr("Region"))
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Zones of the regions selected in lstRegiones.
    ''' </summary>
    Public Sub LlenarGridConZona(ByVal Lista As ListBox, lstRegiones As ListBox)
        SPRellenarListaZonasXRegion(Lista, ListaSeleccionados(lstRegiones))
    End Sub

    ''' <summary>
    ''' Branch names of the company selected in lstEmpresas in the zones selected in lstZonas.
    ''' </summary>
    Public Sub LlenarSucDataListEmp(ByVal Lista As ListBox, lstEmpresas As ListBox, lstZonas As ListBox)
        Lista.Items.Clear()
        Using dr As SqlDataReader = EjecutarSP("srv.SucursalesxEmpresa", New SqlParameter("@idEmpresa", lstEmpresas.SelectedValue.ToString),
                                               ParametroLista("@Zonas", ListaSeleccionados(lstZonas)))
            Do While dr.Read
                Lista.Items.Add(Trim(dr("Sucursal")))
            Loop
        End Using
    End Sub

    Private Function ListaSeleccionados(lista As ListBox) As DataTable
        Dim dt As New DataTable
        CrearDtTempString(dt)
        For Each valor As String In lista.SelectedItems
            dt.Rows.Add(valor)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' The article's description; sSiNoExiste when no article has that code.
    ''' </summary>
    Public Function TraeArticulo(sArticulo As String, sSiNoExiste As String) As String
        TraeArticulo = sSiNoExiste
        Using dr As SqlDataReader = EjecutarSP("SP_TraeArticulo", New SqlParameter("@Articulo", sArticulo))
            If dr.Read Then TraeArticulo = Trim(dr("Descripcion"))
        End Using
    End Function

    ''' <summary>
    ''' How many articles have the code sArticulo. sTipo ("ARTICULO") and the last argument
    ''' (Nothing) are what the callers pass; only the article's own code is looked up.
    ''' </summary>
    Public Function ExisteArticulo(sArticulo As String, sTipo As String, oCnn As Object) As Integer
        Dim dt As New DataTable
        Using dr As SqlDataReader = EjecutarSP("SP_TraeArticulo", New SqlParameter("@Articulo", sArticulo))
            dt.Load(dr)
        End Using
        Return dt.Rows.Count
    End Function
End Module
