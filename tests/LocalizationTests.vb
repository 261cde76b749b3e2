''' <summary>
''' LTCompentResourceManager as a caller wires it: the caller's form type and the host's
''' localization service, here one that serves the strings of one category.
''' </summary>
Public Class LocalizationTests
    Private Shared ReadOnly EnUs As CultureInfo = CultureInfo.GetCultureInfo("en-US")
    Private Shared ReadOnly DeDe As CultureInfo = CultureInfo.GetCultureInfo("de-DE")

    ''' <summary>
    ''' Serves btnOk.Text and lblTitle.Text in en-US and de-DE, starting on en-US, only for the
    ''' given category, which defaults to LocalizedForm's full type name.
    ''' </summary>
    Private Shared Function Service(Optional category As String = "EvvaLin.Interfaces.Tests.LocalizedForm") As DictionaryLocalizationService
        Return New DictionaryLocalizationService(category, New Dictionary(Of String, Dictionary(Of String, String)) From {
            {"en-US", New Dictionary(Of String, String) From {{"btnOk.Text", "OK"}, {"lblTitle.Text", "Title"}}},
            {"de-DE", New Dictionary(Of String, String) From {{"btnOk.Text", "Weiter"}, {"lblTitle.Text", "Titel"}}}}, EnUs)
    End Function

    <Fact>
    Public Sub AppliesTheServiceStringsOverTheFormsOwnResources()
        Using form As New LocalizedForm(), manager As New LTCompentResourceManager(GetType(LocalizedForm), Service())
            ' The service's "OK" is expected to replace the form's own btnOk.Text, while
            ' AccessibleName, which the service lacks, still comes from the form's .resx.
            manager.ApplyResources(form.btnOk, "btnOk", EnUs)
            Assert.Equal("OK", form.btnOk.Text)
            Assert.Equal("Confirms the form", form.btnOk.AccessibleName)
        End Using
    End Sub

    <Fact>
    Public Sub ReappliesEveryRegisteredControlOnCultureChangeUntilDisposed()
        Dim localizationService = Service()
        Using form As New LocalizedForm()
            ' Outside a Using block, since the test disposes it midway.
            Dim manager As New LTCompentResourceManager(GetType(LocalizedForm), localizationService)
            manager.ApplyResources(form.btnOk, "btnOk", EnUs)
            manager.ApplyResources(form.lblTitle, "lblTitle", EnUs)

            ' ChangeCulture raises CultureChanged, and both controls registered through
            ' ApplyResources are expected to switch to the German strings without another call.
            localizationService.ChangeCulture(DeDe)
            Assert.Equal("Weiter", form.btnOk.Text)
            Assert.Equal("Titel", form.lblTitle.Text)

            manager.Dispose()
            ' After Dispose the event is expected to change nothing, so the German texts stay.
            localizationService.ChangeCulture(EnUs)
            Assert.Equal("Weiter", form.btnOk.Text)
            Assert.Equal("Titel", form.lblTitle.Text)
        End Using
    End Sub

    <Fact>
    Public Sub InvariantCultureTakesTheFormsResourcesBeforeTheServicesEnglish()
        Using form As New LocalizedForm(), manager As New LTCompentResourceManager(GetType(LocalizedForm), Service())
            ' For the invariant culture the form's .resx is expected to win for btnOk, and
            ' lblTitle, missing from it, to fall back to the service's en-US string.
            manager.ApplyResources(form.btnOk, "btnOk", CultureInfo.InvariantCulture)
            manager.ApplyResources(form.lblTitle, "lblTitle", CultureInfo.InvariantCulture)
            Assert.Equal("OK (form)", form.btnOk.Text)
            Assert.Equal("Title", form.lblTitle.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AsksTheServiceForTheTypeNameLessLeadingLTClient()
        ' The service answers only the exact category "Forms.ClientForm", so Title shows a leading
        ' LTClient. dropped from the type name; LocalizedForm keeps its full name.
        Using form As New LTClient.Forms.ClientForm(), manager As New LTCompentResourceManager(GetType(LTClient.Forms.ClientForm), Service("Forms.ClientForm"))
            manager.ApplyResources(form.lblTitle, "lblTitle", EnUs)
            Assert.Equal("Title", form.lblTitle.Text)
        End Using
        Using form As New LocalizedForm(), manager As New LTCompentResourceManager(GetType(LocalizedForm), Service())
            manager.ApplyResources(form.lblTitle, "lblTitle", EnUs)
            Assert.Equal("Title", form.lblTitle.Text)
        End Using
    End Sub
End Class
