Imports System.Diagnostics.CodeAnalysis

''' <summary>
''' Contract for the console list view shared with plug-ins. Adding, removing or renaming any member
''' breaks every compiled implementer, so new behaviour belongs in a new interface, as IMenu2 and
''' IMonitor2 do.
''' </summary>
Public Interface ILabListView
    ''' <summary>
    ''' Handlers receive the view itself as their only argument, not a sender and EventArgs pair, so
    ''' they can read SelectedID, SelectedIDs or SelectedItems straight from it. The attribute only
    ''' silences code analysis and has no runtime effect.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1009", Justification:="Unable to change - will break compatibility.")>
    Event SelectItemChanged(sender As ILabListView)
    ''' <summary>
    ''' Here the single argument is the double-clicked ListViewItem, not the view; a handler that
    ''' needs the control can reach it through that item's ListView property.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1009", Justification:="Unable to change - will break compatibility.")>
    Event DoubleClickListItem(sender As System.Windows.Forms.ListViewItem)

    ''' <summary>
    ''' The menu is passed ByRef, so an implementation may assign a different MenuItem back into the
    ''' caller's variable, not just add children to it. This overload serves the older MenuItem
    ''' family, which ListMenu belongs to as a ContextMenu.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1045", MessageId:="0#", Justification:="Unable to change - will break compatibility.")>
    Sub AddMenus(ByRef menu As System.Windows.Forms.MenuItem)

    ''' <summary>
    ''' Counterpart for the ToolStrip family used by OptionsButton and the tool strips; every
    ''' implementer must supply both overloads, and the compiler picks one by the argument's
    ''' declared type.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1045", MessageId:="0#", Justification:="Unable to change - will break compatibility.")>
    Sub AddMenus(ByRef menu As System.Windows.Forms.ToolStripMenuItem)
    Sub RefreshList()

    ''' <summary>
    ''' An Optional default is compiled into each calling assembly, so callers that omit reload keep
    ''' passing False even if the declared default later changes.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1026", Justification:="Unable to change - will break compatibility.")>
    Sub RefreshColumns(Optional reload As Boolean = False)
    Property ShowOptionsMenu As Boolean
    Property ShowFilterMenu As Boolean
    ReadOnly Property SqlWhereCurrent As String

    ''' <summary>
    ''' FormatControl, IconControl and FilterControl can be set but never read back through this
    ''' interface, so a caller that needs a value later must keep its own copy. The same three
    ''' values can also arrive through the Properties setter.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1044", Justification:="Legacy interfaces that are in use cannot be changed. We have to deal with it.")>
    WriteOnly Property FormatControl As String

    <SuppressMessage("Microsoft.Design", "CA1044", Justification:="Legacy interfaces that are in use cannot be changed. We have to deal with it.")>
    WriteOnly Property IconControl As String

    <SuppressMessage("Microsoft.Design", "CA1044", Justification:="Legacy interfaces that are in use cannot be changed. We have to deal with it.")>
    WriteOnly Property FilterControl As String

    ''' <summary>
    ''' Write-only, so the current handler can't be read or combined with; each assignment just
    ''' supplies a delegate of the PrepareSubItem type declared below.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1044", Justification:="Legacy interfaces that are in use cannot be changed. We have to deal with it.")>
    WriteOnly Property PrepareListItemHandler As PrepareSubItem
    Property LabListName As String
    Property MainList As System.Windows.Forms.ListView
    Property ImageList As System.Windows.Forms.ImageList

    ''' <summary>
    ''' Tag object that is used to identify the parent of the ListView
    ''' </summary>
    Property ListTag As Object
    ''' <summary>
    ''' These three also exist as sortField, sortOrder and groupField in LabListViewProperties;
    ''' SortOrder is a bare Integer whose accepted values the contract does not fix.
    ''' </summary>
    Property SortField As String
    Property SortOrder As Integer
    Property GroupField As String

    ''' <summary>
    ''' ColumnList, HiddenList and FieldList are settable untyped ArrayLists, so elements come back
    ''' as Object and need a cast; the structure below carries same-named values as single Strings
    ''' instead.
    ''' </summary>
    <SuppressMessage("Microsoft.Usage", "CA2227", Justification:="Unable to change - will break compatibility.")>
    Property ColumnList As System.Collections.ArrayList

    <SuppressMessage("Microsoft.Usage", "CA2227", Justification:="Unable to change - will break compatibility.")>
    Property HiddenList As System.Collections.ArrayList

    <SuppressMessage("Microsoft.Usage", "CA2227", Justification:="Unable to change - will break compatibility.")>
    Property FieldList As System.Collections.ArrayList

    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="ID", Justification:="Unable to change - will break compatibility.")>
    Property IDColumn As String

    ''' <summary>
    ''' SqlWhereCurrent is a separate read-only member, and nothing in the contract states that it
    ''' mirrors SQLWhere.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="SQL", Justification:="Unable to change - will break compatibility.")>
    Property SQLBody As String

    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="SQL", Justification:="Unable to change - will break compatibility.")>
    Property SQLWhere As String
    Property AutoRefresh As Boolean

    ''' <summary>
    ''' AutoRefreshTime has no unit or lower bound in the contract, so how zero or negative values
    ''' behave is up to each implementer; the same holds for PageSize and PageNumber.
    ''' </summary>
    Property AutoRefreshTime As Integer

    Property PageSize As Integer
    Property SettingsName As String
    Property PageNumber As Integer

    ''' <summary>
    ''' Like ColumnList, these four are settable ArrayLists: a caller can replace the whole list as
    ''' well as change its contents, and the type does not restrict what the elements are.
    ''' </summary>
    <SuppressMessage("Microsoft.Usage", "CA2227", Justification:="Unable to change - will break compatibility.")>
    Property UsersList As System.Collections.ArrayList

    <SuppressMessage("Microsoft.Usage", "CA2227", Justification:="Unable to change - will break compatibility.")>
    Property ClientList As System.Collections.ArrayList

    <SuppressMessage("Microsoft.Usage", "CA2227", Justification:="Unable to change - will break compatibility.")>
    Property ComputersList As System.Collections.ArrayList

    <SuppressMessage("Microsoft.Usage", "CA2227", Justification:="Unable to change - will break compatibility.")>
    Property LocationsList As System.Collections.ArrayList

    ''' <summary>
    ''' SelectedID gives one id as a String, while SelectedIDs gives an ArrayList for
    ''' multi-selection; ReadOnly only stops reassigning the property, not changes to the returned
    ''' list.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="ID", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property SelectedID As String

    <SuppressMessage("Microsoft.Naming", "CA1709:IdentifiersShouldBeCasedCorrectly", MessageId:="IDs", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Usage", "CA2227", Justification:="Unable to change - will break compatibility.")>
    ReadOnly Property SelectedIDs As System.Collections.ArrayList
    ''' <summary>
    ''' These are the WinForms ListView collection types, which belong to their owning ListView
    ''' rather than being snapshots.
    ''' </summary>
    ReadOnly Property SelectedItems As System.Windows.Forms.ListView.SelectedListViewItemCollection
    ReadOnly Property Items As System.Windows.Forms.ListView.ListViewItemCollection
    ReadOnly Property ColumnListing As String

    ''' <summary>
    ''' LabListViewProperties is a Structure, so the setter receives a copy: changing the caller's
    ''' variable after the assignment does not reach the view, and no field can be read back through
    ''' this property.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1044", Justification:="Legacy interfaces that are in use cannot be changed. We have to deal with it.")>
    WriteOnly Property Properties As LabListViewProperties
    Property ActionsToolStrip As System.Windows.Forms.ToolStrip
    Property ActionsExtraToolStrip As System.Windows.Forms.ToolStrip
    Property FiltersToolStrip As System.Windows.Forms.ToolStrip
    Property OptionsButton As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' ListMenu is a ContextMenu while the tool strips and OptionsButton use the ToolStrip family,
    ''' which is why AddMenus has an overload for each.
    ''' </summary>
    Property ListMenu As System.Windows.Forms.ContextMenu
    Property AlternatingRowColor As System.Drawing.Color
    Sub SaveListInfo()
    Sub ClearList()

    <SuppressMessage("Microsoft.Naming", "CA1709", MessageId:="get", Justification:="Unable to change - will break compatibility.")>
    Function getStringWidth(value As String, font As System.Drawing.Font) As Integer
    ''' <summary>
    ''' AddColumnHandler, SortHandler, GroupHandler and FilterHandler match the EventHandler
    ''' signature, so they can be attached directly with AddHandler.
    ''' </summary>
    Sub AddColumnHandler(sender As Object, e As System.EventArgs)
    Sub SortHandler(sender As Object, e As System.EventArgs)
    Sub GroupHandler(sender As Object, e As System.EventArgs)

    ''' <summary>
    ''' Control_KeyUp has the KeyEventHandler signature, so it can be attached with AddHandler to a
    ''' control's KeyUp event.
    ''' </summary>
    <SuppressMessage("Microsoft.Naming", "CA1707", Justification:="Unable to change - will break compatibility.")>
    Sub Control_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs)
    Sub FilterHandler(sender As Object, e As System.EventArgs)
    ''' <summary>
    ''' Unlike AddMenus, the menu is passed ByVal here, so the implementation cannot replace the
    ''' caller's reference.
    ''' </summary>
    Sub AddOptionsMenuItem(menu As System.Windows.Forms.ToolStripMenuItem)

    <SuppressMessage("Microsoft.Design", "CA1024", Justification:="Unable to change - will break compatibility.")>
    Function GetFilterList() As String

    ''' <summary>
    ''' A mutable value type with public fields: assigning it copies every field, and a default
    ''' instance has every String field and imageList set to Nothing and sortOrder set to 0.
    ''' </summary>
    <SuppressMessage("Microsoft.Performance", "CA1815", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Design", "CA1034", Justification:="Unable to change - will break compatibility.")>
    Structure LabListViewProperties
        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public settingsName As String

        <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="fieldlist", Justification:="Unable to change - will break compatibility.")>
        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public fieldlist As String

        <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="columnlist", Justification:="Unable to change - will break compatibility.")>
        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public columnlist As String

        <SuppressMessage("Microsoft.Naming", "CA1704", MessageId:="hiddenlist", Justification:="Unable to change - will break compatibility.")>
        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public hiddenlist As String

        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public idColumn As String

        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public body As String

        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public where As String

        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public sortField As String

        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public groupField As String

        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public sortOrder As Integer

        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public formatControl As String

        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public filterControl As String

        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public iconControl As String

        ''' <summary>
        ''' imageList is a reference held inside the value type, so copying the structure copies
        ''' only the reference and all copies point at one ImageList.
        ''' </summary>
        <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Unable to change - will break compatibility.")>
        Public imageList As System.Windows.Forms.ImageList
    End Structure

    ''' <summary>
    ''' item is ByRef, so a handler may replace the ListViewItem the caller holds; the result is a
    ''' ListViewSubItem built from name, value and shown.
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1034", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Design", "CA1045", Justification:="Unable to change - will break compatibility.")>
    <SuppressMessage("Microsoft.Naming", "CA1702", MessageID:="SubItem", Justification:="Unable to change - will break compatibility.")>
    Delegate Function PrepareSubItem(ByRef item As System.Windows.Forms.ListViewItem, name As String, value As String, shown As Boolean) As System.Windows.Forms.ListViewItem.ListViewSubItem

    Function LabListFindForm() As System.Windows.Forms.Form
End Interface
