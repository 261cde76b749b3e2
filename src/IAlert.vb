Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   External variables look something like: %COMPUTER% %CLIENT% %LOCATION%
'''   %CONTACTNAME% %AGENT% %GROUP% [ %ret1% ] [ %ret2% ] %MESSAGE%
''' </summary>
Public Interface IAlert
    ''' <summary>
    '''   Initializes the instance variables. Note that this routine is executed
    '''   in the constructor.
    ''' </summary>
    ''' <param name="host">
    '''   The host.
    ''' </param>
    Sub Initialize(host As IControlCenter)

    ''' <summary>
    '''   Decommissions the instance. Note that this routine is executed in the
    '''   destructor.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()

    ''' <summary>
    '''   Gets the name of the alert configuration to load from the database.
    ''' </summary>
    ''' <value>
    '''   The alert's name.
    ''' </value>
    ReadOnly Property Name As String

    ''' <summary>
    '''   Gets the name of the alert.
    ''' </summary>
    ''' <value>
    '''   Every implementation of IAlert must provide a unique name for the
    '''   alert table, which is added to the current database, as follows:
    ''' </value>
    ReadOnly Property AlertName As String

    ''' <summary>
    '''   A unique number assigned to indicate which alert was triggered.
    ''' </summary>
    ReadOnly Property AlertNumber As Integer

    ''' <summary>
    '''   Fires an alert.
    ''' </summary>
    ''' <param name="contact">
    '''   The contact to send an email to if needed.
    ''' </param>
    ''' <param name="clientId">
    '''   The client's ID which had the alert.
    ''' </param>
    ''' <param name="computerId">
    '''   The computer's ID which had the alert.
    ''' </param>
    ''' <param name="message">
    '''   An informational message.
    ''' </param>
    ''' <param name="agentName">
    '''   The name of the agent.
    ''' </param>
    ''' <returns>
    '''   A string which is printed in the Alert Log if not null.
    ''' </returns>
    Function ExecuteAlert(contact As ContactInfo, clientId As Integer, computerId As Integer, message As String, agentName As String) As String
End Interface
