' Holds the form's state: the selected zone, branch and seller ids, fixed colours, integer
' counters, flags, and helper objects built with the form. It also overrides Dispose so the
' designer component list is freed before the base form disposes.
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmLitrosXvendedor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim s_Id_ZonaSel As String = ""
    Dim s_id_SucursalSel As String = ""
    Dim s_Id_VendedorSel As String = ""


    Dim _panelSelected As Integer = 0
    ''' <summary>
    ''' Colours are built from red, green and blue components, each 0 to 255.
    ''' </summary>
    Dim bgcolor As Color = Color.FromArgb(25, 25, 112)
    Dim MyBlue As Color = Color.FromArgb(65, 140, 240)
    Dim MyGreen As Color = Color.FromArgb(0, 139, 139)

    Dim click As Boolean = True

    Dim CeroDocientos As Integer = 0
    Dim DocientosQuinientos As Integer = 0
    Dim QuinientosMil As Integer = 0
    Dim MilTresMil As Integer = 0
    Dim MasTresMil As Integer = 0
    Dim iCtrlSucursales As Integer = 0
    ''' <summary>
    ''' This counter starts at 1, while the other counters start at 0.
    ''' </summary>
    Dim iCtrlVendedores As Integer = 1
    Dim iOptCbos As Integer = 0
    Dim aminlb As Boolean = False

    Dim miBackWorker As clases.miBackWorker = New clases.miBackWorker
    Dim _classLog As clases.regLogs = New clases.regLogs
    Dim varchk As Boolean = True
    Dim iCtrlCargaVendedores As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if components.Dispose throws.
        Try
            ' The Nothing check skips disposal when the component container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
