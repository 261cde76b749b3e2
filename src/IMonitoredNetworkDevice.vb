' Describes a network device's address and SNMP credentials: community names, v3 user, and v3
' authentication and encryption settings stored as integer codes. Values are read one object
' identifier at a time, or as a batch that returns a string-to-string dictionary.
Imports System.Net

Public Interface IMonitoredNetworkDevice
    Property UniqueIdentifier As Integer
    Property IPAddress As String
    Property SnmpMethod As Integer
    Property SnmpReadCommunityName As String
    Property SnmpWriteCommunityName As String ' new for version 1.4
    Property SnmpV3UserName As String
    Property SnmpV3AuthorizationPassword As String
    Property SnmpV3AuthorizationMethod As Integer '0=MD5, 1=SHA
    Property SnmpV3EncryptionPassword As String
    Property SnmpV3EncryptionMethod As Integer '0=DES, 1=AES128, 2=AES192, 3=AES256
    ''' <summary>
    ''' Extra addresses for the same device are held as a plain string array, apart from IPAddress.
    ''' </summary>
    Property AssociatedIPAddresses As String()

    Function GetSnmpValue(objectIdentifier As String) As String
    Function GetSnmpValues(objectIdentifierList As IList(Of String), doSequential As Boolean) As IDictionary(Of String, String)
End Interface
