' Holds a named string Value scoped to one computer ID and one script ID, with the three
' identifiers set at construction.
Imports System.Diagnostics.CodeAnalysis

Public Class EvvaLinState
  ''' <summary>
  ''' Value is not set here and stays Nothing until a caller assigns it; no identifier is checked,
  ''' so 0 or negative IDs are kept as given.
  ''' </summary>
  Public Sub New(ByVal stateName As String, ByVal stateComputerId As Int32, ByVal stateScriptId As Int32)
    Name = stateName
    ComputerID = stateComputerId
    ScriptID = stateScriptId
  End Sub

  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ScriptID As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ComputerID As Int32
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
End Class
