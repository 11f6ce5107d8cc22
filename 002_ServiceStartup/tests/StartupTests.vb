' Runs the real ServiceStartup.exe on the display in DISPLAY (xvfb-run), with the stand-in for
' Windows' service control, and reads the service's state from the stand-in's folder.
Public Class StartupTests
    Implements IDisposable
    Shared ReadOnly Here As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory) ' …/tests/bin/<configuration>/net48
    Shared ReadOnly Services As String = Built("stubs/ServiceControl")
    ''' <summary>
    ''' xUnit creates a new instance for each test, so each test gets its own empty services folder.
    ''' </summary>
    ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ''' <summary>
    ''' The file's presence means the service is installed, and its text is the service's state.
    ''' </summary>
    ReadOnly StateFile As String = IO.Path.Combine(Folder, "MoveMan Live")
    Dim Program As Process

    Public Sub New()
        IO.Directory.CreateDirectory(Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Program.HasExited Then Program.Kill()
        IO.Directory.Delete(Folder, True)
    End Sub

    ''' <summary>The output folder of a project, built in the same configuration as these tests.</summary>
    Shared Function Built(project As String) As String
        ' Going five levels up from …/002_ServiceStartup/tests/bin/Debug/net48 reaches the root.
        ' For example, Built("stubs/ServiceControl") gives
        ' root/stubs/ServiceControl/bin/Debug/net48.
        Return IO.Path.Combine(Here.Parent.Parent.Parent.Parent.Parent.FullName, project, "bin", Here.Parent.Name, Here.Name)
    End Function

    Sub Run(argument As String)
        Dim start As New ProcessStartInfo("mono", """" & IO.Path.Combine(Built("002_ServiceStartup/src"), "ServiceStartup.exe") & """ " & argument) With {.UseShellExecute = False, .WorkingDirectory = Folder}
        start.EnvironmentVariables("STANDIN_SERVICES_DIR") = Folder
        start.EnvironmentVariables("MONO_PATH") = Services
        start.EnvironmentVariables("PATH") = Services & IO.Path.PathSeparator & start.EnvironmentVariables("PATH")
        Program = Process.Start(start)
    End Sub

    Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        ' Checks up to 60 times, one second apart, so slow startups under mono still pass.
        For tries = 1 To 60
            If condition() Then Return True
            Threading.Thread.Sleep(1000)
        Next
        Return False
    End Function

    ''' <summary>Presses Enter on the message box until the program closes, or gives up.</summary>
    Function DismissUntilClosed(tries As Integer) As Boolean
        For i = 1 To tries
            ' xdotool sends Return to the focused window on DISPLAY. WaitForExit(1000) then
            ' reports whether the program closed within a second.
            Process.Start("xdotool", "key Return").WaitForExit()
            If Program.WaitForExit(1000) Then Return True
        Next
        Return False
    End Function

    <Fact> Sub NoArgumentStartsTheServiceAndStaysOpen()
        IO.File.WriteAllText(StateFile, "Stopped")
        Run("")
        Assert.True(WaitFor(Function() IO.File.ReadAllText(StateFile) = "Running"))
        ' After three presses the program is expected to still be running.
        Assert.False(DismissUntilClosed(3))
    End Sub

    <Fact> Sub SlashSStopsTheService()
        IO.File.WriteAllText(StateFile, "Running")
        Run("/s")
        Assert.True(WaitFor(Function() IO.File.ReadAllText(StateFile) = "Stopped"))
    End Sub

    <Fact> Sub SlashUUninstallsTheService()
        IO.File.WriteAllText(StateFile, "Stopped")
        Run("/u")
        ' Uninstalling deletes the state file, so its absence is the check.
        Assert.True(WaitFor(Function() Not IO.File.Exists(StateFile)))
    End Sub

    <Fact> Sub ServiceNotInstalledLeavesTheWindowOpen()
        Run("")
        Assert.False(DismissUntilClosed(5))
    End Sub

    <Fact> Sub StartingARunningServiceShowsTheErrorAndCloses()
        IO.File.WriteAllText(StateFile, "Running")
        Run("")
        Assert.True(DismissUntilClosed(60))
        ' The failed start must leave the service state untouched.
        Assert.Equal("Running", IO.File.ReadAllText(StateFile))
    End Sub
End Class
