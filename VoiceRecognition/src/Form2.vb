''' <summary>
''' Stores the text box contents in the persisted book setting on button click, then hides this form
''' and shows Form1.
''' </summary>
Public Class Form2

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        My.Settings.book = TextBox1.Text
        Me.Hide()
        Form1.Show()
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
