Imports System.Data.SqlClient

Public Class frmCambiarContraseña

    ''' <summary>
    ''' Cambia la contraseña de Glb_Usuario. El UPDATE sólo toca el renglón cuando la contraseña
    ''' actual es la correcta, así ningún renglón cambiado quiere decir contraseña actual errónea.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        If txtActual.Text = "" Or txtNueva.Text = "" Or txtConfirmar.Text = "" Then
            MsgBox("Capture la contraseña actual, la nueva y su confirmación.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

        If txtNueva.Text <> txtConfirmar.Text Then
            MsgBox("La confirmación no coincide con la contraseña nueva.", MsgBoxStyle.Exclamation, Me.Text)
            txtConfirmar.Focus()
            Exit Sub
        End If

        Dim iRenglones As Integer
        Using cnn As SqlConnection = Glb_cnnServer()
            Dim cmd As New SqlCommand("UPDATE usuarios SET password = @nueva WHERE usuario = @usuario AND password = @actual", cnn)
            cmd.Parameters.AddWithValue("@nueva", txtNueva.Text)
            cmd.Parameters.AddWithValue("@usuario", Glb_Usuario)
            cmd.Parameters.AddWithValue("@actual", txtActual.Text)
            iRenglones = cmd.ExecuteNonQuery()
        End Using

        If iRenglones <= 0 Then
            MsgBox("La contraseña actual no es correcta.", MsgBoxStyle.Exclamation, Me.Text)
            txtActual.Focus()
            Exit Sub
        End If

        MsgBox("La contraseña se cambió correctamente.", MsgBoxStyle.Information, Me.Text)
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' MdiPrincipal la abre con ShowDialog sobre la instancia predeterminada, que sobrevive al
    ''' cierre; los campos se vacían para la siguiente vez.
    ''' </summary>
    Private Sub frmCambiarContraseña_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        txtActual.Clear()
        txtNueva.Clear()
        txtConfirmar.Clear()
    End Sub
End Class
