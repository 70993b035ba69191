Imports Microsoft.Win32

''' <summary>
''' These tests open mainForm in this process through Harness.Open, each on a fresh ApplicationData
''' folder, and check its labels, menu items, timers and the files it writes.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' ReadAllText throws if the file is missing, so every assert that uses this also checks that
    ''' the form created the file.
    ''' </summary>
    Private Shared Function ReadData(ByVal folder As String, ByVal name As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(folder, name))
    End Function

    <Fact>
    Public Sub StartMakesTheDataFiles()
        ' NewAppData must run before Open, so the form reads and writes its files in the new empty
        ' folder rather than in one left by another test.
        Dim folder = NewAppData()
        Dim form = Open()
        Assert.Equal("Net Traffic", form.Text)
        ' Download and upload byte totals are stored with "%%" between them, download first, so a
        ' first start writes zero for both.
        Assert.Equal("0%%0", ReadData(folder, "ntdata.nft"))
        Assert.Equal("1", ReadData(folder, "ntdatb.nft"))
    End Sub

    <Fact>
    Public Sub AdapterListOffersGetNetInterfacesByNameAndReselectsTheLastChoice()
        NewAppData()
        Dim form = Open()
        ' The expected names come from GetNetInterfaces itself, so this test holds on any machine,
        ' whatever adapters it has.
        Dim names = (From nic In New NetTraffic().GetNetInterfaces() Select nic.Name).ToList()
        Assert.Equal(names, From item In form.NICComboBox.Items Select form.NICComboBox.GetItemText(item))
        Assert.DoesNotContain("lo", names)

        ' Opening a second form after the change checks that it reads the last choice back when it
        ' starts.
        form.NICComboBox.SelectedIndex = names.Count - 1
        Assert.Equal(names.Last(), Open().NICComboBox.Text)
    End Sub

    <Fact>
    Public Sub WhileConnectedTheIndicatorShowsAndTheClockCounts()
        NewAppData()
        Dim form = Open()
        ' Pump returns True as soon as the clock leaves zero, so this passes only if the form
        ' counts the machine as connected within 3 seconds.
        Assert.True(Pump(3, Function() form.Label15.Text <> "00:00:00"))
        Assert.True(form.glgif.Visible)

        ' text9 holds the connected seconds: 3724 and one tick make 1 h 2 min 5 s.
        form.text9.Text = "3724"
        Assert.True(Pump(3, Function() form.Label15.Text.StartsWith("01:")))
        Assert.Equal("01:02:05", form.Label15.Text)
    End Sub

    <Fact>
    Public Sub OpeningTheListPausesSamplingAndClosingItOrAClickResumes()
        NewAppData()
        Dim form = Open()
        ' Pump(0.2) lets the form handle the dropdown events before the timer is checked.
        form.NICComboBox.DroppedDown = True
        Pump(0.2)
        Assert.False(form.BandwidthUpdateTimer.Enabled)
        form.NICComboBox.DroppedDown = False
        Pump(0.2)
        Assert.True(form.BandwidthUpdateTimer.Enabled)

        ' The timer is switched off by hand, so only the click on the form at client point (20,
        ' 100), converted to screen coordinates, can turn it back on.
        form.BandwidthUpdateTimer.Enabled = False
        Dim corner = form.PointToScreen(New Drawing.Point(20, 100))
        Sh("xdotool mousemove " & corner.X & " " & corner.Y & " click 1")
        Assert.True(Pump(3, Function() form.BandwidthUpdateTimer.Enabled))
    End Sub

    ' Same units add up; other units, or a sum of 1024 or more, are reformatted from the bytes;
    ' a zero total, or an empty file, leaves the labels as they are.
    <Theory>
    <InlineData("1572864%%2359296", "1.50 Mb", "2.25 Mb", "3.75 Mb")>
    <InlineData("1572864%%2048", "1.50 Mb", "2.00 Kb", "1.50 Mb")>
    <InlineData("614400%%512000", "600.00 Kb", "500.00 Kb", "1.07 Mb")>
    <InlineData("0%%5000", "0.00", "0.00", "0.00")>
    <InlineData("", "0.00", "0.00", "0.00")>
    Public Sub StoredTotalsShowInDUAndSum(ByVal data As String, ByVal d As String, ByVal u As String, ByVal sum As String)
        IO.File.WriteAllText(IO.Path.Combine(NewAppData(), "ntdata.nft"), data)
        Dim form = Open()
        ' For example, 614400 / 1024 = 600 Kb and 512000 / 1024 = 500 Kb, but the sum of 1126400
        ' bytes is 1024 Kb or more, so it shows as 1126400 / 1048576 = 1.07 Mb.
        Assert.Equal({d, u, sum}, {form.Label9.Text, form.Label10.Text, form.Label18.Text})
    End Sub

    <Fact>
    Public Sub TheSixtiethStartMarksTheCounterAndTheNextShowsTheBanner()
        Dim folder = NewAppData()
        ' A stored count of 59 makes the next start the sixtieth. After that start the file holds
        ' a non-numeric marker in place of the count.
        IO.File.WriteAllText(IO.Path.Combine(folder, "ntdatb.nft"), "59")
        Assert.False(Open().imbo.Visible)
        Assert.Equal("egyno", ReadData(folder, "ntdatb.nft"))

        Dim form = Open()
        Assert.True(form.imbo.Visible)
        Assert.Equal(250, form.Height)
    End Sub

    <Fact>
    Public Sub SpeedUnitSwitchesBetweenBitsAndBytesAndClearsThePeaks()
        NewAppData()
        Dim form = Open()
        ' Peaks are set to a non-zero value first, so the switch can be seen to clear them to
        ' "0.0". A trailing "*" marks the active unit.
        form.upmx.Text = "1.5"
        form.ToolStripMenuItem6.PerformClick()
        Assert.Equal({"Bit *", "Byte", "8", "0.0"}, {form.ToolStripMenuItem6.Text, form.ToolStripMenuItem7.Text, form.Label19.Text, form.upmx.Text})

        form.dnmx.Text = "1.5"
        form.ToolStripMenuItem7.PerformClick()
        Assert.Equal({"Bit", "Byte *", "1", "0.0"}, {form.ToolStripMenuItem6.Text, form.ToolStripMenuItem7.Text, form.Label19.Text, form.dnmx.Text})
    End Sub

    <Fact>
    Public Sub ResetZeroesTheTotalsAndTheFile()
        Dim folder = NewAppData()
        IO.File.WriteAllText(IO.Path.Combine(folder, "ntdata.nft"), "1572864%%2359296")
        Dim form = Open()
        form.ToolStripMenuItem4.PerformClick()
        Assert.Equal("0%%0", ReadData(folder, "ntdata.nft"))
        Assert.Equal({"0.00", "0.00", "0.00", "0 B", "00:00:00"}, {form.Label9.Text, form.Label10.Text, form.Label18.Text, form.TotalDLLabel.Text, form.Label15.Text})
    End Sub

    <Fact>
    Public Sub RunAtStartupWritesTheProgramUnderTheRunKey()
        Dim run = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
        ' Passing False lets DeleteValue do nothing when the value is absent, and removing it
        ' first keeps a value left by an earlier run from passing the assert.
        run.DeleteValue("NetTraffic.exe", False)
        NewAppData()
        Open().RunAtStartupToolStripMenuItem.PerformClick()
        Assert.Equal(Application.ExecutablePath, Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run").GetValue("NetTraffic.exe"))
    End Sub

    ''' <summary>Clicks the item and returns what the stand-in it starts records.</summary>
    Private Shared Function Started(ByVal item As Func(Of mainForm, ToolStripMenuItem)) As String
        Dim log = IO.Path.Combine(NewAppData(), "calls.log")
        ' The log path is set in this process's environment before the click, so the program
        ' started by the menu item can find it.
        Environment.SetEnvironmentVariable("STUBS_LOG", log)
        item(Open()).PerformClick()
        ' Pump waits until the log ends with a line feed, so a half-written line is not read. Its
        ' result is ignored: after 5 seconds the read runs anyway and throws if there is still no
        ' file.
        Pump(5, Function() IO.File.Exists(log) AndAlso IO.File.ReadAllText(log).EndsWith(vbLf))
        Return IO.File.ReadAllText(log)
    End Function

    <Fact>
    Public Sub RunBrowserStartsTheBrowserOfTheHttpAssociation()
        Assert.Equal("browser " & vbLf, Started(Function(form) form.ToolStripMenuItem2))
    End Sub

    <Fact>
    Public Sub InternetOptionsStartsTheControlPanelApplet()
        Assert.Equal("rundll32.exe shell32.dll,Control_RunDLL inetcpl.cpl,,0" & vbLf, Started(Function(form) form.ToolStripMenuItem3))
    End Sub

End Class
