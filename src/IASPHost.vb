''' <summary>
'''   The web host that loads callback, configuration and gather processors. It implements this
'''   interface and hands itself in to Initialize and ProcessCallbackData.
''' </summary>
Public Interface IASPHost
End Interface
