''' <summary>
''' An IPluginHtmlElement button with title, text, callback code and enabled flag.
''' </summary>
Public Interface IHtmlButtonElement
    Inherits IPluginHtmlElement

    Property ButtonTitle() As String
    Property ButtonText() As String
    Property CallBackCode() As String
    Property ButtonEnabled() As Boolean

End Interface
