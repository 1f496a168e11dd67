Public Class SelectLanguage

    ''' <summary>
    ''' Switches the program to the chosen language, German for "Deutsch" and English otherwise.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MLRuntime.MLRuntime.SetLanguage(If(ListBox1.SelectedIndex = 1, "de", "en"))
        Me.Close()
    End Sub
End Class
