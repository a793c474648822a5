Namespace NForms
''' <summary>
''' Shows the running processes in a list box and lets the user end one of them. Load, Refresh and
''' Kill all go through mUpdateProcesses, which clears the list and refills it with ProcessInfo
''' objects, so the selected item can be cast back and killed directly. Kill reloads the list
''' whether it worked, failed or nothing was selected.
''' </summary>
Public Class TaskMgr

#Region "Events"

    Private Sub hOnFormLoad(ByVal iSender As System.Object, ByVal iEventArgs As System.EventArgs) Handles MyBase.Load

        Call mUpdateProcesses()

    End Sub

    Private Sub hOnNavigateRefresh(ByVal iSender As System.Object, ByVal iEventArgs As System.EventArgs) Handles wBtnNavigateRefresh.Click

        ' ↓

        Me.wBtnNavigateRefresh.Enabled = False

        ' The button stays disabled during the reload so a second tap cannot start another one,
        ' and mUpdateProcesses catches its own errors.
        Call mUpdateProcesses()

        Me.wBtnNavigateRefresh.Enabled = True

        ' ↑

    End Sub

    Private Sub hOnNavigateKill(ByVal iSender As System.Object, ByVal iEventArgs As System.EventArgs) Handles wBtnNavigateKill.Click

        ' ↓

        Me.wBtnNavigateKill.Enabled = False

        Try

            If Me.wLstProcesses.SelectedItem Is Nothing Then

                MsgBox("No process selected", MsgBoxStyle.Critical, "Failed")

            Else

                ' The cast holds because mUpdateProcesses adds only ProcessInfo items to the list.
                Dim lProcess As CFScript.PInvoke.ProcessInfo = DirectCast(Me.wLstProcesses.SelectedItem, CFScript.PInvoke.ProcessInfo)

                lProcess.Kill()

                MsgBox("Process is closed", MsgBoxStyle.Information, "Ok")

            End If

        Catch iException As Exception

            MsgBox("Failed to kill process", MsgBoxStyle.Critical, "Failed")

        End Try

        ' Sits outside the Try so the list is reloaded after success and failure alike.
        Call mUpdateProcesses()

        Me.wBtnNavigateKill.Enabled = True

        ' ↑

    End Sub

    Private Sub hOnNavigateBack(ByVal iSender As System.Object, ByVal iEventArgs As System.EventArgs) Handles wBtnBack.Click

        Call Me.mGoTo(Of Menu)()

    End Sub

#End Region

#Region "Methods"
    Private Sub mUpdateProcesses()

        Try

            Me.wLstProcesses.Items.Clear()

            For Each lProcess As CFScript.PInvoke.ProcessInfo In CFScript.PInvoke.ProcessCE.GetProcesses

                Me.wLstProcesses.Items.Add(lProcess)

            Next

        Catch iException As Exception

            MsgBox("Failed to load processes", MsgBoxStyle.Critical, "Failed")

        End Try

    End Sub

#End Region

End Class
End Namespace
