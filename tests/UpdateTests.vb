Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports Xunit
Imports VoiceRecognition = Voice_Recognition.My.MyProject

''' <summary>Check for updates in the main window, and the Updater against the stand-in
''' update server on 127.0.0.1. The programs work in Application.StartupPath, the test host's folder:
''' each test removes what it lays there, and ends what it starts.</summary>
Public Class UpdateTests
    Implements IDisposable

    Private ReadOnly dir As String = Application.StartupPath
    Private ReadOnly here As String = Path.GetDirectoryName(GetType(UpdateTests).Assembly.Location)
    ''' <summary>
    ''' A fresh temporary folder for each test, serving as the server's root and as the file that
    ''' espeak-ng writes speech into.
    ''' </summary>
    Private ReadOnly served As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly said As New List(Of String)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so it keeps firing inside the modal loop of
    ''' each message box and can answer it.
    ''' </summary>
    Private WithEvents answerer As New System.Windows.Forms.Timer With {.Interval = 100}
    Private reply As DialogResult
    Private server As Process
    Private updater As Global.Updater.Updater

    Public Sub New()
        ' the programs that the tests start find their libraries here, as with README's start command
        Environment.SetEnvironmentVariable("MONO_PATH", here)
        Environment.SetEnvironmentVariable("SPEECHLIB_WAV", Path.Combine(served, "speech.wav"))
        Directory.CreateDirectory(served)
        Global.Updater.My.MySettings.Default("UpdateServer") = "http://127.0.0.1:" & FreePort() & "/"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Stop()
        ' Closing the Updater also runs its FormClosing cleanup of cuversion.txt, updversion.txt
        ' and Updated.exe.
        If updater IsNot Nothing Then updater.Close()
        If server IsNot Nothing Then server.Kill()
        For Each name In {"cuversion.txt", "updversion.txt", "Updated.exe", "Voice Recognition.exe", "Updater.exe"}
            File.Delete(Path.Combine(dir, name))
        Next
        Directory.Delete(served, True)
    End Sub

    Private Shared Function FreePort() As Integer
        ' Binding port 0 lets the system pick an unused port, and stopping the listener frees it
        ' for the server to take.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    ''' <summary>Serves updversion.txt and, where given, Updated.exe with the stand-in server.</summary>
    Private Sub Serve(ByVal version As String, ByVal build As String)
        File.WriteAllText(Path.Combine(served, "updversion.txt"), version)
        If build IsNot Nothing Then File.Copy(build, Path.Combine(served, "Updated.exe"))
        Dim url As New Uri(CStr(Global.Updater.My.MySettings.Default("UpdateServer")))
        Dim script As String = Path.GetFullPath(Path.Combine(here, "..", "..", "..", "..", "stubs", "update-server", "serve.sh"))
        server = Process.Start("sh", """" & script & """ """ & served & """ " & url.Port)
        ' Polls up to 100 times, 100 ms apart (about 10 s), until the server accepts a connection;
        ' if it never does, the method returns anyway.
        For tries = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", url.Port)
                    Return
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
    End Sub

    ''' <summary>Lays the running version and an old "Voice Recognition.exe" beside the Updater.</summary>
    Private Sub LayInstalled()
        File.WriteAllText(Path.Combine(dir, "cuversion.txt"), "1.0.0.0")
        File.WriteAllText(Path.Combine(dir, "Voice Recognition.exe"), "old build")
    End Sub

    ''' <summary>Runs the Updater as its program does; each message box it shows is answered with reply.</summary>
    Private Sub RunUpdater(ByVal reply As DialogResult)
        Me.reply = reply
        answerer.Start()
        ' Show raises Load, which runs the whole update check, message boxes included, before Show
        ' returns, so callers can assert right after.
        updater = New Global.Updater.Updater()
        updater.Show()
    End Sub

    Private Sub Answer() Handles answerer.Tick
        ' Picks message box forms by type name and reads their text from a private field by
        ' reflection; ToList takes a copy because clicking closes forms.
        For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible).ToList()
            said.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            Dim buttons = box.Controls.OfType(Of Button)()
            ' Clicks the button whose text matches the reply, e.g. "Yes" for DialogResult.Yes; a
            ' box without that button, such as one with only OK, gets its first button.
            Dim button As Button = If(buttons.FirstOrDefault(Function(b) b.Text = reply.ToString()), buttons.First())
            button.PerformClick()
        Next
    End Sub

    ''' <summary>Ends the program that runs name and tells whether it was started.</summary>
    Private Shared Function EndStarted(ByVal name As String) As Boolean
        For tries = 1 To 100
            For Each proc In Process.GetProcesses()
                Dim commandLine As String = ""
                Try
                    ' Each process's command line is read from /proc, and a process that ends
                    ' meanwhile throws IOException and is matched against an empty string.
                    commandLine = File.ReadAllText("/proc/" & proc.Id & "/cmdline")
                Catch ex As IOException
                End Try
                ' Matches case-insensitively anywhere in the command line and kills the first
                ' match; searching gives up after about 10 s.
                If commandLine.IndexOf(name, StringComparison.OrdinalIgnoreCase) >= 0 Then
                    proc.Kill()
                    Return True
                End If
            Next
            Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub CheckForUpdatesLeavesTheRunningVersionStartsTheUpdaterAndEnds()
        ' Copied beside the host so there is an Updater.exe for the main window to start.
        File.Copy(Path.Combine(here, "Updater.exe"), Path.Combine(dir, "Updater.exe"))
        Dim prompt As Voice_Recognition.Form2 = VoiceRecognition.Forms.Form2
        Dim main As Voice_Recognition.Form1 = VoiceRecognition.Forms.Form1
        prompt.Show()
        main.Show()
        main.KryptonButton2.PerformClick()

        ' Checking for updates writes the running version into cuversion.txt, the file the Updater
        ' needs before it agrees to run.
        Assert.Equal(VoiceRecognition.Application.Info.Version.ToString(), File.ReadAllText(Path.Combine(dir, "cuversion.txt")))
        Assert.True(EndStarted("Updater.exe"))
        Assert.True(main.IsDisposed)
        Assert.True(prompt.IsDisposed)
    End Sub

    <Fact>
    Public Sub NewerVersionYesReplacesTheProgramAndStartsIt()
        Dim build As String = Path.Combine(here, "Voice Recognition.exe")
        LayInstalled()
        Serve("9.9.9.9", build)
        RunUpdater(DialogResult.Yes)

        ' Only one box shows, because the success path reports through balloon tips; the program
        ' it starts is ended below.
        Assert.Equal({"Current version: 1.0.0.0     Version available: 9.9.9.9 download?"}, said)
        ' The served build is downloaded as updated.exe and renamed over the deleted old file, so
        ' their bytes must match.
        Assert.Equal(File.ReadAllBytes(build), File.ReadAllBytes(Path.Combine(dir, "Voice Recognition.exe")))
        Assert.False(File.Exists(Path.Combine(dir, "cuversion.txt")))
        Assert.False(File.Exists(Path.Combine(dir, "updversion.txt")))
        Assert.False(File.Exists(Path.Combine(dir, "Updated.exe")))
        Assert.True(EndStarted("Voice Recognition.exe"))
        Assert.True(updater.IsDisposed)
    End Sub

    <Fact>
    Public Sub TheUpdateServerIsAskedOverAnEncryptedConnection()
        ' A listener posing as an HTTP proxy captures the first request line; for an https address
        ' the download asks the proxy to CONNECT host:443 instead of sending a plain GET.
        Dim proxy As New TcpListener(IPAddress.Loopback, 0)
        proxy.Start()
        Dim asked = Tasks.Task.Run(Function()
                                       Using client = proxy.AcceptTcpClient(), reader As New StreamReader(client.GetStream())
                                           Return reader.ReadLine()
                                       End Using
                                   End Function)
        Dim direct As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(proxy.LocalEndpoint, IPEndPoint).Port)
        ' Reload discards the loopback address set in the constructor, so the Updater uses the
        ' saved UpdateServer setting.
        Global.Updater.My.MySettings.Default.Reload()
        LayInstalled()
        ' The proxy closes the connection after one line, so the download fails and the
        ' server-down box appears, which OK dismisses.
        RunUpdater(DialogResult.OK)
        WebRequest.DefaultWebProxy = direct
        proxy.Stop()

        Assert.StartsWith("CONNECT updates.example:443 ", asked.Result)
    End Sub

    <Fact>
    Public Sub NewerVersionNoReplacesNothingAndCloses()
        LayInstalled()
        Serve("9.9.9.9", Path.Combine(here, "Voice Recognition.exe"))
        RunUpdater(DialogResult.No)

        ' Only the offer is shown; answering No closes the Updater, whose FormClosing deletes
        ' cuversion.txt.
        Assert.Single(said)
        Assert.Equal("old build", File.ReadAllText(Path.Combine(dir, "Voice Recognition.exe")))
        Assert.True(updater.IsDisposed)
        Assert.False(File.Exists(Path.Combine(dir, "cuversion.txt")))
    End Sub

    <Fact>
    Public Sub SameVersionSaysLatestVersionInstalled()
        LayInstalled()
        ' No build is needed, since equal version texts end the check before any program download.
        Serve("1.0.0.0", Nothing)
        RunUpdater(DialogResult.OK)

        Assert.Equal({"Latest version installed"}, said)
        Assert.Equal("old build", File.ReadAllText(Path.Combine(dir, "Voice Recognition.exe")))
    End Sub

    <Fact>
    Public Sub ServerDownOrDownloadFailedSaysSoAndReplacesNothing()
        LayInstalled()
        ' Nothing listens on the port yet, so the version download fails; that path exits without
        ' closing, hence the explicit Close.
        RunUpdater(DialogResult.OK)
        updater.Close()
        ' The server now offers a version but no Updated.exe, so the second run fails at the
        ' program download.
        Serve("9.9.9.9", Nothing)
        ' Laid again because closing the first Updater deleted cuversion.txt.
        LayInstalled()
        RunUpdater(DialogResult.Yes)

        Assert.Equal({"Unable to access server-quite unlikely- but the server may be down",
                      "Current version: 1.0.0.0     Version available: 9.9.9.9 download?",
                      "An error occurred while downloading the file"}, said)
        Assert.True(updater.IsDisposed)
        Assert.Equal("old build", File.ReadAllText(Path.Combine(dir, "Voice Recognition.exe")))
    End Sub

    <Fact>
    Public Sub StartedByHandRefusesAndCloses()
        ' Without cuversion.txt the Updater refuses and closes itself.
        RunUpdater(DialogResult.OK)

        Assert.Equal({"This application is not to be launched manually, it should be launched from the main voice recognition window"}, said)
        Assert.True(updater.IsDisposed)
    End Sub
End Class
