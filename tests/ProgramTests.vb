''' <summary>
''' The program itself, started in network namespaces of its own: ntA holds the lone adapter vA,
''' whose peer vB in ntB pings it, ntC holds only loopback, and ntD the lone adapter vD, down.
''' </summary>
Public Class ProgramTests

    ''' <summary>
    ''' The namespaces are built once for the class. Deleting them first lets a rerun start clean.
    ''' vD and its peer vE get no address or link-up here.
    ''' </summary>
    Shared Sub New()
        Sh("for ns in ntA ntB ntC ntD; do ip netns del \$ns 2>/dev/null; ip netns add \$ns; ip -n \$ns link set lo up; done; " & _
           "ip -n ntA link add vA type veth peer name vB netns ntB; ip -n ntD link add vD type veth peer name vE netns ntB; " & _
           "ip -n ntA addr add 10.213.0.1/24 dev vA; ip -n ntA link set vA up; " & _
           "ip -n ntB addr add 10.213.0.2/24 dev vB; ip -n ntB link set vB up")
    End Sub

    ''' <summary>
    ''' Each ping adds at least its 1400-byte payload both in and out, which gives the lower bounds
    ''' in the totals test. 2000 bytes per packet leaves room for headers and other traffic.
    ''' </summary>
    Private Const Packets As Integer = 300

    Private Shared Function PingTheAdapter() As Process
        ' At a 10 ms interval, 300 packets take about 3 seconds.
        Return Process.Start("ip", "netns exec ntB ping -q -c " & Packets & " -i 0.01 -s 1400 10.213.0.1")
    End Function

    <Fact>
    Public Sub SpeedAndDataFollowTheTrafficOfTheLoneAdapter()
        Dim child = StartInNamespace("ntA", NewAppData())
        Try
            Dim ping = PingTheAdapter()
            ' The whole-number Kb window is the speed label and the two-decimal one is the data
            ' label. Both are found by their text.
            Assert.NotEqual("", WaitForWindow("^[0-9]+ Kb$"))
            Assert.NotEqual("", WaitForWindow("^[0-9]+\.[0-9][0-9] Kb$"))
            ping.WaitForExit()
        Finally
            child.Kill()
            child.WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub ExitAddsTheSessionBytesToTheStoredTotals()
        Dim folder = NewAppData()
        Dim data = IO.Path.Combine(folder, "ntdata.nft")
        IO.File.WriteAllText(data, "1572864%%2359296")
        Dim child = StartInNamespace("ntA", folder)
        PingTheAdapter().WaitForExit()
        ' The 2-second pause lets the program take a sample after the last packet, before Exit is
        ' clicked.
        Threading.Thread.Sleep(2000)
        ClickExit(WaitForWindow("^Net Traffic$"))
        Assert.True(child.WaitForExit(10000))

        Dim totals = IO.File.ReadAllText(data).Split({"%%"}, StringSplitOptions.None)
        ' For example, the download total must land between 1572864 + 420000 = 1992864 and 1572864
        ' + 600000 = 2172864.
        Assert.InRange(CLng(totals(0)), 1572864 + Packets * 1400, 1572864 + Packets * 2000)
        Assert.InRange(CLng(totals(1)), 2359296 + Packets * 1400, 2359296 + Packets * 2000)
    End Sub

    <Fact>
    Public Sub TheProgramRunsOnWhenTheAdapterLosesItsLastAddress()
        Sh("ip -n ntD addr add 10.213.1.1/24 dev vD")
        Dim child = StartInNamespace("ntD", NewAppData())
        Try
            Sh("ip -n ntD addr del 10.213.1.1/24 dev vD")
            ' WaitForExit returns False when the process is still running 3 seconds after its
            ' adapter lost its address.
            Assert.False(child.WaitForExit(3000))
        Finally
            If Not child.HasExited Then child.Kill()
            child.WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub WithNoConnectionTheClockStandsStill()
        Dim child = StartInNamespace("ntC", NewAppData())
        Try
            Threading.Thread.Sleep(3000)
            ' After 3 seconds, the clock must still read exactly 00:00:00, and no window may show
            ' one to nine seconds.
            Assert.NotEqual("", WaitForWindow("^00:00:00$", 1))
            Assert.Equal("", WaitForWindow("^00:00:0[1-9]$", 1))
        Finally
            child.Kill()
            child.WaitForExit()
        End Try
    End Sub

End Class
