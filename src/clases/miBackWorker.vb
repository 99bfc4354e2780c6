Imports System.Threading

Namespace clases
    ''' <summary>
    ''' Shows a small "Cargando" window on a thread of its own while a screen queries, so the
    ''' caller is not blocked. Both methods may be called from any thread.
    ''' </summary>
    Public Class miBackWorker
        Private _modal As Form
        Private _cancelado As Boolean
        Private ReadOnly _candado As New Object

        Public Sub IniciarModal(iSegundos As Integer)
            SyncLock _candado
                If _modal IsNot Nothing Then Exit Sub
                _cancelado = False
                _modal = New Form With {.Text = "Cargando", .FormBorderStyle = FormBorderStyle.FixedToolWindow,
                    .ControlBox = False, .ShowInTaskbar = False, .TopMost = True, .Size = New Size(220, 80),
                    .StartPosition = FormStartPosition.CenterScreen}
                _modal.Controls.Add(New Label With {.Text = "Cargando...", .Dock = DockStyle.Fill,
                    .TextAlign = ContentAlignment.MiddleCenter})
            End SyncLock
            Dim hilo As New Thread(AddressOf Mostrar) With {.IsBackground = True}
            hilo.SetApartmentState(ApartmentState.STA)
            hilo.Start(_modal)
        End Sub

        Private Sub Mostrar(modal As Object)
            Dim frm As Form = DirectCast(modal, Form)
            AddHandler frm.Shown, Sub()
                                      SyncLock _candado
                                          If _cancelado Or _modal IsNot frm Then frm.Close()
                                      End SyncLock
                                  End Sub
            Application.Run(frm)
        End Sub

        Public Sub CancelarModal()
            Dim frm As Form
            SyncLock _candado
                frm = _modal
                _modal = Nothing
                _cancelado = True
            End SyncLock
            If frm IsNot Nothing AndAlso frm.IsHandleCreated AndAlso Not frm.IsDisposed Then
                Try
                    frm.BeginInvoke(New MethodInvoker(AddressOf frm.Close))
                Catch ex As InvalidOperationException
                End Try
            End If
        End Sub
    End Class
End Namespace
