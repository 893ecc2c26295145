Option Strict On
Option Explicit On


Namespace My

    'The program's start: My.Application opens Form1 as its main window and ends when it closes.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AcadStart.Form1
        End Sub
    End Class
End Namespace
