Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Provides the framework for the ManagedContact classes.
''' </summary>
Public Interface IContact
    ''' <summary>
    '''   Initializes the instance variables. Note that this routine is executed
    '''   in the constructor.
    ''' </summary>
    ''' <param name="host">
    '''   The instance on which the operations will be executed.
    ''' </param>
    Sub Initialize(host As IControlCenter)

    ''' <summary>
    '''   Decommissions the instance. Note that this routine is executed in the
    '''   destructor.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Unable to change - will break compatibility.")>
    Sub Decommision()

    ''' <summary>
    '''   Gets the name of the managed device.
    ''' </summary>
    ''' <value>
    '''   The name of the managed device.
    ''' </value>
    ReadOnly Property Name As String

    ''' <summary>
    '''   Indicates whether EvvaLin should use the background processing to
    '''   sync the external database to EvvaLin via code in this class.
    ''' </summary>
    ''' <value>
    '''   True if background processing should take place. Otherwise, false.
    ''' </value>
    ReadOnly Property BackgroundSync As Boolean

    ''' <summary>
    '''   Updates a ContactInfo class.
    ''' </summary>
    ''' <param name="client">
    '''   The updated client.
    ''' </param>
    Sub UpdateContact(client As ContactInfo)

    ''' <summary>
    '''   Deletes a client from EvvaLin.
    ''' </summary>
    ''' <param name="client">
    '''   The client to delete.
    ''' </param>
    Sub DeleteContact(client As ContactInfo)

    ''' <summary>
    '''   Retrieves all contacts from the managed device.
    ''' </summary>
    ''' <returns>
    '''   The clients which were returned from the ManagedClient.
    ''' </returns>
    Function GetContacts() As ContactInfo()

    ''' <summary>
    '''   Gets the menu importing data from the managed system to EvvaLin.
    ''' </summary>
    ''' <returns>
    '''   The menu item.
    ''' </returns>
    Function ContactImportMenu() As MenuItem
End Interface
