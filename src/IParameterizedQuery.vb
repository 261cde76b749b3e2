' Carries query text with a list of named string parameters. Each versioned interface inherits the
' last: 2 adds Freshness, and 3 adds Timeout and a Long LastInsertedId.
Imports System.Diagnostics.CodeAnalysis

Public Interface IQueryParameter
    Property Name As String
    Property Data As String
End Interface

Public Interface IParameterizedQuery
    Property Query As String

    <SuppressMessage("Microsoft.Usage", "CA2227", Justification:="Unable to change - will break compatibility.")>
    Property Parameters As System.Collections.Generic.IList(Of IQueryParameter)
End Interface

Public Interface IParameterizedQuery2
    Inherits IParameterizedQuery
    Property Freshness As FreshScale
End Interface

Public Interface IParameterizedQuery3
    Inherits IParameterizedQuery2
    Property Timeout As Integer
    Property LastInsertedId As Long
End Interface
