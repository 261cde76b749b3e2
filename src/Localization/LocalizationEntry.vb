Namespace Localization
''' <summary>
''' 	One default string of a language pack, registered through
''' 	<see cref="ILocalizationService.RegisterLocalizationEntries" /> and read back with
''' 	<c>GetString(Category, Key)</c>.
''' </summary>
Public Class LocalizationEntry

#Region "Properties"

    ''' <summary>
    ''' 	Gets or sets the category of the language pack the entry belongs to.
    ''' </summary>
    Public Property Category() As String

    ''' <summary>
    ''' 	Gets or sets the key of the entry within its category.
    ''' </summary>
    Public Property Key() As String

    ''' <summary>
    ''' 	Gets or sets the default string.
    ''' </summary>
    Public Property Value() As String

#End Region

End Class
End Namespace
