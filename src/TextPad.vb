''' <summary>
''' Edits a local text file: the buttons only open their dialogs, and each dialog's FileOk handler
''' does the work, reading the chosen file wholly into the box or writing the box's text to the
''' chosen path.
''' </summary>
Public Class TextPad

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        TextBox1.Text = IO.File.ReadAllText(OpenFileDialog1.FileName)
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        IO.File.WriteAllText(SaveFileDialog1.FileName, TextBox1.Text)
    End Sub
End Class
