Option Strict On
Option Explicit On


Namespace My

    'Starts the program with the ColdStop form as its main form.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ColdStop.ColdStop
        End Sub
    End Class
End Namespace
