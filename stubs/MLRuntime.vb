' Stand-in for MLRuntime, the runtime that switches the program's language: it sets the UI
' thread's culture and raises LanguageChanged, so that the forms read their texts again.
Namespace MLRuntime

    Public Class MLRuntime

        Public Shared Event LanguageChanged()

        Public Shared Sub SetLanguage(cultureName As String)
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(cultureName)
            RaiseEvent LanguageChanged()
        End Sub
    End Class
End Namespace
