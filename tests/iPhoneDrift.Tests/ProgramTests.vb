''' <summary>
''' The program started as its users start it, in a process of its own with a settings store of
''' its own, and clicked with xdotool: the paths that end the process.
''' </summary>
Public Class ProgramTests
    Private ReadOnly store As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    Private Function Launch(Optional ByVal engine As Boolean = True) As Process
        Dim info As New ProcessStartInfo("mono", """" & GetType(Form1).Assembly.Location & """") With {.UseShellExecute = False}
        info.EnvironmentVariables("XDG_DATA_HOME") = store
        If Not engine Then info.EnvironmentVariables.Remove("MONO_BROWSER_ENGINE")
        Return Process.Start(info)
    End Function

    Private Shared Function Xdo(ByVal arguments As String) As String
        Dim info As New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using run = Process.Start(info)
            Dim output = run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Return output
        End Using
    End Function

    Private Shared Function FirstWindow(ByVal title As String) As String
        Return Xdo("search --sync --onlyvisible --name """ & title & """").Split({ChrW(10)}, StringSplitOptions.RemoveEmptyEntries).First()
    End Function

    ''' <summary>Clicks a point of the window given in the designer's pixels (the form is scaled to its font).</summary>
    Private Shared Sub ClickWindow(ByVal title As String, ByVal designWidth As Integer, ByVal x As Integer, ByVal y As Integer)
        Dim shape = Xdo("getwindowgeometry --shell " & FirstWindow(title))
        Dim value = Function(name As String) CInt(Text.RegularExpressions.Regex.Match(shape, name & "=(\d+)").Groups(1).Value)
        Dim scale = value("WIDTH") / designWidth
        Threading.Thread.Sleep(1000)
        Xdo("mousemove " & CInt(value("X") + x * scale) & " " & CInt(value("Y") + y * scale) & " click 1")
    End Sub

    ''' <summary>The first start writes the store; its values are edited as a test's own.</summary>
    Private Function PreparedStore(Optional ByVal firstRun As Boolean = False) As String
        ' The test run's own windows are closed first, so that only the program's are searched.
        Reset()
        Dim first = Launch(engine:=False)
        Dim config As String = Nothing
        Pump(Function()
                 config = IO.Directory.GetFiles(store, "user.config", IO.SearchOption.AllDirectories).FirstOrDefault()
                 Return config IsNot Nothing AndAlso IO.File.ReadAllText(config).Contains("ToolbarDownloadURL")
             End Function, 20)
        first.Kill()
        first.WaitForExit()
        Dim text = IO.File.ReadAllText(config)
        text = text.Replace("http://www.cnn.com", Site & "/a").Replace("http://127.0.0.1/MSNToolbarSetup.exe", Site & "/setup.exe")
        IO.File.WriteAllText(config, If(firstRun, text.Replace("<value>True</value>", "<value>False</value>"), text))
        Return text
    End Function

    <Fact>
    Public Sub FirstStart_SavesEverySettingWithItsValue()
        Dim text = PreparedStore()
        For Each setting In {"HomePage", "UserAgent", "SearchProviderName", "UsedBookmarks", "Bookmark1", "Bookmark4"}
            Assert.Matches("name=""" & setting & """ serializeAs=""String"">\s*<value>[^<\s]", text)
        Next
    End Sub

    <Fact>
    Public Sub CloseButton_EndsTheProgram()
        PreparedStore()
        Using program = Launch()
            ClickWindow("iPhone Drift", 427, 395 + 3 + 11, 16 + 1 + 11)
            Assert.True(program.WaitForExit(10000))
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub WindowClose_WithNoDownload_EndsTheProgram()
        PreparedStore()
        Using program = Launch()
            Process.Start("wmctrl", "-i -c " & FirstWindow("iPhone Drift")).WaitForExit()
            Assert.True(program.WaitForExit(10000))
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub CloseDuringDownload_EndsWhenDownloadFinishes()
        PreparedStore(firstRun:=True)
        SetupGate.Reset()
        Using program = Launch()
            ClickWindow("MSN Toolbar", 280, 12 + 60, 84 + 20)
            ' The window manager asks Form1 to close, as its close button in a task bar does.
            Process.Start("wmctrl", "-i -c " & FirstWindow("iPhone Drift")).WaitForExit()
            Assert.False(program.WaitForExit(2000))
            Assert.Equal("", Xdo("search --onlyvisible --name ""iPhone Drift""").Trim())
            SetupGate.Set()
            Assert.True(program.WaitForExit(10000))
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub
End Class
