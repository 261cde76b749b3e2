' Holds one time entry as public fields: IDs for the entry, ticket and client, notes, a duration
' in separate Hours and Minutes, a work date, a billed flag and a category.
Imports System.Diagnostics.CodeAnalysis

Public Class TimeInfo
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ID As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public TicketID As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ClientID As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Notes As String
  ''' <summary>
  ''' Hours and Minutes are separate integers, and nothing here moves a Minutes value above 59 into
  ''' Hours.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Hours As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Minutes As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public WorkDate As Date
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Billed As Boolean
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Category As Int32

  ''' <summary>
  ''' Empty constructor, so integers start at 0, Billed at False, Notes Nothing and WorkDate at
  ''' Date's default.
  ''' </summary>
  Public Sub New()
  End Sub
End Class
