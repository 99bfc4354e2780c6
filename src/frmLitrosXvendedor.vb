' Declares fields of a Windows Forms form: grid text columns, a button, two check box and list box
' pairs, and private data holders of DataTable, DataRow, String and Integer types; no methods are
' defined here, so each field keeps its default value until assigned.
Imports System.Data.SqlClient
Imports System.Windows
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLitrosXvendedor
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, and WithEvents
    ''' lets methods handle their events with a Handles clause; assigning a new object to such a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCostoC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMargenC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArticuloR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArticuloDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArticuloLitros As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArticuloImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecioConIVAArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArticuloRT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ChkCanales As System.Windows.Forms.CheckBox
    Friend WithEvents lbCanales As System.Windows.Forms.ListBox
    Friend WithEvents ChkSegmentos As System.Windows.Forms.CheckBox
    Friend WithEvents lbSegmentos As System.Windows.Forms.ListBox

#Region "Declaracion de Variables"

    ''' <summary>
    ''' These reference fields start as Nothing, so reading dtInfoVts or RowTemDetalle before
    ''' assignment raises a NullReferenceException.
    ''' </summary>
    Private dtInfoVts As DataTable
    Private RowTemDetalle As DataRow
    Private sNomTab As String
    ''' <summary>
    ''' As an Integer, iSelectTab starts at 0 rather than Nothing.
    ''' </summary>
    Private iSelectTab As Integer
    Private id_Cliente As String
    Private id_Articulo As String

    ''' <summary>
    ''' A class-level Dim declares a Private field, so _panelSlot has the same visibility as the
    ''' fields above and starts at 0.
    ''' </summary>
    Dim _panelSlot As Integer

    ''' <summary>
    ''' These five DataTable fields are also Private through Dim and are all Nothing until assigned.
    ''' </summary>
    Dim dtVtsSegmentos As DataTable
    Dim dtVtsCanales As DataTable
    Dim dtVtsRegiones As DataTable
    Dim dtVtsZonas As DataTable
    Dim dtVtsSucursales As DataTable

#End Region

End Class
