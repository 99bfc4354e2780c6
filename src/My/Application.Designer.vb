Namespace My

    'NOTA: este archivo lo genera el Diseñador de proyectos (Aplicación); no lo modifique a mano.
    ' La aplicación arranca con frmLogin y sigue viva mientras quede una forma abierta, así
    ' MdiPrincipal puede cerrar el login al cargar.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.quadeNia.frmLogin
        End Sub
    End Class
End Namespace
