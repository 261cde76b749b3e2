Imports System.Collections.ObjectModel
Imports System.Globalization

Namespace Localization
''' <summary>
''' Helper class for managing localized strings for tabs.
''' </summary>
Public Interface ILocalizationService

#Region "In-Memory Cache"
    ''' <summary>
    ''' Gets the Language Pack for the CurrentCulture.
    ''' </summary>
    ''' <param name="category">The Category of the Language Pack to be retrieved.</param>
    ''' <returns>The Dictionary of the Key/Value Pairs for the Language Pack.</returns>
    Function GetStringsForCulture(ByVal category As String) As Dictionary(Of String, String)
    ''' <summary>
    ''' Gets the Language Pack for the given Culture.
    ''' </summary>
    ''' <param name="category">The Category of the Language Pack to be retrieved.</param>
    ''' <param name="culture">The Culture of the Language Pack to be retrieved.</param>
    ''' <returns>The Dictionary of the Key/Value Pairs for the Language Pack.</returns>
    Function GetStringsForCulture(ByVal category As String, ByVal culture As CultureInfo) As Dictionary(Of String, String)
    ''' <summary>
    ''' Gets the available Language Packs.
    ''' </summary>
    ''' <returns>A List of the available Language Packs.</returns>
    ReadOnly Property AvailableLanguagePacks() As ReadOnlyCollection(Of CultureInfo)
    ''' <summary>
    ''' Gets the CurrentCulture for the Service.
    ''' </summary>
    ReadOnly Property CurrentCulture() As CultureInfo
#End Region

    ''' <summary>
    ''' Gets the string with the given Key from the Language Pack.
    ''' </summary>
    ''' <param name="category">The Category to search for the Key in.</param>
    ''' <param name="key">The Key to retrieve from the Language Pack.</param>
    ''' <param name="useFallback">Whether to use the Fallback Language Pack.</param>
    ''' <returns>The string for the given Key, otherwise the same Key.</returns>
    Function GetString(ByVal category As String, ByVal key As String, Optional ByVal useFallback As Boolean = True) As String
    ''' <summary>
    ''' Gets the string with the given Key from the Language Pack.
    ''' </summary>
    ''' <param name="category">The Category to search for the Key in.</param>
    ''' <param name="key">The Key to retrieve from the Language Pack.</param>
    ''' <param name="culture">The Culture of the Language Pack to be retrieved.</param>
    ''' <param name="useFallback">Whether to use the Fallback Language Pack.</param>
    ''' <returns>The string for the given Key, otherwise the same Key.</returns>
    Function GetString(ByVal category As String, ByVal key As String, ByVal culture As CultureInfo, Optional ByVal useFallback As Boolean = True) As String

    ''' <summary>
    ''' Registers Localization Default Values on the Service.
    ''' </summary>
    ''' <param name="entries">The Entries to be registered.</param>
    ''' <param name="guid">The Guid for the Solution to which these Entries belong.</param>
    Sub RegisterLocalizationEntries(ByVal entries As IEnumerable(Of LocalizationEntry), ByVal guid As System.Guid)

#Region "Events"
    ''' <summary>
    ''' Event raised when the CurrentCulture is changed.
    ''' </summary>
    ''' <param name="e">The CultureEventArgs containing the new CurrentCulture.</param>
    Event CultureChanged(ByVal sender As Object, ByVal e As CultureEventArgs)
#End Region

End Interface
End Namespace
