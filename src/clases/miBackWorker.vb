Namespace clases
    ''' <summary>
    ''' Shows a small "Cargando" window while a screen queries, without blocking the caller. Both
    ''' methods may be called from any thread: the window lives on the thread of the program's
    ''' windows, because Mono's X11 driver fails when a second thread runs a message loop.
    ''' </summary>
    Public Class miBackWorker
        Private _modal As Form

        Public Sub IniciarModal(iSegundos As Integer)
            If EnOtroHilo(Sub() IniciarModal(iSegundos)) Then Exit Sub
            If _modal IsNot Nothing Then Exit Sub
            _modal = New Form With {.Text = "Cargando", .FormBorderStyle = FormBorderStyle.FixedToolWindow,
                .ControlBox = False, .ShowInTaskbar = False, .TopMost = True, .Size = New Size(220, 80),
                .StartPosition = FormStartPosition.CenterScreen}
            _modal.Controls.Add(New Label With {.Text = "Cargando...", .Dock = DockStyle.Fill,
                .TextAlign = ContentAlignment.MiddleCenter})
            _modal.Show()
            _modal.Refresh()
        End Sub

        Public Sub CancelarModal()
            If EnOtroHilo(AddressOf CancelarModal) Then Exit Sub
            If _modal Is Nothing Then Exit Sub
            _modal.Close()
            _modal = Nothing
        End Sub

        ''' <summary>
        ''' Runs accion on the thread of the program's windows when called from another thread.
        ''' </summary>
        Private Function EnOtroHilo(accion As MethodInvoker) As Boolean
            Dim principal As Form = If(Application.OpenForms.Count > 0, Application.OpenForms(0), Nothing)
            If principal Is Nothing OrElse Not principal.InvokeRequired Then Return False
            principal.Invoke(accion)
            Return True
        End Function
    End Class
End Namespace
