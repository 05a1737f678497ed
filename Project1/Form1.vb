Option Strict Off
Option Explicit On

Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows Dialog2 modally, so this handler resumes only after that dialog closes.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dialog2.ShowDialog()
    End Sub
End Class
