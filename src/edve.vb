Public Class edve
    Dim path As String

    ''' <summary>
    ''' Downloads the entry focused in Form1's list, from the working directory, and shows its text
    ''' with the path in the title.
    ''' </summary>
    Private Sub edve_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            path = Form1.fc.GetWorkingDirectory + "/" + Form1.ListView2.FocusedItem.Text
            Dim bytes As Byte() = Nothing
            Form1.fc.Download(bytes, path)
            TextBox1.Text = System.Text.Encoding.UTF8.GetString(bytes)
            Me.Text = path
        Catch ex As Exception
            Form1.ListBox1.Items.Add("Error :" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uploads the edited text over the remote file.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Form1.fc.Upload(System.Text.Encoding.UTF8.GetBytes(TextBox1.Text), path, FluentFTP.FtpRemoteExists.Overwrite)
        Catch ex As Exception
            Form1.ListBox1.Items.Add("Error :" + ex.Message)
        End Try
    End Sub
End Class
