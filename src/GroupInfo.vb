Imports System.Diagnostics.CodeAnalysis

''' <summary>
''' </summary>
Public Class GroupInfo
#Region "Fields"

    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")> _
    Public ID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")> _
    Public Name As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")> _
    Public Notes As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")> _
    Public SearchID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")> _
    Public TemplateID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")> _
    Public Master As Integer

#End Region

#Region "Properties"

#End Region
End Class
