''' <summary>
''' Contract for a pluggable tab: Initialize receives the IControlCenter host, Name identifies the
''' tab, UserInit returns a TabPage for a given user id, UserClose takes the same kind of id, and
''' Decommision takes no arguments.
''' </summary>
<Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1715", MessageId:="I", Justification:="Unable to change - will break compatibility.")> _
<Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="i", Justification:="Unable to change - will break compatibility.")> _
Public Interface iTabs3
    Sub Initialize(ByVal host As IControlCenter)
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")> _
    Sub Decommision()

    ReadOnly Property Name() As String
    Function UserInit(ByVal userId As Integer) As TabPage
    Sub UserClose(ByVal userId As Integer)
End Interface
