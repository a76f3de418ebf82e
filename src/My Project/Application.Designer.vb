Namespace My

    'Starts the program: the main form is the default instance of Form1.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TCPIP_simple.Form1
        End Sub
    End Class
End Namespace
