Namespace My

    'The program's start: the application framework shows MainForm and ends when it closes.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MDIClientTest.MainForm
        End Sub
    End Class
End Namespace
