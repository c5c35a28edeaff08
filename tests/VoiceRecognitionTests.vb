Imports System.IO
Imports Voice_Recognition
Imports Voice_Recognition.My
Imports Xunit

''' <summary>The name prompt, the greeting and text to speech, through the default instances of the
''' forms as the program joins them.</summary>
Public Class VoiceRecognitionTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh file for each test's spoken audio, so one test's speech cannot pass another's check.
    ''' </summary>
    Private ReadOnly wav As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".wav")

    Public Sub New()
        Environment.SetEnvironmentVariable("SPEECHLIB_WAV", wav)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes the main window's default instance so the next test gets a new one.
        MyProject.Forms.Form1.Close()
        File.Delete(wav)
    End Sub

    Private Function Spoken() As Boolean
        ' A canonical WAV header is 44 bytes, so a longer file holds at least some audio samples.
        Return File.Exists(wav) AndAlso New FileInfo(wav).Length > 44
    End Function

    <Fact>
    Public Sub NamePromptStoresTheNameAndOpensTheMainWindowWhoseClosingEndsTheProgram()
        Dim prompt As Form2 = MyProject.Forms.Form2
        prompt.Show()
        prompt.TextBox1.Text = "Ada"
        prompt.KryptonButton1.PerformClick()

        Assert.Equal("Ada", MySettings.Default.book)
        Assert.False(prompt.Visible)
        Dim main As Form1 = MyProject.Forms.Form1
        Assert.True(main.Visible)
        main.Close()
        ' Closing the main window disposes the hidden prompt too.
        Assert.True(prompt.IsDisposed)
    End Sub

    <Fact>
    Public Sub MainWindowGreetsByName()
        MySettings.Default.book = "Ada"
        MyProject.Forms.Form1.Show()

        Assert.True(Spoken())
        ' Any Form4 opened while greeting has been disposed by the time Show returns.
        Assert.True(Application.OpenForms.OfType(Of Form4)().All(Function(f) f.IsDisposed))
    End Sub

    <Fact>
    Public Sub TextToSpeechSpeaksTheTextAndCloseReturnsToTheMainWindow()
        Dim main As Form1 = MyProject.Forms.Form1
        main.Show()
        ' Drops the greeting's audio so the check below sees only the typed text.
        File.Delete(wav)
        main.KryptonButton1.PerformClick()
        Dim tts As Form3 = MyProject.Forms.Form3
        Assert.False(main.Visible)
        Assert.True(tts.Visible)

        tts.KryptonTextBox1.Text = "Hello"
        tts.KryptonButton1.PerformClick()
        Assert.True(Spoken())
        tts.KryptonButton2.PerformClick()
        Assert.False(tts.Visible)
        Assert.True(main.Visible)
    End Sub
End Class
