Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form4.Show() 'speaks the name, then closes itself
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Me.Hide()
        Form3.Show()
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\cuversion.txt", My.Application.Info.Version.ToString, False) 'the Updater reads the current version here
        System.Diagnostics.Process.Start(Application.StartupPath + "\Updater.exe")
        Me.Close() 'ends the program so that the Updater can replace it
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form2.Close() 'Form2 is the startup form, only hidden: closing it ends the program
    End Sub
End Class
