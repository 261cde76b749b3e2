' Permission plug-ins get the host through Initialize and build a Hashtable of permissions from a
' user id, a super-admin flag and a userClasses string.
Imports System.Diagnostics.CodeAnalysis

Public Interface IPermissions
    Sub Initialize(host As IControlCenter)

    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()
    ReadOnly Property Name As String
    Function GetPermissionSet(userId As Integer, isSuperAdmin As Boolean, userClasses As String) As System.Collections.Hashtable
End Interface
