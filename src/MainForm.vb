' Shows live and cumulative traffic for one chosen network adapter. BandwidthUpdateTimer calls
' BandwidthPerSec, which reads the adapter's IPv4 byte counters and takes the change since the
' previous tick. From that change it shows the rate and adds to the session totals, which are kept
' as text in Label16 and Label17. Load reads lifetime totals from ntdata.nft in the
' ApplicationData folder into Label7 and Label8, and FormClosing adds the session totals to them
' and writes them back. Label19 holds the rate multiplier, 1 for bytes or 8 for bits, and every
' numeric label is read back with Val. Network change events and Timer1 rebuild the adapter list
' through LoadNicComboBox, which restores the adapter name remembered in My.Settings.
Imports System
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.ComponentModel.ComponentResourceManager
Imports Microsoft.Win32




Public Class mainForm

#Region "Declarations"

    ''' <summary>
    ''' Declared without a type, so they hold Object values; Timer2_Tick reuses them to split the
    ''' elapsed-tick count into hours, minutes and seconds.
    ''' </summary>
    Private mseconds
    Private mhours
    Private mminutes
    Private Down
    Private Up

    Private NicStats As IPv4InterfaceStatistics
    Private LastUpload As Long
    Private Lastdownload As Long
    ''' <summary>
    ''' Timer1_Tick calls this and treats a zero result as no connection and a result of 1 as
    ''' connected.
    ''' </summary>
    Private Declare Function InternetGetConnectedState Lib "wininet.dll" (ByRef lpdwFlags As Integer, ByVal dwReserved As Integer) As Integer
    Const InternetConnectionIsConfigured As Integer = 64
    ''' <summary>
    ''' Refreshed again by LoadNicComboBox, although the combo box items themselves come from
    ''' NetworkBW.GetNetInterfaces.
    ''' </summary>
    Private Adapters As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
    Private CurrentNetworkInterface As NetworkInterface
    ''' <summary>
    ''' False until BandwidthPerSec completes one sample; selecting an adapter clears it, so the
    ''' first tick afterwards only records a baseline instead of showing a jump between two
    ''' adapters' counters.
    ''' </summary>
    Private InitNicStats As Boolean = False
    ''' <summary>
    ''' Runs UpdateExtIpAddr in the background; FormClosing aborts it and the refresh link starts a
    ''' new one once it has finished.
    ''' </summary>
    Private Thread As Thread = Nothing
    Private NetworkBW As New NetTraffic

    Public Event NetChangedHandler As NetworkAvailabilityChangedEventHandler

    Public Delegate Sub FuncCallback(ByRef obj As Object, ByVal text As String)

#End Region

    Private Sub mainForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click

        BandwidthUpdateTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' The writer is opened before anything else, which truncates ntdata.nft at once, so the totals
    ''' exist only in the labels until Write and Close below complete.
    ''' </summary>
    Private Sub mainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim textw As New IO.StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ntdata.nft")

        Try
            ' Any exception from Abort is swallowed so that saving the totals still runs.
            Thread.Abort()
        Catch ex As Exception
        Finally

        End Try
        ' Lifetime plus session bytes, e.g. Label7 "1000" and Label16 "250" become "1250"; the
        ' session labels are not cleared because the process ends right after.
        Label7.Text = Val(Label7.Text) + Val(Label16.Text)
        Label8.Text = Val(Label8.Text) + Val(Label17.Text)
        ' Written as first total, "%%", second total, the layout that Load splits at the first
        ' "%%".
        textw.Write(Label7.Text & "%%" & Label8.Text)
        textw.Close()
        ' Timers are stopped before End terminates the process without further form events.
        BandwidthUpdateTimer.Enabled = False
        Timer1.Enabled = False
        Timer2.Enabled = False

        End
    End Sub


    ''' <summary>
    ''' Label9 and Label10 hold BytesConverter text such as "1.50 Mb", and InStr finds the space
    ''' before the unit. When the two-character units match, the numbers are added directly: "1.50
    ''' Mb" and "2.25 Mb" give "3.75 Mb". If the sum reaches 1024, e.g. "700.00 Kb" plus "500.00
    ''' Kb", or the units differ, the raw byte totals in Label7 and Label8 are reformatted instead.
    ''' </summary>
    Private Sub ShowSumOfStoredTotals()
        Dim a As String
        Dim b As String
        a = InStr(Label9.Text, " ")
        b = InStr(Label10.Text, " ")

        If Mid(Label9.Text, a + 1, 2) = Mid(Label10.Text, b + 1, 2) Then ' check if two string is egal 


            Label18.Text = Val(Mid(Label9.Text, 1, a)) + Val(Mid(Label10.Text, 1, b)) & " " & Mid(Label9.Text, a + 1, 2)
            If Val(Mid(Label9.Text, 1, a)) + Val(Mid(Label10.Text, 1, b)) >= 1024 Then

                Label18.Text = BytesConverter(Val(Label7.Text) + Val(Label8.Text))
            End If

        Else

            Label18.Text = BytesConverter(Val(Label7.Text) + Val(Label8.Text))

        End If

    End Sub

    ''' <summary>
    ''' Prepares both data files, restores the lifetime totals, advances the launch counter, then
    ''' starts the background thread and subscribes to network change events.
    ''' </summary>
    Private Sub mainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        imbo.Visible = False
        Dim date1 As String
        Dim w As Integer
        Dim txt As String
        Label19.Text = "1"
       
        ' Dir returns an empty string when the file is absent; the single space written here makes
        ' Val read 0, so the first launch stores 1.
        If Dir(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/ntdatb.nft") = "" Then
            Dim textz As New IO.StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ntdatb.nft")
             
            textz.Write(" ")
            textz.Close()
        End If
        ' Seeds both lifetime totals with zero in the layout parsed below.
        If Dir(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/ntdata.nft") = "" Then
            Dim textz As New IO.StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ntdata.nft")
            textz.Write("0%%0")
            textz.Close()
        End If

        LoadNicComboBox()
        ' With exactly one adapter there is nothing to choose, so it is selected outright.
        If NICComboBox.Items.Count = 1 Then

            NICComboBox.SelectedIndex = 0

        End If

        Try
           
            Dim textr As New IO.StreamReader(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ntdata.nft")
            txt = textr.ReadLine()
            ' The line is split at the first "%%". A line without the marker, such as the empty
            ' file of an interrupted save, leaves both totals at 0 until the exit rewrites the
            ' file. If the file cannot be read, the Catch ends the application.
            w = InStr(txt, "%%")
            If w > 0 Then
                Label7.Text = Mid(txt, 1, w - 1)
                Label8.Text = Mid(txt, w + 2, Len(txt))
            End If
            textr.Close()

        Catch ex As Exception
            End
        Finally

        End Try

        ' ntdatb.nft holds either a launch count or the literal "egyno". Each load increments and
        ' rewrites the count. When the count reaches 60 the literal replaces it, and on every
        ' later load the literal makes the form 250 high and shows imbo. Example: a stored "59"
        ' becomes 60 and is then overwritten with the literal.
        Try
            Dim textr As New IO.StreamReader(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ntdatb.nft")
            date1 = textr.ReadLine()
            textr.Close()
            If date1 = "egyno" Then

                Me.Height = 250
                imbo.Visible = True

            End If
            If date1 <> "egyno" Then
                date1 = Val(date1) + 1
                Dim textx As New IO.StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ntdatb.nft")
                textx.Write(date1)
                textx.Close()
            End If

            If date1 <> " " And date1 <> "egyno" Then
                If Val(date1) = 60 Then
                    Dim text As New IO.StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ntdatb.nft")
                    text.Write("egyno")
                    text.Close()
                End If
            End If


        Catch ex As Exception
            End
        Finally

        End Try
        ' Stored totals are formatted only when both are nonzero; "0%%500" leaves Label9, Label10
        ' and Label18 as designed.
        If Val(Label7.Text) <> 0 And Val(Label8.Text) <> 0 Then

            Label9.Text = BytesConverter(Label7.Text)
            Label10.Text = BytesConverter(Label8.Text)
            ShowSumOfStoredTotals()
        End If
        

        Me.MaximizeBox = False
        imbo.Left = Me.Width / 2 - imbo.Width / 2
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        ' Marked as background so this thread cannot keep the process alive after the form exits.
        Thread = New Thread(AddressOf UpdateExtIpAddr)
        Thread.IsBackground = True
        Thread.Start()

        ' The combo box shows each adapter's Name, which GetItemText returns in the selection
        ' handlers.
        NICComboBox.DisplayMember = "Name"
        NICComboBox.ValueMember = "Id"
        ' These events arrive on worker threads, so both handlers rely on the InvokeRequired check
        ' in LoadNicComboBox.
        AddHandler NetworkChange.NetworkAvailabilityChanged, AddressOf Me.OnNetWorkChanged_Event
        AddHandler NetworkChange.NetworkAddressChanged, AddressOf OnNetworkAddrChanged_Event
    End Sub

    ''' <summary>
    ''' Rebuilds the adapter list and reselects the adapter whose Name equals the saved setting;
    ''' with no match the selection is left as Clear left it.
    ''' </summary>
    Private Sub LoadNicComboBox()

        Adapters = NetworkInterface.GetAllNetworkInterfaces()

        Dim validNicTypes As NetworkInterfaceType() = {NetworkInterfaceType.Ethernet, _
                                                       NetworkInterfaceType.Ppp, _
                                                       NetworkInterfaceType.Wireless80211}

        If NICComboBox.InvokeRequired Then
            ' Relaxed delegate conversion lets this parameterless method bind to FuncCallback; the
            ' two Nothing arguments are discarded and the call runs again on the UI thread.
            Me.Invoke(New FuncCallback(AddressOf LoadNicComboBox), Nothing, Nothing)
        Else
            NICComboBox.Items.Clear()


            For Each nic As NetworkInterface In NetworkBW.GetNetInterfaces
                NICComboBox.Items.Add(nic)
            Next
            For Each nic As NetworkInterface In NICComboBox.Items

                If My.Settings.LastAdapterSelected <> "" And nic.Name.Equals(My.Settings.LastAdapterSelected) Then
                    ' Setting SelectedItem raises SelectedIndexChanged, which saves the name again
                    ' and clears InitNicStats.
                    NICComboBox.SelectedItem = nic

                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Linear search that returns True at the first equal element and False for an empty array.
    ''' </summary>
    Private Function inArrayNetType(ByVal arr As Net.NetworkInformation.NetworkInterfaceType(), ByVal match As Net.NetworkInformation.NetworkInterfaceType) As Boolean
        For Each nitype As Net.NetworkInformation.NetworkInterfaceType In arr
            If nitype = match Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub NICComboBox_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NICComboBox.DropDown
        ' Sampling pauses while the list is open; DropDownClosed and SelectionChangeCommitted turn
        ' it back on.
        BandwidthUpdateTimer.Enabled = False

    End Sub


    Private Sub NICComboBox_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NICComboBox.DropDownClosed
        BandwidthUpdateTimer.Enabled = True

    End Sub


    ''' <summary>
    ''' Shows the adapter name in Label11, keeps the adapter in CurrentNetworkInterface, persists
    ''' its name and clears InitNicStats so the next sample only re-baselines.
    ''' </summary>
    Private Sub NICComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NICComboBox.SelectedIndexChanged


        Label11.Text = NICComboBox.GetItemText(NICComboBox.SelectedItem)
        If NICComboBox.SelectedIndex > -1 Then
            Dim ipProperties As IPInterfaceProperties
            CurrentNetworkInterface = DirectCast(NICComboBox.SelectedItem, NetworkInterface)
            ipProperties = CurrentNetworkInterface.GetIPProperties()

            Dim ipColl As UnicastIPAddressInformationCollection
            ipColl = ipProperties.UnicastAddresses

            If CurrentNetworkInterface.Name <> "" Then
                My.Settings.LastAdapterSelected = CurrentNetworkInterface.Name
            End If
            My.Settings.Save()

            InitNicStats = False
        End If
        ' Setting the index raises this handler again only if the index actually changes.
        If NICComboBox.Items.Count = 1 Then
            NICComboBox.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Uses binary units and checks the cases top to bottom, so exactly 1024 gives "1024 B".
    ''' Examples: 1536 gives "1.50 Kb" and 5,242,880 gives "5.00 Mb"; zero and negative values fall
    ''' into the first case, e.g. "-5 B".
    ''' </summary>
    Public Function BytesConverter(ByVal bytes As Long) As String

        Dim KB As Long = 1024
        Dim MB As Long = KB * KB
        Dim GB As Long = KB * KB * KB
        Dim TB As Long = KB * KB * KB * KB
        Dim Formated As String = "0 B"

        Select Case bytes

            Case Is <= KB
                Formated = bytes & " B"

            Case Is > TB
                Formated = (bytes / KB / KB / KB / KB).ToString("0.00") & " Tb"

            Case Is > GB
                Formated = (bytes / KB / KB / KB).ToString("0.00") & " Gb"

            Case Is > MB
                Formated = (bytes / KB / KB).ToString("0.00") & " Mb"

            Case Is > KB
                Formated = (bytes / KB).ToString("0.00") & " Kb"

        End Select

        Return Formated

    End Function

    ''' <summary>
    ''' The Static baselines keep the previous counters between calls and are initialised once, from
    ''' the first call's counters. Example: BytesReceived goes from 10,000 to 12,048 with Label19 at
    ''' 8. Download is then 16,384 and shows "16 Kb", and Label16 grows by 2,048 bytes.
    ''' </summary>
    Private Sub BandwidthPerSec()
        Try


            ' SelectedItem is typed Object, so this call is late-bound; if the adapter has
            ' vanished, the exception ends the tick in the empty Catch.
            Dim NicStat As IPv4InterfaceStatistics = NICComboBox.SelectedItem.GetIPv4Statistics()
            Static Uploaded As Long = NicStat.BytesSent
            Static Downloaded As Long = NicStat.BytesReceived
            Dim Upload As Double
            Dim Download As Double
            Upload = (NicStat.BytesSent - Uploaded) * Val(Label19.Text)
            Download = (NicStat.BytesReceived - Downloaded) * Val(Label19.Text)



            If InitNicStats Then
                ' A negative delta means a counter went backwards. The baseline is set to the
                ' current counters and the tick returns.
                If Upload < 0 Or Download < 0 Then

                    'The connection was probably lost, so lets reset. 
                    DownloadLabel.Text = "0 B"
                    UploadLabel.Text = "0 B"
                    Uploaded = NicStat.BytesSent
                    Downloaded = NicStat.BytesReceived
                    Exit Sub
                End If

                ' Dividing by Label19 turns the rate back into bytes, so the totals stay in bytes
                ' whether bits or bytes are displayed.
                Label17.Text = Upload / Val(Label19.Text) + Val(Label17.Text)

                ' The formatted string is converted to a number for the comparison, so the peak
                ' keeps the largest rate to one decimal; Timer2, Timer1 and the unit menu reset
                ' it.
                If Format(Upload / (1024 * 1024), "0.0") > Val(upmx.Text) Then
                    upmx.Text = Format(Upload / (1024 * 1024), "0.0")

                End If


                Label16.Text = Download / Val(Label19.Text) + Val(Label16.Text)

                If Format(Download / (1024 * 1024), "0.0") > Val(dnmx.Text) Then
                    dnmx.Text = Format(Download / (1024 * 1024), "0.0")

                End If


                ' Values under 1024 are shown raw, under 1024 squared as rounded Kb, otherwise as
                ' rounded Mb; the suffix is the same in bit and byte mode.
                If Upload < 1024 Then
                    UploadLabel.Text = Upload & " B"
                End If

                If Upload >= 1024 And Upload < 1024 * 1024 Then
                    UploadLabel.Text = Format(Upload / 1024, "0") & " Kb"
                End If

                If Upload >= 1024 * 1024 Then
                    UploadLabel.Text = Format(Upload / (1024 * 1024), "0") & " Mb"
                End If

                If Download < 1024 Then
                    DownloadLabel.Text = Download & " B"
                End If

                If Download >= 1024 And Download < 1024 * 1024 Then
                    DownloadLabel.Text = Format(Download / 1024, "0") & " Kb"
                End If

                If Download >= 1024 * 1024 Then
                    DownloadLabel.Text = Format(Download / (1024 * 1024), "0") & " Mb"
                End If

            End If


            ' The baseline moves forward on every successful tick, including the first one after a
            ' selection.
            Uploaded = NicStat.BytesSent
            Downloaded = NicStat.BytesReceived
            Tex1.Text = Downloaded
            Tex2.Text = Uploaded
            ' Negative totals skip the total labels, and InitNicStats stays as it was.
            If Val(Label16.Text) < 0 Or Val(Label17.Text) < 0 Then
                Exit Sub

            End If

            TotalUploadLabel.Text = BytesConverter(Val(Label17.Text))
            TotalDLLabel.Text = BytesConverter(Val(Label16.Text))
            InitNicStats = True

        Catch ex As Exception

        End Try

    End Sub

    Private Sub BandwidthUpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandwidthUpdateTimer.Tick
        ' Sampling is skipped while no adapter is selected.
        If NICComboBox.SelectedIndex >= 0 Then
            BandwidthPerSec()
        End If
    End Sub

    Private Sub OnNetWorkChanged_Event(ByVal sender As Object, ByVal e As NetworkAvailabilityEventArgs)

        LoadNicComboBox()

    End Sub

    Private Sub OnNetworkAddrChanged_Event(ByVal sender As Object, ByVal e As System.EventArgs)

        LoadNicComboBox()

        ' After the list is rebuilt, the selected adapter's first unicast address is read on the
        ' UI thread when one exists.
        Me.Invoke(New MethodInvoker(Sub()
                                        If NICComboBox.SelectedIndex > -1 AndAlso DirectCast(NICComboBox.SelectedItem, NetworkInterface).GetIPProperties.UnicastAddresses.Count > 0 Then
                                            Dim localIp As String = DirectCast(NICComboBox.SelectedItem, NetworkInterface).GetIPProperties.UnicastAddresses(0).Address.ToString
                                        End If
                                    End Sub))
    End Sub

    Private Sub UpdateExtIpAddr()


    End Sub

    ''' <summary>
    ''' Invoke marshals the assignment onto the UI thread and blocks the calling thread until it
    ''' runs.
    ''' </summary>
    Private Sub UpdateLabelText(ByVal text As String, ByVal control As Windows.Forms.Control)

        Me.Invoke(New MethodInvoker(Sub()
                                        control.Text = text
                                    End Sub))

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Binding DataSource fills the list from NetTraffic, and the DisplayMember and ValueMember
        ' set in Load apply to it.
        NICComboBox.DataSource = NetworkBW.GetNetInterfaces

    End Sub

    Private Sub RefreshIpLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Try
            ' A new thread is started only once the previous one has finished; any exception is
            ' swallowed.
            If Not Thread.IsAlive Then
                Thread = New Thread(AddressOf UpdateExtIpAddr)
                Thread.IsBackground = True
                Thread.Start()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub RunAtStartupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunAtStartupToolStripMenuItem.Click
        Dim reg As RegistryKey
        ' The key is under HKEY_CURRENT_USER, which an ordinary user may write without
        ' administrator rights.
        reg = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
        reg.SetValue("NetTraffic.exe", Application.ExecutablePath)
        reg.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        Me.Close()
        End

    End Sub


    ''' <summary>
    ''' Starts the default browser's executable with the URL as its argument.
    ''' </summary>
    Shared Sub OpenWebsite(ByVal url As String)
        Dim BrowserPath = GetDefaultBrowserPath()
        Process.Start(BrowserPath, url)
    End Sub

    Private Shared Function GetDefaultBrowserPath() As String
        Dim urlAssociation As String = "http\shell\open\command"
        Dim browserPathKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(urlAssociation, False)
        ' Reads the default value of the http open command and takes the text between its first
        ' two quotes, e.g. "\"C:\Apps\b.exe\" \"%1\"" gives C:\Apps\b.exe; a command with no quote
        ' makes index 1 throw.
        Return CType(browserPathKey.GetValue(Nothing, Nothing), String).Split(""""c)(1)
    End Function

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Any failure while finding or starting the browser is ignored.
        On Error Resume Next
        OpenWebsite("")
    End Sub

    ''' <summary>
    ''' When disconnected, glgif is hidden and the rates and peaks are cleared; only a result of
    ''' exactly 1 shows glgif. Timer2 counts only while glgif is visible. A connected state with an
    ''' empty adapter text reloads the list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If InternetGetConnectedState(InternetConnectionIsConfigured, 0) = 0 Then
            glgif.Visible = False
            dnmx.Text = "0.0"
            upmx.Text = "0.0"
            DownloadLabel.Text = "0 B"
            UploadLabel.Text = "0 B"
        Else


            If InternetGetConnectedState(InternetConnectionIsConfigured, 0) = 1 Then
                glgif.Visible = True

            End If


        End If
        If glgif.Visible And NICComboBox.Text = "" Then
            LoadNicComboBox()
            If NICComboBox.Items.Count = 1 Then

                NICComboBox.SelectedIndex = 0
            End If

        End If
       
    End Sub


    ''' <summary>
    ''' Counts ticks while connected. Label5 wraps at 59 and clears the peaks, so each peak covers
    ''' 59 ticks. text9 is the elapsed count; e.g. 3725 splits into 1 hour, 2 minutes and 5 seconds,
    ''' shown as "01:02:05".
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If glgif.Visible = True Then
            Label5.Text = Val(Label5.Text) + 1

            If Label5.Text = "59" Then
                dnmx.Text = "0.0"
                upmx.Text = "0.0"
                Label5.Text = "0"
            End If

            text9.Text = Val(text9.Text) + 1

            mseconds = (Val(text9.Text))
            mhours = mseconds \ 3600
            mminutes = ((mseconds - (mhours * 3600)) \ 60)
            mseconds = (mseconds - ((mhours * 3600) + (mminutes * 60)))
            Label15.Text = Format(mhours, "00") & ":" & Format(mminutes, "00") & ":" & Format(mseconds, "00")

        End If

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Shell("rundll32.exe shell32.dll,Control_RunDLL inetcpl.cpl,,0", 5)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Opens the Internet Options control panel through rundll32.
        Shell("rundll32.exe shell32.dll,Control_RunDLL inetcpl.cpl,,0", 5)

    End Sub

    Private Sub DownloadLabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadLabel.TextChanged

    End Sub

    Private Sub UploadLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadLabel.Click

    End Sub

    Private Sub dnmx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dnmx.Click

    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Clears the session and lifetime totals, peaks and elapsed time, and rewrites ntdata.nft as
    ''' "0%%0". Label7 and Label8 become empty, and Val reads them as 0 at close. The static
    ''' baselines in BandwidthPerSec are untouched, so the next tick continues from the current
    ''' counters.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        On Error Resume Next

        Dim textw As New IO.StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ntdata.nft")
        text9.Text = "0"
        Label9.Text = "0.00"
        Label10.Text = "0.00"
        Label18.Text = "0.00"
        Tex1.Text = ""
        Tex2.Text = ""
        dnmx.Text = "0.0"
        upmx.Text = "0.0"
        Label7.Text = ""
        Label8.Text = ""
        Label16.Text = "0"
        Label17.Text = "0"
        TotalDLLabel.Text = "0 B"
        TotalUploadLabel.Text = "0 B"
        mseconds = "0"
        mminutes = "0"
        mhours = "0"
        Label15.Text = "00:00:00"


        textw.Write("0%%0")
        textw.Close()

    End Sub

    ''' <summary>
    ''' Records the chosen adapter name in the setting (SelectedIndexChanged saves it) and restarts
    ''' the sampling paused by the drop-down.
    ''' </summary>
    Private Sub NICComboBox_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NICComboBox.SelectionChangeCommitted
        If NICComboBox.GetItemText(NICComboBox.SelectedItem) <> "" And NICComboBox.GetItemText(NICComboBox.SelectedItem) <> Label11.Text Then

            My.Settings.LastAdapterSelected = NICComboBox.GetItemText(NICComboBox.SelectedItem)
        End If
        BandwidthUpdateTimer.Enabled = True
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripMenuItem1_DropDownOpened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.DropDownOpened

    End Sub

    ''' <summary>
    ''' Switches the rates to bits by setting the multiplier to 8; the peaks are cleared because
    ''' they were measured in the other unit.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        ToolStripMenuItem6.Text = "Bit *"
        ToolStripMenuItem7.Text = "Byte"
        Label19.Text = "8"
        upmx.Text = "0.0"
        dnmx.Text = "0.0"

    End Sub

    ''' <summary>
    ''' Switches back to bytes with a multiplier of 1 and clears the peaks for the same reason.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        ToolStripMenuItem6.Text = "Bit"
        ToolStripMenuItem7.Text = "Byte *"
        Label19.Text = "1"
        upmx.Text = "0.0"
        dnmx.Text = "0.0"

    End Sub
End Class
