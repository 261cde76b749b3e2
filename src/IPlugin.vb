Imports System.Windows.Forms
Imports System.Diagnostics.CodeAnalysis

''' <summary>
''' ReadOnly here means only that the properties can't be reassigned; each returned ArrayList is
''' still mutable and untyped, so callers cast the elements they read.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Plugin", Justification:="Unable to change - will break compatibility.")>
Public Interface IPluginAccess
    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Plugins", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property ClientPlugins As System.Collections.ArrayList

    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Plugins", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property TicketPlugins As System.Collections.ArrayList

    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Plugins", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property ContactPlugins As System.Collections.ArrayList

    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Plugins", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="Av", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property AvPlugins As System.Collections.ArrayList
End Interface

''' <summary>
''' Because IPluginAcces2 inherits IPluginAccess, one object can serve both; code holding the older
''' type uses TryCast to reach Plugins and BackupPlugins. The spelling Acces is part of the type's
''' identity.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Plugin", Justification:="Unable to change - will break compatibility.")>
<SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Acces", Justification:="Unable to change - will break compatibility.")>
Public Interface IPluginAcces2
    Inherits IPluginAccess
    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Plugins", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property Plugins As System.Collections.ArrayList

    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Plugins", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property BackupPlugins As System.Collections.ArrayList
End Interface

<SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Plugin", Justification:="Unable to change - will break compatibility.")>
Public Interface IPlugin
    ReadOnly Property Name As String
    ReadOnly Property Author As String
    ''' <summary>
    ''' Version is an Integer, so versions compare numerically rather than as dotted strings.
    ''' </summary>
    ReadOnly Property Version As Integer
    ReadOnly Property About As String

    ''' <summary>
    ''' hMD5 and Filename are the only settable members of IPlugin, so code outside the plug-in can
    ''' assign them; everything else is read-only or a method.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="h", Justification:="Unable to change - will break compatibility.")>
    Property hMD5 As String

    <SuppressMessage("Microsoft.Naming", "CA1702", MessageId:="Filename", Justification:="Unable to change - will break compatibility.")>
    Property Filename As String
    ''' <summary>
    ''' IsCompatible, Install, Remove and IsLicensed each take the IControlCenter and report only a
    ''' Boolean, so any reason for a False result must travel some other way; the contract fixes no
    ''' order among them.
    ''' </summary>
    Function IsCompatible(host As IControlCenter) As Boolean
    Function Install(host As IControlCenter) As Boolean
    Function Remove(host As IControlCenter) As Boolean
    Function IsLicensed(host As IControlCenter) As Boolean
    ''' <summary>
    ''' Both IsLicensed overloads must be implemented. This one receives no host, so it can rely
    ''' only on state the plug-in already holds.
    ''' </summary>
    Function IsLicensed() As Boolean
End Interface
