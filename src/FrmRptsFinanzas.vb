' Shows the reports web page inside the form and catches links to PDF or ZIP files, downloading
' them into the user's Documents folder instead of letting the browser open them. The browser is
' built in code when the form loads. The Navigating handler decides which URLs to cancel and hands
' those to the async downloader. Closing the form disposes the browser. Each step reports failures
' in a message box rather than letting exceptions escape.
Imports System.IO
Imports System.Linq.Expressions
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Net.Http
Public Class FrmRptsFinanzas
    Private WithEvents webBrowser As WebBrowser

    Private Sub InitializeWebBrowser()
        Try
            webBrowser = New WebBrowser()
            ' Suppressing script errors keeps the page's JavaScript problems from raising dialog
            ' boxes over the form.
            webBrowser.ScriptErrorsSuppressed = True
            webBrowser.Dock = DockStyle.Fill
            ' Wiring Navigating here is what routes file links into DownloadFileAsync; without it
            ' they would open in the embedded browser.
            AddHandler webBrowser.Navigating, AddressOf WebBrowser_Navigating
            Panel1.Controls.Add(webBrowser)
            webBrowser.Navigate(NetVariables.Glb_sURL_Rpts)
        Catch ex As Exception
            MessageBox.Show("Error al inicializar WebBrowser: " & ex.Message & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub FrmRptsFinanzas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            InitializeWebBrowser()
        Catch ex As Exception
            MessageBox.Show("Error en FrmRptsWeb_Load: " & ex.Message & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
    Private Sub FrmRptsFinanzas_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            If webBrowser IsNot Nothing Then
                webBrowser.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Error en FrmRptsWeb_FormClosed: " & ex.Message & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
    Private Async Sub WebBrowser_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs)
        Dim url As String = e.Url.ToString()
        If url.EndsWith(".pdf") Or url.EndsWith(".zip") Then
            e.Cancel = True
            Await DownloadFileAsync(url)
        End If
    End Sub
    Private Async Function DownloadFileAsync(url As String) As Task

        Try
            Using client As New HttpClient()
                Dim response As HttpResponseMessage = Await client.GetAsync(url)
                ' Non-success status codes throw here and go to the catch, so no file is created
                ' for an error response.
                response.EnsureSuccessStatusCode()
                Dim fileName As String = Path.GetFileName(New Uri(url).LocalPath)
                Dim filePath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), fileName)
                Using fileStream As New FileStream(filePath, FileMode.Create, FileAccess.Write, FileShare.None)
                    Await response.Content.CopyToAsync(fileStream)
                End Using
                MessageBox.Show("Descarga completada: " & filePath)
            End Using

        Catch ex As Exception
            MessageBox.Show("Error al descargar el archivo: " & ex.Message & Environment.NewLine & ex.StackTrace)
        End Try
    End Function
End Class
