' Holds one extra-data field, identified either by a name and an integer ID or by a Guid string,
' with Value left for callers to assign.
Imports System.Diagnostics.CodeAnalysis

Public Class EvvaLinExtraData
  Public Sub New(ByVal extraDataFieldName As String, ByVal extraDataFieldId As Int32)
    Name = extraDataFieldName
    ID = extraDataFieldId
  End Sub

  ''' <summary>
  ''' Sets only Guid, so ID stays 0 and Name and Value stay Nothing; neither constructor fills both
  ''' kinds of identity.
  ''' </summary>
  Public Sub New(ByVal identifier As String)
    Guid = identifier
  End Sub

  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ID As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Name As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Value As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Property Guid() As String
End Class
