<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens mainForm as the program does, on a temporary ApplicationData folder, and runs the
''' program itself as a child process in a network namespace, driven with xdotool.
''' </summary>
Public Module Harness

    Public Function NewAppData() As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", folder)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", folder)
        Return folder
    End Function

    ''' <summary>Shows a new mainForm. The forms of earlier tests are hidden, never closed:
    ''' closing ends the process.</summary>
    Public Function Open() As mainForm
        HideForms()
        Dim form As New mainForm
        form.Show()
        Pump(0.2)
        Return form
    End Function

    Private Sub HideForms()
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Hide()
        Next
        Pump(0.2)
    End Sub

    ''' <summary>Runs the message loop, and so the form's timers, until the condition holds or
    ''' the seconds have passed.</summary>
    Public Function Pump(ByVal seconds As Double, Optional ByVal condition As Func(Of Boolean) = Nothing) As Boolean
        Dim until = Date.Now.AddSeconds(seconds)
        Do While Date.Now < until
            Application.DoEvents()
            If condition IsNot Nothing AndAlso condition() Then Return True
            Threading.Thread.Sleep(20)
        Loop
        Return False
    End Function

    Public Function Sh(ByVal command As String) As String
        Dim run As New ProcessStartInfo("bash", "-c """ & command & """")
        run.UseShellExecute = False
        run.RedirectStandardOutput = True
        Dim p = Process.Start(run)
        Dim output = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    ''' <summary>Starts NetTraffic.exe in the network namespace, on its own ApplicationData
    ''' and settings folder, and waits for its window and its first sample.</summary>
    Public Function StartInNamespace(ByVal ns As String, ByVal folder As String) As Process
        HideForms()
        Dim exe = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, _
                                                      "../../../../src/bin/Debug/net48/NetTraffic.exe"))
        Dim run As New ProcessStartInfo("ip", "netns exec " & ns & " mono " & exe)
        run.UseShellExecute = False
        run.EnvironmentVariables("XDG_CONFIG_HOME") = folder
        run.EnvironmentVariables("XDG_DATA_HOME") = folder
        Dim child = Process.Start(run)
        Assert.NotEqual("", WaitForWindow("^Net Traffic$"))
        Threading.Thread.Sleep(1500)
        Return child
    End Function

    ''' <summary>Mono names each control's window after its text, so a label's text is found
    ''' by the name of a visible window.</summary>
    Public Function WaitForWindow(ByVal name As String, Optional ByVal seconds As Integer = 20) As String
        Return Sh("timeout " & seconds & " xdotool search --sync --onlyvisible --name '" & name & "' | head -1")
    End Function

    ''' <summary>Clicks Options, then Exit, in the window.</summary>
    Public Sub ClickExit(ByVal window As String)
        Sh("xdotool mousemove --window " & window & " 44 12 click 1 sleep 1 mousemove --window " & window & " 74 146 click 1")
    End Sub

End Module
