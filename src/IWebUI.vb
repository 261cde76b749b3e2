' Defines the web UI plug-in contract. Each Add member returns a list of IPluginHtmlElement, and
' the Load members return CSS or JavaScript text for an action or a WccPage. Six older Add members
' are marked Obsolete, and three of them name their replacements. The nested enums are referenced
' from outside as IWebUI.Locations, IWebUI.WccPage and IWebUI.PageLocation.
Imports System.Collections.Generic

Public Interface IWebUI
	Sub Initialize(ByVal host As IControlCenter)

	''' <summary>
	''' Passing False to Obsolete makes callers get a compiler warning rather than an error, so
	''' existing callers still build.
	''' </summary>
	<Obsolete("Use AddLoginIndexElements instead", False)>
       Function AddHomeLoginUI() As List(Of IPluginHtmlElement)

	<Obsolete("Use AddComputerDetailsElements instead", False)>
       Function AddComputerDetailUI(ByVal c As Integer) As List(Of IPluginHtmlElement)

	''' <summary>
	''' An Obsolete attribute with only a message also warns without failing the build, and this one
	''' names no replacement.
	''' </summary>
	<Obsolete("Do not use")>
	Function AddDashboardIndexUI() As List(Of IPluginHtmlElement)

       <Obsolete("Use AddHomeIndexElements instead", False)>
       Function AddHomeIndexUI() As List(Of IPluginHtmlElement)

	<Obsolete("Do not use")>
	Function AddClientDetailsUI() As List(Of IPluginHtmlElement)

	<Obsolete("Do not use")>
	Function AddTicketDetailsUI() As List(Of IPluginHtmlElement)

	Function LoadCustomCss() As String
	Function LoadElementJavaScript(ByVal uiAction As String) As String
	Function LoadPageJavaScript(ByVal wcc2Page As WccPage) As String

	''' <summary>
	''' isContact is a nullable Boolean, so implementations receive True, False or Nothing.
	''' </summary>
	Function AddComputerDetailsElements(ByVal compId As Integer, ByVal userId As Integer, ByVal isContact As Boolean?) As List(Of IPluginHtmlElement)
	Function AddLoginIndexElements() As List(Of IPluginHtmlElement)
	Function AddHomeIndexElements(ByVal userId As Integer, ByVal isContact As Boolean?) As List(Of IPluginHtmlElement)

    ''' <summary>
    ''' The values are implicit from HomeLogin_top = 0, so TicketsDetail_TabPage is 16, and any use
    ''' of the enum raises the obsolete warning.
    ''' </summary>
    <Obsolete("Used on for deprecated methods")>
    Enum Locations
		HomeLogin_top = 0
        HomeLogin_LeftCol
        HomeLogin_RightCol
		HomeLogin_Bottom
        HomeIndex_Deployments
        HomeIndex_SystemStatus
        HomeIndex_LeftCol
        HomeIndex_RightCol
        HomeIndex_Main
        ComputerDetail_ButtonCol
        ComputerDetail_TabList
        ComputerDetail_TabPage
        DashboardIndex_ButtonContainer
        ClientDetails_TabList
        ClientDetails_TabPage
        TicketsDetail_Tablist
        TicketsDetail_TabPage
    End Enum

	''' <summary>
	''' unknown is 0, the default of an unassigned WccPage, so a page that is never set reads as
	''' unknown.
	''' </summary>
	Enum WccPage
        unknown
        ComputerDetail
        LoginIndex
        HomeIndex
	End Enum

    Enum PageLocation
        Left
        Top
        Right
        Bottom
    End Enum

End Interface
