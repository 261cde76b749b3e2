Imports System.Diagnostics.CodeAnalysis

''' <summary>
'''   Defines the properties and methods required to add an AV Policy
'''   Template Section.
''' </summary>
<SuppressMessage("Microsoft.Naming", "CA1709", Justification:="Unable to change - will break compatibility.")>
Public Interface IAvSection
    ''' <summary>
    '''   Gets the title to be displayed in the tree view.
    ''' </summary>
    ''' <returns>
    '''   The title to be displayed.
    ''' </returns>
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetTitle() As String

    ''' <summary>
    '''   Gets the state of the section.
    ''' </summary>
    ''' <returns>
    '''   The state of the section.
    ''' </returns>
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetActive() As Boolean

    ''' <summary>
    '''   Sets the active state of a section. This is saved in the database.
    ''' </summary>
    ''' <param name="active">
    '''   The new value for the active state.
    ''' </param>
    Sub SetActive(active As Boolean)

    ''' <summary>
    '''   Gets the description of a section.
    ''' </summary>
    ''' <returns>
    '''   A one-sentence description of the section.
    ''' </returns>
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetDescription() As String

    ''' <summary>
    '''   Gets the UI for the section.
    ''' </summary>
    ''' <returns>
    '''   The UI for the section.
    ''' </returns>
    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetUserControl() As Control

    ''' <summary>
    '''   Is the data valid.
    ''' </summary>
    ''' <returns>
    '''   True is the data can be saved. Otherwise false.
    ''' </returns>
    Function IsDataValid() As Boolean
End Interface
