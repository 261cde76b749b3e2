''' <summary>
''' 	The caller's form: its button takes its text through LTCompentResourceManager, which keeps
''' 	it in step with the localization service's culture.
''' </summary>
Public Class MainForm
    Inherits Form

    Public ReadOnly btnOk As New Button()
    Private ReadOnly _resources As LTCompentResourceManager

    Public Sub New(ByVal localizationService As ILocalizationService)
        Controls.Add(btnOk)
        _resources = New LTCompentResourceManager(GetType(MainForm), localizationService)
        ApplyResources(localizationService.CurrentCulture)
    End Sub

    Public Sub ApplyResources(ByVal culture As CultureInfo)
        _resources.ApplyResources(btnOk, "btnOk", culture)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then _resources.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
