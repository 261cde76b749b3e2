' Holds one ticket's data as public fields: integer fields are preset to -9999, strings to
' Nothing, and dates keep Date's default. The class has no behavior, so a fresh instance differs
' from a zero-filled one in every integer field.
Imports System.Diagnostics.CodeAnalysis

Public Class TicketInfo
  ''' <summary>
  ''' Does nothing itself; the field initializers run on every construction, so each new instance
  ''' starts from the same presets.
  ''' </summary>
  Public Sub New()
  End Sub

  ''' <summary>
  ''' Starts at -9999 rather than 0, so a test for 0 will not match a fresh instance.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public TicketID As Int32 = -9999
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ClientID As Int32 = -9999
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ProjectID As Int32 = -9999
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ComputerID As Int32 = -9999
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Status As Int32 = -9999
  ''' <summary>
  ''' Stored apart from Status; nothing here keeps the number and the name in step.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1704",
      MessageId:="Statusname",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Statusname As String = Nothing
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Subject As String = Nothing
  ''' <summary>
  ''' An integer whose unit this class does not fix; it starts at -9999 like the other integers.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Time As Int32 = -9999
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Priority As Int32 = -9999
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public UserID As Int32 = -9999
  ''' <summary>
  ''' Date fields have no initializer and start at 1 January 0001, so a -9999 check does not apply
  ''' to them.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public DueDate As Date
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public StartedDate As Date
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ContactDate As Date
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public UpdateDate As Date
  ''' <summary>
  ''' RequestorEmail and CCEmail are plain strings with no format check, and Nothing until set.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public RequestorEmail As String = Nothing
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public CCEmail As String = Nothing
  ''' <summary>
  ''' Level, Category, LocationID and ExternalID follow the same -9999 preset as the ID fields
  ''' above.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Level As Int32 = -9999
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Category As Int32 = -9999
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public LocationID As Int32 = -9999
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ExternalID As Int32 = -9999
  ''' <summary>
  ''' Free text, Nothing until set.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public TicketRequest As String = Nothing
  ''' <summary>
  ''' A string rather than a System.Guid, so its format is never checked.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public GUID As String = Nothing
End Class
