''' <summary>
''' A page section: column placement, HTML content and enabled flag.
''' </summary>
Public Interface IHtmlSectionElement
    Inherits IPluginHtmlElement

    Property SectionColumn() As IWebUI.PageLocation
    Property SectionHtml() As String
    Property SectionEnabled() As Boolean

End Interface
