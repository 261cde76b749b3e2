''' <summary>
''' A plug-in's calls into the host, through a host that serves files it holds per computer.
''' </summary>
Public Class ControlCenterTests
    Private Class FileHost
        Inherits RealProxy

        Private ReadOnly _files As New Dictionary(Of String, Byte()) From {{"7/agent.log", New Byte() {1, 2, 3}}}

        Public Sub New()
            MyBase.New(GetType(IControlCenter2))
        End Sub

        Public Overrides Function Invoke(message As IMessage) As IMessage
            Dim callMessage = DirectCast(message, IMethodCallMessage)
            Return New ReturnMessage(_files(callMessage.Args(0) & "/" & callMessage.Args(1)), Nothing, 0, Nothing, callMessage)
        End Function
    End Class

    <Fact>
    Public Sub PluginFetchesAFileByName()
        Dim host = DirectCast(New FileHost().GetTransparentProxy(), IControlCenter2)
        Assert.Equal(New Byte() {1, 2, 3}, host.getFile(7, "agent.log"))
    End Sub
End Class
