' Holds one contact record as public fields: four Integer IDs, nineteen Strings and one Date, with
' no behaviour beyond the constructor. The constructor gives every one of the twenty-four fields a
' fixed starting value, so a freshly built instance is in a known, recognisable state before any
' caller fills it in.
Imports System.Diagnostics.CodeAnalysis

''' <summary>
''' </summary>
Public Class ContactInfo
#Region "Constructors"

    ''' <summary>
    ''' </summary>
    Public Sub New()
        ' Each Integer ID starts at -9999 rather than the Integer default of 0, so a later
        ' assignment of 0 can be told apart from a field never set; a test for an unset ID here
        ' has to compare against -9999, since 0 never appears by default.
        ContactID = -9999
        LocationID = -9999
        ClientID = -9999
        ' ExternalID gets the same marker as the other IDs, so a contact constructed but never
        ' filled holds -9999 in all four Integer fields.
        ExternalID = -9999
        ' String fields are set to Nothing, not an empty string; this equals the field default, so
        ' these lines only make the starting state explicit, and code reading any of them has to
        ' cope with Nothing.
        GUID = Nothing
        FirstName = Nothing
        LastName = Nothing
        Address1 = Nothing
        Address2 = Nothing
        City = Nothing
        State = Nothing
        Zipcode = Nothing
        Phone = Nothing
        Cell = Nothing
        Fax = Nothing
        Pager = Nothing
        ' Email and the messaging fields below are plain strings; nothing in this class validates
        ' or normalises their contents.
        Email = Nothing
        MSN = Nothing
        AIM = Nothing
        ICQ = Nothing
        NetBiosName = Nothing
        ' Date is a value type and cannot hold Nothing, so DateTime.MinValue, which is also its
        ' default, marks the date as unset; a check for an unset date compares against MinValue.
        Last_Date = DateTime.MinValue
        Last_User = Nothing
        ' Any field added to the class needs a line here too, or it starts at its language default
        ' instead of following the marker values above.
        ClientName = Nothing
    End Sub

#End Region

#Region "Fields"

    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ContactID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public LocationID As Integer

    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ClientID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ExternalID As Integer
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public GUID As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
	Public FirstName As String
	''' <summary>
	''' </summary>
	<SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
	Public LastName As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Address1 As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Address2 As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public City As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public State As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")> _
    Public Zipcode As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Phone As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Cell As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Fax As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Pager As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Email As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public MSN As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public AIM As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ICQ As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public NetBiosName As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Last_Date As Date
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Last_User As String
    ''' <summary>
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ClientName As String

#End Region
End Class
