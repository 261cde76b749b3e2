Imports System.Diagnostics.CodeAnalysis

''' <summary>
''' </summary>
Public Class DeviceInfo
#Region "Fields"

    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Name As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public IP As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public SNMP As Boolean
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Community As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public MAC As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public OS As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public AssetDate As Date
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public DeviceType As Integer

#End Region
End Class
