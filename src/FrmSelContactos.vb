Imports System.Net.Mail

''' <summary>
''' Picks the contacts of the report's regions, zones and branches (and of the seller in
''' Glb_Id_Vendedor) and mails them Archivo, with etiqueta as subject, through app.config's mailSettings.
''' </summary>
Public Class FrmSelContactos
    Public Archivo As String = ""
    ''' <summary>
    ''' regiones, Zonas and Sucursales go to SP_ContactosReporte as table-valued lists on Load, so
    ''' the caller sets them before showing the form.
    ''' </summary>
    Public regiones As DataTable
    Public Zonas As DataTable
    Public Sucursales As DataTable
    Public Vendedor As String = ""
    Public etiqueta As String = ""

    Private Sub FrmSelContactos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With etiqueta "Plan" and Vendedor "V01" the label reads "Plan - V01"; an empty Vendedor
        ' leaves just "Plan".
        lblEtiqueta.Text = etiqueta + If(Vendedor = "", "", " - " + Vendedor)
        Using dr As SqlClient.SqlDataReader = Conexiones.SP_ContactosReporte(regiones, Zonas, Sucursales, NetVariables.Glb_Id_Vendedor)
            Do While dr.Read
                ' Each item is "Nombre <correo>", the display-name form MailMessage.To.Add parses,
                ' so btnEnviar adds the checked text unchanged.
                clbContactos.Items.Add(Trim(dr("Nombre")) & " <" & Trim(dr("Correo")) & ">")
            Loop
        End Using
    End Sub

    Private Sub btnEnviar_Click(sender As Object, e As EventArgs) Handles btnEnviar.Click
        If clbContactos.CheckedItems.Count = 0 Then
            MessageBox.Show("Seleccione al menos un contacto")
            Exit Sub
        End If
        Try
            Using correo As New MailMessage()
                For Each contacto As String In clbContactos.CheckedItems
                    ' A malformed address throws a FormatException here, which the Catch reports.
                    correo.To.Add(contacto)
                Next
                correo.Subject = etiqueta
                correo.Body = etiqueta
                ' The file at Archivo is opened here, so a missing path fails before sending;
                ' disposing correo releases it.
                correo.Attachments.Add(New Attachment(Archivo))
                Using envio As New SmtpClient()
                    ' Mono's SmtpClient leaves the delivery method and the pickup folder of mailSettings unread.
                    Dim smtp As Net.Configuration.SmtpSection = System.Configuration.ConfigurationManager.GetSection("system.net/mailSettings/smtp")
                    envio.DeliveryMethod = smtp.DeliveryMethod
                    envio.PickupDirectoryLocation = smtp.SpecifiedPickupDirectory.PickupDirectoryLocation
                    envio.Send(correo)
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error al enviar el correo")
            ' Leaving here keeps the form open with the checks intact for another try; only a
            ' successful send reaches Close.
            Exit Sub
        End Try
        MessageBox.Show("Correo enviado")
        Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Close()
    End Sub
End Class
