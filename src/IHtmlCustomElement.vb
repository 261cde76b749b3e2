''' <summary>
''' Marked Obsolete, so uses warn; holds full HTML, script and screen location.
''' </summary>
<Obsolete("Not used by the latest methods")> _
Public Interface IHtmlCustomElement
    Inherits IPluginHtmlElement

    Property ScreenLocation() As IWebUI.Locations
    Property FullHtml() As String
    Property CustomJavaScript() As String

End Interface
