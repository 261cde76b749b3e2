''' <summary>
''' An HTML element holding a read-only source plug-in Guid and settable class and id attribute
''' strings.
''' </summary>
Public Interface IPluginHtmlElement
    ReadOnly Property SourcePluginId As Guid

    Property ClassAttribute As String
    Property IdAttribute As String
End Interface
