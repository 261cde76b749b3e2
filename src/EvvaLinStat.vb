' Holds a named integer Count for one computer ID; the constructor fixes Name and ComputerID, and
' Count starts at 0 until a caller changes the public field.
Imports System.Diagnostics.CodeAnalysis

Public Class EvvaLinStat
  Public Sub New(ByVal statName As String, ByVal targetComputerId As Int32)
    Name = statName
    ComputerID = targetComputerId
  End Sub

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
  Public Count As Int32
End Class
