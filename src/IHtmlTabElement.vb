''' <summary>
''' A tab with title, name, HTML content and enabled flag.
''' </summary>
Public Interface IHtmlTabElement
    Inherits IPluginHtmlElement

    Property TabTitle() As String
    Property TabName() As String
    Property TabHtml() As String
    Property TabEnabled() As Boolean

End Interface
