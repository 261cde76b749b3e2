' Exposes a name, a Guid, and integer-keyed string permission entries.
Imports System.Collections.Generic

Public Interface ICustomPermissions

    ReadOnly Property Name() As String

    ReadOnly Property [GUID]() As System.Guid

    ReadOnly Property Permissions() As Dictionary(Of Integer, String)

End Interface
