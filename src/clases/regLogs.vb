Imports System.Data.SqlClient

Namespace clases
    ''' <summary>
    ''' Writes the usage log that the Consultas Usuarios dashboard reads.
    ''' </summary>
    Public Class regLogs
        ''' <summary>
        ''' aLog holds user, module id, screen, action and detail, in that order.
        ''' </summary>
        Public Sub AgregarLog(aLog() As String)
            Using cnn As SqlConnection = Glb_cnnServer()
                Dim cmd As New SqlCommand("INSERT INTO log_consultas (usuario, id_modulo, pantalla, accion, detalle, fecha) " &
                                          "VALUES (@usuario, @modulo, @pantalla, @accion, @detalle, @fecha)", cnn)
                cmd.Parameters.AddWithValue("@usuario", aLog(0))
                cmd.Parameters.AddWithValue("@modulo", aLog(1))
                cmd.Parameters.AddWithValue("@pantalla", aLog(2))
                cmd.Parameters.AddWithValue("@accion", aLog(3))
                cmd.Parameters.AddWithValue("@detalle", aLog(4))
                cmd.Parameters.AddWithValue("@fecha", Now)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class
End Namespace
