''' <summary>
''' The metric chart's series bookkeeping and the sort order of data-gather instructions.
''' </summary>
Public Class MetricsTests
    <Fact>
    Public Sub ChartKeepsSeriesByIdAndSortsEachSeriesByTime()
        Dim chart As New MetricChartInformation()
        chart.AddDataSeries(1, "CPU", "Time", "%")
        chart.AddDataSeries(2, "Memory", "Time", "MB")
        ' Points go in with later times first; after SortAllSeriesByDate each series is expected
        ' in ascending time order, so series 1 reads 10, 20, 30 and series 2 reads 256, 512.
        chart.AddDataPoint(1, 30, #2026-12-01 10:05#)
        chart.AddDataPoint(1, 10, #2026-12-01 10:00#)
        chart.AddDataPoint(1, 20, #2026-12-01 10:02#)
        chart.AddDataPoint(2, 512, #2026-12-01 11:00#)
        chart.AddDataPoint(2, 256, #2026-12-01 09:00#)

        chart.SortAllSeriesByDate()
        Assert.Equal({10, 20, 30}, chart.FindDataSeries(1).DataPoints.Select(Function(p) CInt(p.Value)))
        Assert.Equal({256, 512}, chart.FindDataSeries(2).DataPoints.Select(Function(p) CInt(p.Value)))
        Assert.Equal("Memory", chart.FindDataSeries(2).SeriesName)
        Assert.True(chart.DoesContainSeries(2))
        ' An unknown id gives Nothing from FindDataSeries rather than an exception, unlike
        ' AddDataPoint below.
        Assert.Null(chart.FindDataSeries(3))
        Assert.False(chart.DoesContainSeries(3))
    End Sub

    <Fact>
    Public Sub ChartRejectsADuplicateSeriesAndAPointForAnUnknownOne()
        Dim chart As New MetricChartInformation()
        chart.AddDataSeries(1, "CPU", "Time", "%")

        ' Assert.Throws matches the exact type, so both failures must be plain Exception; the
        ' messages name the series as name(id) or by id alone.
        Dim duplicate = Assert.Throws(Of Exception)(Sub() chart.AddDataSeries(1, "Load", "Time", "%"))
        Assert.Equal("Data Series Load(1) already exists", duplicate.Message)
        Dim unknown = Assert.Throws(Of Exception)(Sub() chart.AddDataPoint(9, 1, Now))
        Assert.Equal("Data Series 9 does not exist", unknown.Message)
        ' The rejected duplicate leaves the chart with only its first series.
        Assert.Single(chart.DataSeries)
    End Sub

    <Fact>
    Public Sub InstructionsSortByTypeThenOidThenWalkLimitAndIgnoreTheResultKey()
        Dim upnp = DataGatherInstruction.CreateUpnpBandwidth()
        Dim getName = DataGatherInstruction.CreateSnmpGetInstruction("1.3.6.1.2.1.1.5.0")
        Dim walkInterfaces = DataGatherInstruction.CreateSnmpWalkInstruction("1.3.6.1.2.1.2")
        Dim walkSystem = DataGatherInstruction.CreateSnmpWalkInstruction("1.3.6.1.2.1.1")
        Dim walkTen = DataGatherInstruction.CreateSnmpWalkInstruction("1.3.6.1.2.1.4", 10)
        Dim walkFive = DataGatherInstruction.CreateSnmpWalkInstruction("1.3.6.1.2.1.4", 5)
        Dim instructions As New List(Of DataGatherInstruction) From {upnp, walkTen, getName, walkInterfaces, walkFive, walkSystem}

        instructions.Sort()
        ' Expected order is walks, then gets, then UPnP; walks order by OID, and two walks on the
        ' same OID by limit, 5 before 10.
        Assert.Equal({walkSystem, walkInterfaces, walkFive, walkTen, getName, upnp}, instructions)

        Dim first = DataGatherInstruction.CreateSnmpGetInstruction("1.3.6.1.2.1.1.3.0")
        Dim second = DataGatherInstruction.CreateSnmpGetInstruction("1.3.6.1.2.1.1.3.0")
        first.ResultKey = "uptime"
        second.ResultKey = "sysUpTime"
        ' CompareTo ignores ResultKey, so two gets on one OID compare equal whatever they are
        ' named.
        Assert.Equal(0, first.CompareTo(second))
    End Sub
End Class
