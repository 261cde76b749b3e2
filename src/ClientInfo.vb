Imports System.Diagnostics.CodeAnalysis

''' <summary>
''' 	Defines the Client Type
''' </summary>
Public Class ClientInfo
#Region "Constructors"

    ''' <summary>
    ''' 	Initializes a new instance of the <see cref="ClientInfo" /> class.
    ''' </summary>
    Public Sub New()
        ' Integer fields start at -9999 rather than the default 0, so a stored zero can be told
        ' apart from a field never filled. Tests for an unset value must compare with -9999.
        ClientID = -9999
        ExternalID = -9999
        Flags = -9999
        SupportMins = -9999
        ' Strings start as Nothing, not as empty strings. Callers must check for Nothing before
        ' calling string members on them.
        GUID = Nothing
        Name = Nothing
        FirstName = Nothing
        LastName = Nothing
        Company = Nothing
        Address1 = Nothing
        Address2 = Nothing
        City = Nothing
        State = Nothing
        Country = Nothing
        Zipcode = Nothing
        Phone = Nothing
        Fax = Nothing
        Comment = Nothing
        Last_User = Nothing
        ' Date.MinValue is also the default for Date, so an unset Last_Date compares equal to
        ' Date.MinValue.
        Last_Date = DateTime.MinValue
    End Sub

#End Region

#Region "Fields"

    ''' <summary>
    ''' 	The flags associated with this Client
    ''' </summary>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    <SuppressMessage("Microsoft.Naming", "CA1726", Justification:="Cannot change - will break compatibility.")> _
    Public Flags As Integer

#End Region

#Region "Other Properties"

    ''' <summary>
    ''' 	Gets or sets the Client ID
    ''' </summary>
    ''' <value>The Client ID</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ClientID As Integer

    ''' <summary>
    ''' 	Gets or sets the external ID
    ''' </summary>
    ''' <value>The external ID</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public ExternalID As Integer

    ''' <summary>
    ''' 	Gets or sets the unique identifier associated with this Client
    ''' </summary>
    ''' <value>The unique identifier</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public GUID As String

    ''' <summary>
    ''' 	Gets or sets the name of this Client
    ''' </summary>
    ''' <value>The name.</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Name As String

	''' <summary>
	''' FirstName and LastName are set independently of Name. Nothing in this class keeps them
	''' consistent.
	''' </summary>
	<SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
	Public FirstName As String

	<SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
	Public LastName As String

    ''' <summary>
    ''' 	Gets or sets the Company associated to this Client
    ''' </summary>
    ''' <value>The Company</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")>
    Public Company As String

    ''' <summary>
    ''' 	Gets or sets the Address1 associated to this Client
    ''' </summary>
    ''' <value>The Address1</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")>
    Public Address1 As String

    ''' <summary>
    ''' 	Gets or sets the Address2 associated to this Client
    ''' </summary>
    ''' <value>The Address2</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")>
    Public Address2 As String

    ''' <summary>
    ''' 	Gets or sets the City associated to this Client
    ''' </summary>
    ''' <value>The City</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")>
    Public City As String

    ''' <summary>
    ''' 	Gets or sets the State associated to this Client
    ''' </summary>
    ''' <value>The State</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")>
    Public State As String

    ''' <summary>
    ''' 	Gets or sets the Country associated to this Client
    ''' </summary>
    ''' <value>The Country</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")>
    Public Country As String

    ''' <summary>
    ''' 	Gets or sets the Zipcode associated to this Client
    ''' </summary>
    ''' <value>The Zipcode</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")> _
    Public Zipcode As String

    ''' <summary>
    ''' 	Gets or sets the Phone associated to this Client
    ''' </summary>
    ''' <value>The Phone</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Phone As String

    ''' <summary>
    ''' 	Gets or sets the Fax associated to this Client
    ''' </summary>
    ''' <value>The Fax</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Fax As String

    ''' <summary>
    ''' 	Gets or sets the Comment associated to this Client
    ''' </summary>
    ''' <value>The Comment</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Comment As String

    ''' <summary>
    ''' 	Gets or sets the Last_User associated to this Client
    ''' </summary>
    ''' <value>The Last_User</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Last_User As String

    ''' <summary>
    ''' 	Gets or sets the Last_Date associated to this Client
    ''' </summary>
    ''' <value>The Last_Date</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    Public Last_Date As Date

    ''' <summary>
    ''' 	Gets or sets the SupportMins associated to this Client
    ''' </summary>
    ''' <value>The SupportMins</value>
    <SuppressMessage("Microsoft.Design", "CA1051", Justification:="Cannot change - will break compatibility.")> _
    <SuppressMessage("Microsoft.Naming", "CA1704", Justification:="Cannot change - will break compatibility.")> _
    Public SupportMins As Integer

#End Region
End Class
