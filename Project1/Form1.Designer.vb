<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form1
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents ADVDAUDIO1 As AxADVDAUDIOLib.AxADVDAUDIO
	Public WithEvents Command1 As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.ADVDAUDIO1 = New AxADVDAUDIOLib.AxADVDAUDIO
		Me.Command1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form1"
		Me.ClientSize = New System.Drawing.Size(480, 320)
		Me.BackgroundImage = My.Resources.baijing1
		Me.Name = "Form1"
		Me.ADVDAUDIO1.Size = New System.Drawing.Size(100, 50)
		Me.ADVDAUDIO1.Location = New System.Drawing.Point(16, 16)
		Me.ADVDAUDIO1.TabIndex = 1
		Me.ADVDAUDIO1.Name = "ADVDAUDIO1"
		Me.Command1.Text = "WMV settings"
		Me.Command1.Size = New System.Drawing.Size(121, 25)
		Me.Command1.Location = New System.Drawing.Point(16, 280)
		Me.Command1.TabIndex = 0
		Me.Command1.Name = "Command1"
		Me.Controls.Add(ADVDAUDIO1)
		Me.Controls.Add(Command1)
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
