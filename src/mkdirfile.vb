Public Class mkdirfile

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Create(True)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Create(False)
    End Sub

    ''' <summary>
    ''' Creates a folder, or an empty file, named as the box says in the working directory, and adds
    ''' its row to Form1's list with image 1 for a folder and 0 for a file.
    ''' </summary>
    Private Sub Create(folder As Boolean)
        Try
            Dim path = Form1.fc.GetWorkingDirectory + "/" + TextBox1.Text
            If folder Then Form1.fc.CreateDirectory(path) Else Form1.fc.Upload(New Byte() {}, path)
            Form1.ListView2.Items.Add(TextBox1.Text, If(folder, 1, 0))
        Catch ex As Exception
            Form1.ListBox1.Items.Add("Error :" + ex.Message)
        End Try
        Me.Close()
    End Sub
End Class
