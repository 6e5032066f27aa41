'------------------------------------------------------------------------------
' The program's start: the log-in (pass) comes first, then g_mainform is the main window.
'------------------------------------------------------------------------------
Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            If Global.welnerex.pass.ShowDialog() <> Global.System.Windows.Forms.DialogResult.OK Then End
            Me.MainForm = Global.welnerex.g_mainform
        End Sub
    End Class
End Namespace
