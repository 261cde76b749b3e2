' Gather plugin contract hosted by IServiceHost2: it reports a configuration number and inventory
' section, turns a status collection into a NameValueCollection through GatherData, and takes
' returned string data through ProcessReturn.
Imports System.Collections.Specialized

Public Interface IGather

    Sub Initialize(ByVal host As IServiceHost2)

    <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")> _
        Sub Decommision()

    ReadOnly Property Name() As String

    ReadOnly Property ConfigurationNumber() As Integer

    ReadOnly Property InventorySection() As Integer

    Function GatherData(ByVal status As NameValueCollection) As NameValueCollection

    Sub ProcessReturn(ByVal data As String)

End Interface
