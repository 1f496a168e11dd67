Public Class Form2
    ''' <summary>
    ''' Form1_Load reads this form's fields and connects while Form1 is shown; this form closes
    ''' after that.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.Show()
        Me.Close()
    End Sub
End Class
