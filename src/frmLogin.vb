Imports System.Data.SqlClient

Public Class frmLogin

    ''' <summary>
    ''' Checks the pair against usuarios. A right pair fills the globals of the session and opens
    ''' MdiPrincipal, whose Load closes this form; anything else says so and the form stays.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        If Trim(txtUsuario.Text) = "" Or txtPassword.Text = "" Then
            MsgBox("Capture el usuario y la contraseña.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

        Dim dtUsuario As New DataTable
        Using cnn As SqlConnection = Glb_cnnServer()
            Dim cmd As New SqlCommand("SELECT usuario, grupo, tipo_perfil, ver_costos, id_empresa FROM usuarios WHERE usuario = @usuario AND password = @password", cnn)
            cmd.Parameters.AddWithValue("@usuario", Trim(txtUsuario.Text))
            cmd.Parameters.AddWithValue("@password", txtPassword.Text)
            dtUsuario.Load(cmd.ExecuteReader())
        End Using

        If dtUsuario.Rows.Count <= 0 Then
            MsgBox("Usuario o contraseña incorrectos.", MsgBoxStyle.Exclamation, Me.Text)
            txtPassword.Clear()
            txtPassword.Focus()
            Exit Sub
        End If

        Glb_Usuario = Trim(dtUsuario.Rows(0)("usuario").ToString)
        Glb_GrupoUsuario = Trim(dtUsuario.Rows(0)("grupo").ToString)
        Glb_TipoPerfil = Trim(dtUsuario.Rows(0)("tipo_perfil").ToString)
        Glb_Alm_Ver_Costos = Trim(dtUsuario.Rows(0)("ver_costos").ToString)
        Glb_Id_Empresa = Trim(dtUsuario.Rows(0)("id_empresa").ToString)
        Glb_Modulo = My.Settings.Modulo
        Glb_sURL_TI_INC = My.Settings.URL_Incidencias

        ' Los grupos del menú que el perfil puede abrir; CargaMenu lee la columna "Grupo".
        Glb_dtAccesos_Perfil = New DataTable
        Using cnn As SqlConnection = Glb_cnnServer()
            Dim cmd As New SqlCommand("SELECT grupo AS ""Grupo"" FROM accesos_perfil WHERE grupo_usuario = @grupo", cnn)
            cmd.Parameters.AddWithValue("@grupo", Glb_GrupoUsuario)
            Glb_dtAccesos_Perfil.Load(cmd.ExecuteReader())
        End Using

        MdiPrincipal.Show()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Es la forma principal y la única abierta: al cerrarla termina el programa.
        Me.Close()
    End Sub
End Class
