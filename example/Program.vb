''' <summary>
''' Drives the example end to end: a DictionaryLocalizationService holds en-US and de-DE strings for
''' MainForm's category, and the button text is printed after construction, after ChangeCulture, and
''' after an invariant apply.
''' </summary>
Module Program
    Sub Main()
        Dim strings As New Dictionary(Of String, Dictionary(Of String, String)) From {
            {"en-US", New Dictionary(Of String, String) From {{"btnOk.Text", "OK (service, en-US)"}}},
            {"de-DE", New Dictionary(Of String, String) From {{"btnOk.Text", "OK (Dienst, de-DE)"}}}}
        Dim service As New DictionaryLocalizationService(GetType(MainForm).FullName, strings, CultureInfo.GetCultureInfo("en-US"))
        Using form As New MainForm(service)
            Console.WriteLine("en-US: " & form.btnOk.Text)
            service.ChangeCulture(CultureInfo.GetCultureInfo("de-DE"))
            Console.WriteLine("de-DE: " & form.btnOk.Text)
            ' Resolves the button for the invariant culture directly, while the service stays on
            ' de-DE.
            form.ApplyResources(CultureInfo.InvariantCulture)
            Console.WriteLine("invariant: " & form.btnOk.Text)
        End Using
    End Sub
End Module
