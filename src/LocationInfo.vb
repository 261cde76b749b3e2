' Holds one location's record as public fields with no logic: integer IDs and settings, a router
' host and port, postal and phone details, comments, and the date and user of the last change.
' Nothing here validates or links the values, so any consistency between them is left to the code
' that fills the instance.
Imports System.Diagnostics.CodeAnalysis

Public Class LocationInfo
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public LocationID As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ClientID As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ContactID As Int32
  ''' <summary>
  ''' A plain integer that this class never decodes; it starts at 0.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Schedule As Int32
  ''' <summary>
  ''' Data1 and Data2 are plain integers that this class never reads or checks; both start at 0.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Data1 As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Data2 As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public PasswordID As Int32
  ''' <summary>
  ''' No range check is made, so a value outside 0 to 65535 is stored as given.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public RouterPort As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Router As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Name As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Address As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public City As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public State As String
  ''' <summary>
  ''' Kept as a string, so leading zeros and letters survive unchanged.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1704",
      MessageId:="Zipcode",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Zipcode As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Country As String
  ''' <summary>
  ''' Phone and Fax are free text with no format check.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Phone As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Fax As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Comments As String
  ''' <summary>
  ''' Starts at Date's default of 1 January 0001 until assigned.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Last_Date As Date
  ''' <summary>
  ''' Set independently of Last_Date; nothing here keeps the two in step.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Last_User As String

  ''' <summary>
  ''' Empty constructor, so a new instance has every integer at 0 and every string Nothing, ready
  ''' for field-by-field filling.
  ''' </summary>
  Public Sub New()
  End Sub
End Class
