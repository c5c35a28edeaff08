' Stand-in for SAPI's SpeechLib (Windows COM, which Mono lacks): SpVoice.Speak hands the text on to
' Debian's espeak-ng and waits until it is spoken. Where the environment variable SPEECHLIB_WAV names
' a file, espeak-ng writes the speech there instead of playing it.

Public Enum SpeechVoiceSpeakFlags
    SVSFDefault = 0
End Enum

Public Class SpVoice
    ''' <summary>Speaks Text; SVSFDefault returns once the whole text is spoken.</summary>
    Public Sub Speak(ByVal Text As String, ByVal Flags As SpeechVoiceSpeakFlags)
        Dim espeak As New ProcessStartInfo("espeak-ng", "--stdin")
        Dim wav As String = Environment.GetEnvironmentVariable("SPEECHLIB_WAV")
        If Not String.IsNullOrEmpty(wav) Then espeak.Arguments &= " -w """ & wav & """"
        espeak.UseShellExecute = False
        espeak.RedirectStandardInput = True
        Using speaker As Process = Process.Start(espeak)
            speaker.StandardInput.Write(Text)
            speaker.StandardInput.Close()
            speaker.WaitForExit()
        End Using
    End Sub
End Class
