Namespace My

    'The application framework's start: the compiler supplies Sub Main for MyType WindowsForms.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.OsAndXs.frmOsAndXs
        End Sub
    End Class
End Namespace
