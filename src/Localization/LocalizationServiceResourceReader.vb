Namespace Localization
''' <summary>
''' 	Reads the strings that a localization service holds for one category and culture.
''' </summary>
Public Class LocalizationServiceResourceReader
    Inherits CompoundResourceReader

#Region "Constructors"

    ''' <summary>
    ''' 	Initializes a new instance of the <see cref="LocalizationServiceResourceReader" /> class
    ''' 	with the key/value pairs of the service's strings for the category and culture.
    ''' </summary>
    ''' <param name="category">The category Identifier.</param>
    ''' <param name="culture">The culture to read.</param>
    ''' <param name="localizationService">The localization service to read from.</param>
    Public Sub New(ByVal category As String, ByVal culture As System.Globalization.CultureInfo, ByVal localizationService As ILocalizationService)
        Append(localizationService.GetStringsForCulture(category, culture))
    End Sub

#End Region

End Class
End Namespace
