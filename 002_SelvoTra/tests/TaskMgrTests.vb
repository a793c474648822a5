''' <summary>
''' The Task manager screen on the toolhelp and coredll stand-ins.
''' </summary>
Public Class TaskMgrTests
    Inherits ProgramTests

    <Fact>
    Public Sub RefreshListsAStartedProcessAndKillEndsIt()
        ' A real sleep process is started after the screen opens, so only Refresh can bring it
        ' into the list.
        Dim lScreen As NForms.TaskMgr = Program.Open(Of NForms.TaskMgr)(Function(q) q.wBtnMenuTaskMgr)
        Using lProcess As Process = Process.Start(New ProcessStartInfo("sleep", "300") With {.UseShellExecute = False})
            Program.Click(lScreen.wBtnNavigateRefresh)
            Dim lItem As CFScript.PInvoke.ProcessInfo = Nothing
            ' Until waits for Refresh to fill the list on the UI thread; the item is matched by
            ' pid, and its text is the process name.
            Program.Until(Function()
                              lItem = lScreen.wLstProcesses.Items.OfType(Of CFScript.PInvoke.ProcessInfo)().FirstOrDefault(Function(q) q.Pid.ToUInt32() = lProcess.Id)
                              Return lItem IsNot Nothing
                          End Function, "the process in the list")
            Assert.Equal("sleep", lItem.ToString())
            Program.Invoke(Sub() lScreen.wLstProcesses.SelectedItem = lItem)
            ' Kill on the selected item must report success, and the process must end within 10
            ' seconds.
            Program.Click(lScreen.wBtnNavigateKill)
            Assert.Equal("Process is closed", Program.Answer("OK"))
            Assert.True(lProcess.WaitForExit(10000))
        End Using
    End Sub

    <Fact>
    Public Sub KillWithoutASelectionSaysSo()
        ' Kill with nothing selected only shows a message.
        Program.Click(Program.Open(Of NForms.TaskMgr)(Function(q) q.wBtnMenuTaskMgr).wBtnNavigateKill)
        Assert.Equal("No process selected", Program.Answer("OK"))
    End Sub

End Class
