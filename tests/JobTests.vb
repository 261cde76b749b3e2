''' <summary>
''' The backup Job record as a host builds it: New Job(parameters, baseRegKey), with the last-run
''' times kept under HKEY_LOCAL_MACHINE\baseRegKey\Backup.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' A new Guid per instance gives each test its own key under HKEY_LOCAL_MACHINE, which Dispose
    ''' deletes together with its Backup subkey.
    ''' </summary>
    Private ReadOnly _baseRegKey As String = "SOFTWARE\EvvaLinTests" & Guid.NewGuid().ToString("N")
    Private ReadOnly _lastRun As New Date(2026, 3, 4, 5, 6, 7)

    Public Sub New()
        ' Only job 7's primary last run is stored, as text; the tests expect PLastRunTime to read
        ' it back, and SLastRunTime, which has no value, to come out ten days before now.
        Using key = Registry.LocalMachine.CreateSubKey(_baseRegKey & "\Backup")
            key.SetValue("7PLastRun", _lastRun.ToString("yyyy-MM-dd HH:mm:ss"))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.LocalMachine.DeleteSubKeyTree(_baseRegKey)
    End Sub

    ''' <summary>
    ''' Joins count '&amp;'-separated fields, each holding its own index unless overridden, so
    ''' ImageName reads back "27"; overrides are percent-encoded, C%3A%5CData becoming C:\Data. A
    ''' count below 20 makes the override at index 19 throw.
    ''' </summary>
    Private Shared Function Fields(Optional count As Integer = 29) As String
        Dim values = Enumerable.Range(0, count).Select(Function(i) CStr(i)).ToArray()
        values(0) = "7"
        values(2) = "C%3A%5CData"
        values(4) = "2026-01-02 08:00:00"
        values(5) = "2026-01-02 09:30:00"
        values(10) = "2026-01-03 20:00:00"
        values(11) = "2026-01-03 22:00:00"
        values(15) = "compress%26verify"
        values(19) = "%5C%5Cserver%5Cbackups"
        Return String.Join("&", values)
    End Function

    ''' <summary>
    ''' Job and the test read Now at different moments, so times match within five seconds.
    ''' </summary>
    Private Shared Sub AssertAboutNow(expected As Date, actual As Date)
        Assert.InRange(actual, expected.AddSeconds(-5), expected.AddSeconds(5))
    End Sub

    <Fact>
    Public Sub ParsesTheFieldsAndReadsTheLastRunTimes()
        Dim job As New Job(Fields(), _baseRegKey)

        Assert.Equal(7, job.JobID)
        Assert.Equal(1, job.Engine)
        Assert.Equal("C:\Data", job.Source)
        Assert.Equal(3, job.PDaysOfWeek)
        Assert.Equal(New Date(2026, 1, 2, 9, 30, 0), job.PEndTime)
        Assert.Equal(New Date(2026, 1, 3, 20, 0, 0), job.SStartTime)
        Assert.Equal(14, job.SJobSubType)
        Assert.Equal("compress&verify", job.Options)
        Assert.Equal(18, job.DestinationType)
        Assert.Equal("\\server\backups", job.Path)
        Assert.Equal(26, job.ConsolidationMode)
        Assert.Equal("27", job.ImageName)
        Assert.Equal("28", job.PreCommand)
        Assert.Equal(_lastRun, job.PLastRunTime)
        AssertAboutNow(Now.AddDays(-10), job.SLastRunTime)
    End Sub

    <Fact>
    Public Sub SetStatusPicksTheScheduleByTodaysBitAndUpdateCopiesOnlyTheRunState()
        ' DayOfWeek counts Sunday as 0, so today's bit is 1 to 64; 127 Xor today is every other
        ' day, e.g. Wednesday gives 8 and 119.
        Dim today As Integer = 1 << CInt(Now.DayOfWeek)
        Dim primary As New Job(Fields(), _baseRegKey) With {.PDaysOfWeek = today}
        primary.SetStatus(True, 3, "done", "all files")
        Assert.Equal(1, primary.Running)
        AssertAboutNow(Now, primary.PLastRunTime)
        AssertAboutNow(Now.AddDays(-10), primary.SLastRunTime)
        ' TimeTaken is expected to span from the stored last run; Now is read after SetStatus, so
        ' the window ends at Now - _lastRun.
        Assert.InRange(primary.TimeTaken, Now - _lastRun - TimeSpan.FromSeconds(5), Now - _lastRun)

        Dim secondary As New Job(Fields(), _baseRegKey) With {.PDaysOfWeek = 127 Xor today}
        secondary.SetStatus(False, 4, "failed", "disk full")
        Assert.Equal(2, secondary.Running)
        Assert.Equal(_lastRun, secondary.PLastRunTime)
        AssertAboutNow(Now, secondary.SLastRunTime)
        Assert.Equal(TimeSpan.Zero, secondary.TimeTaken)
        Assert.Equal("failed", secondary.LogMessage)

        ' Update is expected to copy the last-run times and Status, and to keep the target's
        ' Running, LogMessage and PDaysOfWeek.
        secondary.Update(primary)
        Assert.Equal(primary.PLastRunTime, secondary.PLastRunTime)
        Assert.Equal(primary.SLastRunTime, secondary.SLastRunTime)
        Assert.Equal(3, secondary.Status)
        Assert.Equal(2, secondary.Running)
        Assert.Equal("failed", secondary.LogMessage)
        Assert.Equal(127 Xor today, secondary.PDaysOfWeek)
    End Sub

    <Fact>
    Public Sub RejectsAnEmptyOrShortParametersString()
        Assert.Throws(Of ArgumentNullException)(Function() New Job("", _baseRegKey))
        ' 28 fields are expected to fail with IndexOutOfRangeException, since PreCommand sits at
        ' index 28.
        Assert.Throws(Of IndexOutOfRangeException)(Function() New Job(Fields(28), _baseRegKey))
    End Sub
End Class
