' Loads the reports address into the designer's browser, and closes the form when that address is
' blank or whitespace.
Imports System.Linq.Expressions
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.DataVisualization.Charting

Public Class FrmRptsWeb
    Private Sub FrmRptsWeb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Trim(NetVariables.Glb_sURL_Rpts) = "" Then
            Close()
        End If
        WebBrowser1.Navigate(NetVariables.Glb_sURL_Rpts)
    End Sub

End Class
