Public Class chmod

    ''' <summary>
    ''' Gives the entry focused in Form1's list the mode in the box (such as 644) and shows it in
    ''' the row's permissions column.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim item = Form1.ListView2.FocusedItem
            Form1.fc.Chmod(Form1.fc.GetWorkingDirectory + "/" + item.Text, CInt(TextBox1.Text))
            ' Rows added by mkdirfile have no size and permissions columns yet.
            If item.SubItems.Count = 1 Then item.SubItems.AddRange({"", ""})
            item.SubItems(2).Text = TextBox1.Text
        Catch ex As Exception
            Form1.ListBox1.Items.Add("Error :" + ex.Message)
        End Try
        Me.Close()
    End Sub
End Class
