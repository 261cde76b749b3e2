' Declares ISync and ISync2 with identical members: Initialize receives the control-center host,
' and Syncronize and Decommision take no arguments. Neither interface inherits the other. A class
' implementing both can still satisfy each pair with one method, using Implements
' ISync.Syncronize, ISync2.Syncronize.
Imports System.Diagnostics.CodeAnalysis

Public Interface ISync
	Sub Initialize(ByVal host As IControlCenter)

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Decommision", Justification := "Unable to change - will break compatibility.")>
	Sub Decommision()
	ReadOnly Property Name() As String

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Syncronize", Justification := "Unable to change - will break compatibility.")>
	Sub Syncronize()
End Interface

Public Interface ISync2
	Sub Initialize(ByVal host As IControlCenter)

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Decommision", Justification := "Unable to change - will break compatibility.")>
	Sub Decommision()
	ReadOnly Property Name() As String

	<SuppressMessage("Microsoft.Naming", "CA1704", MessageId := "Syncronize", Justification := "Unable to change - will break compatibility.")>
	Sub Syncronize()
End Interface
