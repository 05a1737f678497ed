Option Strict Off
Option Explicit On

Friend Class Dialog2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Combo1 with the audio coder names that the recorder reports after it loads the profile
    ''' file from the application's directory. If loading fails or no coders exist, the list stays
    ''' empty.
    ''' </summary>
    Private Sub Dialog2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim wmvpro, s As String
        Dim audio, i As Short
        s = My.Application.Info.DirectoryPath
        wmvpro = s + "\ewwmvdef.prx"

        ' The coder count and names are queried only after the profile loads successfully.
        If Form1.ADVDAUDIO1.SetWMVProFile(wmvpro) = True Then
            audio = Form1.ADVDAUDIO1.GetWMVAudioCoderCount()
            If audio > 0 Then

                ' Each combo position i matches the coder index passed to GetWMVAudioCoderName, so
                ' the index that OKButton_Click sends maps back to the same coder.
                For i = 0 To audio - 1
                    Dim audioname As String = Form1.ADVDAUDIO1.GetWMVAudioCoderName(i)
                    Me.Combo1.Items.Add(audioname)
                Next i
                ' Selecting the first entry makes SelectedIndex 0 instead of -1 whenever at least
                ' one coder was listed.
                Me.Combo1.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        Dim audio_index As Short
        Dim videoWidth, videoHeight As Short
        ' Size and coder index are sent only when both width and height are whole numbers that fit
        ' a Short and exceed 64; otherwise the dialog closes with recorder settings unchanged.
        If Short.TryParse(Text1.Text, videoWidth) AndAlso Short.TryParse(Text2.Text, videoHeight) AndAlso videoWidth > 64 AndAlso videoHeight > 64 Then
            Form1.ADVDAUDIO1.SetWMVVideoSize(videoWidth, videoHeight)
            ' When the list is empty, SelectedIndex is -1 and that value is passed on as the audio
            ' index.
            audio_index = CShort(Combo1.SelectedIndex)
            Form1.ADVDAUDIO1.SetWMVAudioIndex(audio_index)
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without sending any size or coder settings.
    ''' </summary>
    Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
        Me.Close()
    End Sub
End Class
