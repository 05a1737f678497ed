Option Strict On
Option Explicit On

Namespace My

    'The start: MyApplication.Main (supplied by the compiler for MyType WindowsForms) runs the
    'application, whose main window is Form1's default instance.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Project1.Form1
        End Sub
    End Class
End Namespace
