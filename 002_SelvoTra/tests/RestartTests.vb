''' <summary>
''' The Restart screen, with the /execute:warmboot argument, on the coredll stand-in.
''' </summary>
Public Class RestartTests
    Inherits ProgramTests

    <Fact>
    Public Sub WarmbootArgumentWarmBootsTheDeviceAtStart()
        ' The warmboot argument runs in a separate mono process from the assembly's folder, since
        ' a reset would end the test's own program; the argument is given in capitals.
        Dim lStart As New ProcessStartInfo("mono", "SelvoTra.exe /tab:restart /EXECUTE:WARMBOOT") With {
            .UseShellExecute = False, .RedirectStandardError = True,
            .WorkingDirectory = IO.Path.GetDirectoryName(GetType(Menu).Assembly.Location)}
        Using lProgram As Process = Process.Start(lStart)
            ' Standard error is read while waiting, so a full pipe can't block the program; a
            ' process still running after 30 seconds is killed before its output is checked.
            Dim lError As Task(Of String) = lProgram.StandardError.ReadToEndAsync()
            If Not lProgram.WaitForExit(30000) Then
                lProgram.Kill()
            End If
            Assert.Contains("SetSystemPowerState(POWER_STATE_RESET)", lError.Result)
        End Using
    End Sub

    <Fact>
    Public Sub WarmbootAnsweredNoLeavesTheDeviceRunning()
        Dim lMenu As Menu = Program.Start()
        Program.Click(lMenu.wBtnMenuRestart)
        Dim lScreen As NForms.Restart = Program.Shown(Of NForms.Restart)()
        Program.Click(lScreen.wBtnNavigationWarmboot)
        ' Answering No leaves the Warmboot button enabled and the menu open.
        Assert.Equal("Are you sure you want to warmboot?", Program.Answer("No"))
        Assert.True(lScreen.wBtnNavigationWarmboot.Enabled)
        Assert.False(lMenu.pClosed)
    End Sub

End Class
