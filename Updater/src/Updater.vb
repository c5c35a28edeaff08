Public Class Updater

    Private Sub Updater_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\cuversion.txt") Then
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\cuversion.txt") 'delete current version file
        End If
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\Updated.exe") Then
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\Updated.exe")
        End If
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\updversion.txt") Then
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\updversion.txt")
        End If
    End Sub

    Private Sub Updater_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        System.Threading.Thread.Sleep(30) 'Intentional delay to give the main program time to close (incase it didn't while in the process of updating
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\Updated.exe") Then
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\Updated.exe")
        End If
        updatesw()
    End Sub


    Public Sub updatesw()
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\cuversion.txt") Then 'Make sure they launched voice reco to launch the updater so it has the cuversion.txt file
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\updversion.txt") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\updversion.txt") 'delete old updversion file so new one can be downloaded
            End If
            If My.Computer.Network.IsAvailable Then ' check to see if your internet connection is present
                Try
                    My.Computer.Network.DownloadFile(My.Settings.UpdateServer + "updversion.txt", Application.StartupPath + "\updversion.txt") 'download version file
                Catch ex As Exception
                    MsgBox("Unable to access server-quite unlikely- but the server may be down")
                    Exit Sub
                End Try
                Dim updversion As String = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\updversion.txt") ' read update version file
                ProgressBar1.Value = 20
                Dim cuversion As String = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\cuversion.txt") ' read current version file
                ProgressBar1.Maximum = 100
                If updversion <> cuversion Then ' check to see if the versions are the same
                    If MsgBox("Current version: " + cuversion + "     Version available: " + updversion + " download?", MsgBoxStyle.YesNo, "Update") = MsgBoxResult.Yes Then 'commence update
                        ProgressBar1.Value = 35
                        NotifyIcon1.BalloonTipText = "Updating..."
                        NotifyIcon1.BalloonTipTitle = "Voice Recognition"
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        NotifyIcon1.ShowBalloonTip(300)
                        System.Threading.Thread.Sleep(3000)
                        Try
                            My.Computer.Network.DownloadFile(My.Settings.UpdateServer + "Updated.exe", Application.StartupPath + "\updated.exe") 'download the new version
                        Catch ex As Exception
                            MsgBox("An error occurred while downloading the file")
                            Me.Close()
                            Exit Sub
                        End Try
                        ProgressBar1.Value = 50
                        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\Voice Recognition.exe") 'delete the old version
                        My.Computer.FileSystem.RenameFile(Application.StartupPath + "\updated.exe", "Voice Recognition.exe")
                        ProgressBar1.Value = 98
                        NotifyIcon1.BalloonTipText = "Update successful"
                        NotifyIcon1.ShowBalloonTip(3000)
                        System.Threading.Thread.Sleep(3000)
                        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\cuversion.txt") Then
                            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\cuversion.txt") 'delete current version file
                        End If
                        System.Diagnostics.Process.Start(Application.StartupPath + "\Voice Recognition.exe")
                        Me.Close()
                    Else
                        Me.Close()
                    End If
                Else
                    MsgBox("Latest version installed")
                End If
            Else
                MsgBox("Unable to access update server. Check internet connection and make sure firewall is allowing updater.exe and voice recognition.exe to update")
                'proceed without update
            End If

        Else 'the cuversion.txt file is not there, they have launched it by themselves
            MsgBox("This application is not to be launched manually, it should be launched from the main voice recognition window")
            Me.Close()

        End If
    End Sub
End Class
