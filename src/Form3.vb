Public Class Form3

    ''' <summary>
    ''' Shows the full path, size and last-modified time of the entry focused in Form1's list, as
    ''' the server reports them.
    ''' </summary>
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim path = Form1.fc.GetWorkingDirectory + "/" + Form1.ListView2.FocusedItem.Text
            Label1.Text = path
            Label2.Text = "Size: " & Form1.fc.GetFileSize(path)
            Label3.Text = "Modified: " & Form1.fc.GetModifiedTime(path)
        Catch ex As Exception
            Form1.ListBox1.Items.Add("Error :" + ex.Message)
        End Try
    End Sub
End Class
