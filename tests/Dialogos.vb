Imports System.Reflection

''' <summary>
''' Answers the modal dialogs a test's code opens, so no test leaves one waiting. Message boxes
''' are closed with the given answer and their texts kept; any other modal form is handed to
''' the test's own handler, or closed with Cancel.
''' </summary>
Public Class Dialogos
    Implements IDisposable

    Public ReadOnly Textos As New List(Of String)
    Private ReadOnly _respuesta As DialogResult
    Private ReadOnly _manejador As Action(Of Form)
    Private ReadOnly _vistos As New HashSet(Of Form)
    Private WithEvents _reloj As New Timer With {.Interval = 50}

    Public Sub New(Optional respuesta As DialogResult = DialogResult.OK, Optional manejador As Action(Of Form) = Nothing)
        _respuesta = respuesta
        _manejador = manejador
        _reloj.Start()
    End Sub

    Private Sub _reloj_Tick(sender As Object, e As EventArgs) Handles _reloj.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not frm.Modal OrElse _vistos.Contains(frm) Then Continue For
            _vistos.Add(frm)
            If frm.GetType().Name = "MessageBoxForm" Then
                Dim campo As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Textos.Add(If(campo Is Nothing, frm.Text, CStr(campo.GetValue(frm))))
                frm.DialogResult = _respuesta
            ElseIf _manejador IsNot Nothing Then
                _manejador(frm)
            Else
                frm.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lets the form's pending events run (Load, timers, BeginInvoke calls).
    ''' </summary>
    Public Shared Sub Procesar(Optional milisegundos As Integer = 200)
        Dim fin As Date = Now.AddMilliseconds(milisegundos)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < fin
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _reloj.Stop()
        _reloj.Dispose()
    End Sub
End Class
