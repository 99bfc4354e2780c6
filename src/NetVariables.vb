''' <summary>
''' Globals the screens share: who is logged in, what was picked in the search dialogs and the
''' report addresses.
''' </summary>
Public Module NetVariables
    Public Glb_Usuario As String = ""
    Public Glb_GrupoUsuario As String = ""
    Public Glb_TipoPerfil As String = ""
    Public Glb_Alm_Ver_Costos As String = ""
    Public Glb_Modulo As String = ""
    Public Glb_Id_Empresa As String = ""
    Public Glb_Id_Sucursal As String = ""
    Public Glb_Id_Vendedor As String = ""
    Public Glb_IdCliente As String = ""
    Public Glb_NombreCliente As String = ""
    Public Glb_Articulo As String = ""
    Public Glb_TipoSucursales_Clientes As String = ""
    Public Glb_NombrePantallaActual As String = ""
    Public Glb_sURL_Rpts As String = ""
    Public Glb_sURL_TI_INC As String = ""
    Public Glb_dtAccesos_Perfil As New DataTable
    Public glb_iOpc_Click As Integer = 0
    Public glb_iDiaHabil_Mes As Integer = 0
    Public sId_VendedorSel As String = ""
    Public sNombre_VendedorSel As String = ""
End Module
