Imports System.IO
Imports Xunit

Public Class Project1Tests
    ''' <summary>
    ''' Console output is redirected here in the constructor, so each test compares exactly the
    ''' lines the dialog writes.
    ''' </summary>
    Private ReadOnly recorderOutput As New StringWriter()
    ''' <summary>
    ''' The profile file sits beside the assembly holding Dialog2, where these tests expect the
    ''' dialog to read its coder list.
    ''' </summary>
    Private ReadOnly profile As String = Path.Combine(Path.GetDirectoryName(GetType(Global.Project1.Dialog2).Assembly.Location), "ewwmvdef.prx")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with an empty output buffer
    ''' and a profile with two stream configs, Coder A and Coder B.
    ''' </summary>
    Public Sub New()
        Console.SetOut(recorderOutput)
        File.WriteAllText(profile,
            "<profile><streamconfig majortype=""{73647561-0000-0010-8000-00AA00389B71}"" streamname=""Coder A"" />" &
            "<streamconfig majortype=""{73647561-0000-0010-8000-00AA00389B71}"" streamname=""Coder B"" /></profile>")
    End Sub

    ''' <summary>
    ''' The dialog is shown modelessly, so the test keeps running after Show and can drive its
    ''' controls.
    ''' </summary>
    Private Function ShownDialog() As Global.Project1.Dialog2
        Dim dialog As New Global.Project1.Dialog2()
        dialog.Show()
        Return dialog
    End Function

    <Fact>
    Public Sub DialogListsTheCodersOfTheProfileBesideTheProgram()
        Dim dialog = ShownDialog()
        ' Items keep the order of the streamconfig entries, and the first one is preselected.
        Assert.Equal(New Object() {"Coder A", "Coder B"}, dialog.Combo1.Items.Cast(Of Object)().ToArray())
        Assert.Equal(0, dialog.Combo1.SelectedIndex)
        dialog.Close()

        ' With the profile deleted, showing the dialog still succeeds but yields no items.
        File.Delete(profile)
        dialog = ShownDialog()
        Assert.Equal(0, dialog.Combo1.Items.Count)
        dialog.Close()
    End Sub

    <Fact>
    Public Sub OkSendsTheSizeAndTheSelectedCoder()
        Dim dialog = ShownDialog()
        dialog.Text1.Text = "640"
        dialog.Text2.Text = "480"
        dialog.Combo1.SelectedIndex = 1
        dialog.OKButton.PerformClick()

        ' Exactly two lines in this order: size first, then the coder index with its stream name;
        ' the split drops blank lines.
        Assert.Equal({"ADVDAUDIO: video size set to 640 x 480", "ADVDAUDIO: audio coder index set to 1 (Coder B)"},
                     recorderOutput.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
        Assert.True(dialog.IsDisposed)
    End Sub

    <Fact>
    Public Sub OkWithASmallOrEmptyWidthSendsNothing()
        ' A width of 10 and an empty width are both rejected: OK writes nothing but still disposes
        ' the dialog, and the shared buffer must stay empty across both passes.
        For Each width In {"10", ""}
            Dim dialog = ShownDialog()
            dialog.Text1.Text = width
            dialog.OKButton.PerformClick()

            Assert.Equal("", recorderOutput.ToString())
            Assert.True(dialog.IsDisposed)
        Next
    End Sub

    <Fact>
    Public Sub CancelClosesTheDialogAndSendsNothing()
        Dim dialog = ShownDialog()
        dialog.CancelButton_Renamed.PerformClick()

        Assert.Equal("", recorderOutput.ToString())
        Assert.True(dialog.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartRunsForm1AsTheMainWindow()
        Dim mainWindowShown = False
        ' Declared first so the lambda can refer to itself when unsubscribing.
        Dim whenIdle As EventHandler = Nothing
        whenIdle = Sub()
                       ' Unsubscribing before exiting makes the handler run once.
                       RemoveHandler Windows.Forms.Application.Idle, whenIdle
                       mainWindowShown = Global.Project1.My.MyProject.Forms.Form1.Visible
                       Windows.Forms.Application.ExitThread()
                   End Sub
        AddHandler Windows.Forms.Application.Idle, whenIdle
        ' Main blocks in the message loop until ExitThread; Idle first fires once the loop runs
        ' with Form1 shown.
        Global.Project1.My.MyApplication.Main(New String() {})

        Assert.True(mainWindowShown)
    End Sub

    <Fact>
    Public Sub MainWindowButtonOpensDialog2()
        Dim mainWindow = Global.Project1.My.MyProject.Forms.Form1
        Dim dialog = Global.Project1.My.MyProject.Forms.Dialog2
        Dim opened = False
        ' Closing inside Shown ends the modal ShowDialog call, so PerformClick can return.
        AddHandler dialog.Shown, Sub()
                                     opened = True
                                     dialog.Close()
                                 End Sub
        mainWindow.Show()
        mainWindow.Command1.PerformClick()

        Assert.True(opened)
        Assert.False(dialog.Visible)
    End Sub
End Class
