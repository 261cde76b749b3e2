' Builds one scheduled job from an ampersand-separated string of 29 URL-escaped fields and
' restores its two last-run times from a registry key under LocalMachine. The fields form two
' parallel groups, P and S, each with a days-of-week bit mask, start and end times, options, type
' and subtype, plus source, destination, image and login settings. SetStatus records a run against
' the P group when today's bit is set in PDaysOfWeek and against the S group otherwise. Update
' copies only the run times and Status from another Job.
Imports System.Diagnostics.CodeAnalysis
Imports Microsoft.Win32

Public Class Job
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public JobID As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Engine As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Source As String
  ''' <summary>
  ''' Bit mask tested by SetStatus, where DayOfWeek n sets bit 2^n with Sunday as 0, e.g. 65 = 1 +
  ''' 64 selects Sunday and Saturday.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public PDaysOfWeek As Int32
  ''' <summary>
  ''' Parsed with CDate, which follows the current culture, so the string must use a date format
  ''' that culture accepts.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public PStartTime As Date
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public PEndTime As Date
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public POptions As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public PJobType As Int32
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1702",
      MessageId:="SubType",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public PJobSubType As Int32
  ''' <summary>
  ''' Same layout as PDaysOfWeek but never consulted by SetStatus, which takes the S branch on any
  ''' day whose P bit is clear.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public SDaysOfWeek As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public SStartTime As Date
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1702",
      MessageId:="SEnd",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public SEndTime As Date
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public SOptions As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public SJobType As Int32
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1702",
      MessageId:="SubType",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public SJobSubType As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Options As String
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1702",
      MessageId:="Username",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public JobUsername As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public JobPassword As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public DestinationType As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Path As String
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1704",
      MessageId:="Dest",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public DestUserName As String
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1704",
      MessageId:="Dest",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public DestPassword As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Compression As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ImagePassword As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public SplitSize As Int32
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1704",
      MessageId:="Dest",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public DestOptions As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ConsolidationMode As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ImageName As String
  ''' <summary>
  ''' Starts ten days before construction unless the registry holds a stored value, and SetStatus
  ''' replaces it with Now whenever it takes the P branch.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1702",
      MessageId:="RunTime",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public PLastRunTime As Date
  <SuppressMessage(
      "Microsoft.Naming",
      "CA1702",
      MessageId:="RunTime",
      Justification:="Unable to change - would break compatibility.")>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public SLastRunTime As Date
  ''' <summary>
  ''' 0 until SetStatus first runs, then 1 after a P-branch call and 2 after an S-branch call.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Running As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Status As Int32
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public LogMessage As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public Details As String
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public ImageSize As Int64
  ''' <summary>
  ''' Set only by SetStatus with setDate True, as the span from the chosen group's previous last-run
  ''' time to now.
  ''' </summary>
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public TimeTaken As TimeSpan
  <SuppressMessage(
      "Microsoft.Design",
      "CA1051",
      Justification:="Unable to change - would break compatibility.")>
  Public PreCommand As String

  ''' <summary>
  ''' Reads fields strictly by position 0 to 28, so the caller must send them in this exact order;
  ''' fewer than 29 pieces throw IndexOutOfRangeException, and a piece that CInt or CDate cannot
  ''' convert throws InvalidCastException.
  ''' </summary>
  Public Sub New(ByVal parameters As String, ByVal baseRegKey As String)
    ' Empty strings are refused as well as Nothing, and both are reported as
    ' ArgumentNullException.
    If String.IsNullOrEmpty(parameters) Then
      Throw New ArgumentNullException("parameters")
    End If
    If String.IsNullOrEmpty(baseRegKey) Then
      Throw New ArgumentNullException("baseRegKey")
    End If

    ' Splitting comes before unescaping, so an ampersand inside a value must arrive as %26:
    ' "a&b%26c" splits into "a" and "b%26c", which unescapes to "b&c".
    Dim Data As String() = parameters.Split("&"c)
    JobID = CInt(Uri.UnescapeDataString(Data(0)))
    Engine = CInt(Uri.UnescapeDataString(Data(1)))
    Source = Uri.UnescapeDataString(Data(2))
    PDaysOfWeek = CInt(Uri.UnescapeDataString(Data(3)))
    PStartTime = CDate(Uri.UnescapeDataString(Data(4)))
    PEndTime = CDate(Uri.UnescapeDataString(Data(5)))
    POptions = CInt(Uri.UnescapeDataString(Data(6)))
    PJobType = CInt(Uri.UnescapeDataString(Data(7)))
    PJobSubType = CInt(Uri.UnescapeDataString(Data(8)))
    SDaysOfWeek = CInt(Uri.UnescapeDataString(Data(9)))
    SStartTime = CDate(Uri.UnescapeDataString(Data(10)))
    SEndTime = CDate(Uri.UnescapeDataString(Data(11)))
    SOptions = CInt(Uri.UnescapeDataString(Data(12)))
    SJobType = CInt(Uri.UnescapeDataString(Data(13)))
    SJobSubType = CInt(Uri.UnescapeDataString(Data(14)))
    Options = Uri.UnescapeDataString(Data(15))
    JobUsername = Uri.UnescapeDataString(Data(16))
    JobPassword = Uri.UnescapeDataString(Data(17))
    DestinationType = CInt(Uri.UnescapeDataString(Data(18)))
    Path = Uri.UnescapeDataString(Data(19))
    DestUserName = Uri.UnescapeDataString(Data(20))
    DestPassword = Uri.UnescapeDataString(Data(21))
    Compression = CInt(Uri.UnescapeDataString(Data(22)))
    ImagePassword = Uri.UnescapeDataString(Data(23))
    SplitSize = CInt(Uri.UnescapeDataString(Data(24)))
    DestOptions = CInt(Uri.UnescapeDataString(Data(25)))
    ConsolidationMode = CInt(Uri.UnescapeDataString(Data(26)))
    ImageName = Uri.UnescapeDataString(Data(27))
    PreCommand = Uri.UnescapeDataString(Data(28))

    ' Fallback used when the key below is Nothing; GetValue returns the same ten-days-ago default
    ' for a missing value name.
    PLastRunTime = Now.AddDays(-10)
    SLastRunTime = Now.AddDays(-10)

    ' CreateSubKey opens HKLM\<baseRegKey>\Backup or creates it, and opens it for writing, so the
    ' process needs write rights there even though values are only read here.
    Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(baseRegKey & "\Backup")
    If key IsNot Nothing Then
      ' A stored value goes through CDate, so it must be a Date or a string the current culture
      ' parses as one.
      PLastRunTime = CDate(key.GetValue(CStr(JobID) & "PLastRun", Now.AddDays(-10)))
      SLastRunTime = CDate(key.GetValue(CStr(JobID) & "SLastRun", Now.AddDays(-10)))
      key.Close()
    End If
  End Sub

  ''' <summary>
  ''' Copies only the two last-run times and Status from another instance; configuration fields,
  ''' Running, LogMessage, Details and TimeTaken stay as they were.
  ''' </summary>
  Public Sub Update(ByVal job As Job)
    If job Is Nothing Then
      Throw New ArgumentNullException("job")
    End If

    PLastRunTime = job.PLastRunTime
    SLastRunTime = job.SLastRunTime
    Status = job.Status
  End Sub

  ''' <summary>
  ''' Chooses the P or S group from today's bit in PDaysOfWeek, stamps that group's last-run time
  ''' with Now, and stores status, message and details in either case.
  ''' </summary>
  Public Sub SetStatus(ByVal setDate As Boolean, ByVal status As Int32, ByVal message As String, ByVal details As String)
    ' Math.Pow gives a Double that CLng turns into the day's bit; e.g. on Wednesday (3) the bit is
    ' 8, so PDaysOfWeek 10 (8 + 2) takes the P branch and 4 takes the S branch.
    If (PDaysOfWeek And CLng(Math.Pow(2, CInt(Now.DayOfWeek)))) = CLng(Math.Pow(2, CInt(Now.DayOfWeek))) Then
      Running = 1
      ' TimeTaken must be measured before PLastRunTime is overwritten on the next line; with
      ' setDate False the previous TimeTaken is kept.
      If setDate Then TimeTaken = Now.Subtract(PLastRunTime)
      PLastRunTime = Now
    Else
      Running = 2
      If setDate Then TimeTaken = Now.Subtract(SLastRunTime)
      SLastRunTime = Now
    End If
    ' Me. is needed because the parameters status and details share the field names and would
    ' otherwise assign to themselves.
    Me.Status = status
    LogMessage = message
    Me.Details = details
  End Sub
End Class
