Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        ' Form1 is the program's main window; closing it ends the program.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Fakultät.Form1
        End Sub
    End Class
End Namespace
