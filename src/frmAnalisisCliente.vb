' Part of a Windows Forms form that declares an Excel interop alias, seven grid text columns, and
' form-level state: two tables, a working row, a column index and a background worker object.
Imports Excel = Microsoft.Office.Interop.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAnalisisCliente
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these columns' events with Handles clauses, and Friend
    ''' exposes them within the assembly.
    ''' </summary>
    Friend WithEvents ColvcPrecioPromedio8 As DataGridViewTextBoxColumn
    Friend WithEvents ColvcPrecioPromedio9 As DataGridViewTextBoxColumn
    Friend WithEvents ColvcPrecioPromedio10 As DataGridViewTextBoxColumn
    Friend WithEvents ColvcPrecioPromedio11 As DataGridViewTextBoxColumn
    Friend WithEvents ColvcPrecioPromedio12 As DataGridViewTextBoxColumn
    Friend WithEvents ColvcPrecioPromedio13 As DataGridViewTextBoxColumn
    Friend WithEvents ColvcPrecioPromedio14 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim fields are Private and hold Nothing, or zero for the Integer, until
    ''' assigned.
    ''' </summary>
    Dim dtDiasPago As DataTable
    Dim dtCartera As DataTable
    Dim RowTemDetalle As DataRow
    Dim iColInvisible As Integer

    ''' <summary>
    ''' One worker instance is created with each form when it is constructed.
    ''' </summary>
    Dim miBackWorker As New miBackWorker

End Class
