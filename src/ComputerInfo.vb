Imports System.Diagnostics.CodeAnalysis

''' <summary>
''' </summary>
Public Class ComputerInfo
#Region "Fields"

    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    <SuppressMessage("Microsoft.Naming", "CA1726", Justification:="Cannot change - will break compatibility.")> _
    Public Flags As Integer

#End Region

#Region "Other Properties"

    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ComputerID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ClientID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public LocationID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Name As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Domain As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    <SuppressMessage("Microsoft.Naming", "CA1702", Justification:="Cannot change - will break compatibility.")> _
    Public Username As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public OS As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")> _
    Public Windir As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public BiosFlash As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Comment As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public LastContact As Date
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public AssetTag As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public AssetDate As Date
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ContactID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ContactName As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public MAC As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Tools As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public VirusScanner As String

#End Region
End Class
