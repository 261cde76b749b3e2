''' <summary>
''' Monitor plugin contract: gets its IControlCenter host in Initialize, exposes names and a monitor
''' number, and maps parameter strings to configuration text.
''' </summary>
Public Interface IControlMonitor
    Sub Initialize(host As IControlCenter)

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")> _
    Sub Decommision()

    ReadOnly Property Name() As String

    ReadOnly Property MonitorName() As String

    ReadOnly Property MonitorNumber() As Integer

    Function ConfigureMonitor(parameters As String) As String
End Interface
