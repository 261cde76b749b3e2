Imports System.Diagnostics.CodeAnalysis

Public Interface IPolicy
    ''' <summary>
    ''' Policies get an IControlCenter here, unlike IMonitor.Initialize, which gets an
    ''' IServiceHost2.
    ''' </summary>
    Sub Initialize(host As IControlCenter)

    <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="Decommision", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()
    ReadOnly Property Name As String
    ReadOnly Property NeedToken As Boolean
    ''' <summary>
    ''' Each check returns only a Boolean and ProcessLogout returns nothing, so a policy reports its
    ''' decision solely through those results.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1726", MessageId:="Login", Justification:="Unable to change - will break compatibility.")>
    Function CheckLogin(user As UserInfo, token As String) As Boolean
    Function ProcessTimer(user As UserInfo) As Boolean

    <SuppressMessage("Microsoft.Naming", "CA1726", MessageId:="Logout", Justification:="Unable to change - will break compatibility.")>
    Sub ProcessLogout(user As UserInfo)
    Function CheckPassword(user As UserInfo, password As String) As Boolean
End Interface
