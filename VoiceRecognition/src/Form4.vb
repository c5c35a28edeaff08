' Speaks the saved book setting aloud while invisible, then closes itself.
Imports SpeechLib
Public Class Form4

    Dim voice As New SpVoice()

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        ' Pending window messages are processed before the blocking speech call.
        System.Windows.Forms.Application.DoEvents()
        voice.Speak(My.Settings.book, SpeechLib.SpeechVoiceSpeakFlags.SVSFDefault)
        Me.Close()
    End Sub
End Class
