' Holds one user's ID, name, email and two role flags as public fields.
Imports System.Diagnostics.CodeAnalysis

Public Class UserInfo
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
  ''' <summary>
  ''' Both flags are independent Booleans starting False, so a user can have either, both or
  ''' neither.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public TicketRouter As Boolean
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Supervisor As Boolean
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Email As String

  ''' <summary>
  ''' Empty constructor; a new instance has ID 0, and Name and Email Nothing.
  ''' </summary>
  Public Sub New()
  End Sub
End Class
