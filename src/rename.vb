Public Class rename

    Private Sub rename_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = Form1.ListView2.FocusedItem?.Text
    End Sub

    ''' <summary>
    ''' Renames the entry focused in Form1's list, in the working directory, to the name in the box,
    ''' and shows the new name in its row.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim item = Form1.ListView2.FocusedItem
            Dim folder = Form1.fc.GetWorkingDirectory + "/"
            Form1.fc.Rename(folder + item.Text, folder + TextBox1.Text)
            item.Text = TextBox1.Text
        Catch ex As Exception
            Form1.ListBox1.Items.Add("Error :" + ex.Message)
        End Try
        Me.Close()
    End Sub
End Class
