''' <summary>
''' 	A small ILocalizationService, standing in for the host's: it serves the strings of one
''' 	category from in-code dictionaries, one per culture name, and raises CultureChanged when
''' 	ChangeCulture is called, as the host does when its user picks another language.
''' </summary>
Public Class DictionaryLocalizationService
    Implements ILocalizationService

    Private ReadOnly _category As String
    Private ReadOnly _strings As Dictionary(Of String, Dictionary(Of String, String))
    Private _currentCulture As CultureInfo

    Public Sub New(ByVal category As String, ByVal strings As Dictionary(Of String, Dictionary(Of String, String)), ByVal culture As CultureInfo)
        _category = category
        _strings = strings
        _currentCulture = culture
    End Sub

    Public Event CultureChanged(ByVal sender As Object, ByVal e As CultureEventArgs) Implements ILocalizationService.CultureChanged

    Public Sub ChangeCulture(ByVal culture As CultureInfo)
        Dim oldCulture = _currentCulture
        _currentCulture = culture
        RaiseEvent CultureChanged(Me, New CultureEventArgs(culture, oldCulture))
    End Sub

    ''' <summary>
    ''' 	The culture's strings when the category is the one served, else an empty dictionary.
    ''' </summary>
    Public Function GetStringsForCulture(ByVal category As String, ByVal culture As CultureInfo) As Dictionary(Of String, String) Implements ILocalizationService.GetStringsForCulture
        Dim strings As Dictionary(Of String, String) = Nothing
        If category = _category AndAlso _strings.TryGetValue(culture.Name, strings) Then Return strings
        Return New Dictionary(Of String, String)()
    End Function

    Public Function GetStringsForCulture(ByVal category As String) As Dictionary(Of String, String) Implements ILocalizationService.GetStringsForCulture
        Return GetStringsForCulture(category, _currentCulture)
    End Function

    Public ReadOnly Property CurrentCulture() As CultureInfo Implements ILocalizationService.CurrentCulture
        Get
            Return _currentCulture
        End Get
    End Property

    Public ReadOnly Property AvailableLanguagePacks() As ReadOnlyCollection(Of CultureInfo) Implements ILocalizationService.AvailableLanguagePacks
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    Public Function GetString(ByVal category As String, ByVal key As String, Optional ByVal useFallback As Boolean = True) As String Implements ILocalizationService.GetString
        Throw New NotSupportedException()
    End Function

    Public Function GetString(ByVal category As String, ByVal key As String, ByVal culture As CultureInfo, Optional ByVal useFallback As Boolean = True) As String Implements ILocalizationService.GetString
        Throw New NotSupportedException()
    End Function

    Public Sub RegisterLocalizationEntries(ByVal entries As IEnumerable(Of LocalizationEntry), ByVal guid As Guid) Implements ILocalizationService.RegisterLocalizationEntries
        Throw New NotSupportedException()
    End Sub
End Class
