' Reads the text box aloud through SAPI on one button, and hides this form to return to Form1 on
' the other.
Imports SpeechLib
Public Class Form3

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Dim voice As New SpVoice()
        ' SVSFDefault speaks synchronously, so the form stays unresponsive until speech ends.
        voice.Speak(KryptonTextBox1.Text, SpeechVoiceSpeakFlags.SVSFDefault)
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Me.Hide()
        Form1.Show()
    End Sub
End Class
