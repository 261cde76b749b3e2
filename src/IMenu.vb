' Menu plug-ins get the host through Initialize, build MenuItem arrays for the tools, view and
' main menus, and have Decommision as their counterpart. IMenu2 adds tool strip items.
Imports System.Diagnostics.CodeAnalysis

Public Interface IMenu
    Sub Initialize(host As IControlCenter)

    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()
    ReadOnly Property Name As String
    Function CreateToolsMenu() As System.Windows.Forms.MenuItem()
    Function CreateViewMenu() As System.Windows.Forms.MenuItem()
    Function CreateMainMenu() As System.Windows.Forms.MenuItem()
End Interface

Public Interface IMenu2
    Inherits IMenu

    ''' <summary>
    ''' Callers that hold an IMenu can test for IMenu2 to also get ToolStripItem entries.
    ''' </summary>
    Function CreateMainToolStrip() As System.Windows.Forms.ToolStripItem()
End Interface
