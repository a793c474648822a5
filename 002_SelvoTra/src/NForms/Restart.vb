Imports System.Runtime.InteropServices
Namespace NForms
''' <summary>
''' Form that warm-boots the device, either from its button after the user confirms or straight from
''' Load when the start arguments ask for it.
''' </summary>
Public Class Restart

    '--------------------------------------------------------------------------------------------------
    ' Dll Imports
    '--------------------------------------------------------------------------------------------------
    <DllImport("coredll.dll", EntryPoint:="SetSystemPowerState", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function SetSystemPowerState( _
    <MarshalAs(UnmanagedType.VBByRefStr)> ByRef psState As String, _
    ByVal StateFlags As Integer, _
    ByVal Options As Integer) As Integer

    End Function

    '--------------------------------------------------------------------------------------------------
    ' Member variables
    '--------------------------------------------------------------------------------------------------
    Private Const POWER_FORCE As Integer = &H1000
    ''' <summary>
    ''' POWER_STATE_RESET selects a reset as the target power state, and POWER_FORCE asks for the
    ''' transition to happen without notifying running applications first.
    ''' </summary>
    Private Const POWER_STATE_RESET As Integer = &H800000


    '--------------------------------------------------------------------------------------------------
    ' EventHandler
    '--------------------------------------------------------------------------------------------------
    Private Sub hOnFormLoad(ByVal iSender As System.Object, _
                            ByVal iEventArgs As System.EventArgs) Handles MyBase.Load

        ' Runs during Load, so a requested warm-boot happens before the form is first shown.
        Me.mInitArguments()

    End Sub

    Private Sub hOnNavigationWarmboot(ByVal iSender As System.Object, _
                                 ByVal iEventArgs As System.EventArgs) Handles wBtnNavigationWarmboot.Click

        ' Disabling the button for the whole dialog and call keeps repeated taps from starting a
        ' second request.
        Me.wBtnNavigationWarmboot.Enabled = False

        Try

            ' Only Yes proceeds; No and Cancel both leave the device running.
            If MsgBox("Are you sure you want to warmboot?", MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "Check") = MsgBoxResult.Yes Then

                Me.mExecuteWarmboot()

            End If

        Catch aException As Exception

            MsgBox("Failed executing warmboot", MsgBoxStyle.Critical, "Error")

        End Try

        ' Reached after Yes, No, Cancel or a caught exception, so the button is always usable
        ' again.
        Me.wBtnNavigationWarmboot.Enabled = True

    End Sub

    Private Sub hOnNavigationBack(ByVal iSender As System.Object, _
                                  ByVal iEventArgs As System.EventArgs) Handles wBtnBack.Click

        Me.mGoTo(Of Menu)()

    End Sub

    '--------------------------------------------------------------------------------------------------
    ' Methods
    '--------------------------------------------------------------------------------------------------
    Private Sub mInitArguments()

        Try

            ' Lower-casing every argument makes the match case-insensitive, but an argument must
            ' still equal the whole switch text to count.
            Dim aArguments As String() = (From aArgument In Main.pArguments Select aArgument.ToLower).ToArray

            If aArguments.Contains("/execute:warmboot") Then

                Me.mExecuteWarmboot()

            End If

        Catch aException As Exception

            MsgBox("Failed executing warmboot", MsgBoxStyle.Critical, "Error")

        End Try

    End Sub

    Private Sub mExecuteWarmboot()

        Dim aResult As String = Nothing

        ' The integer result is not examined, so callers show their error message only when this
        ' call throws.
        SetSystemPowerState(aResult, POWER_STATE_RESET, POWER_FORCE)

    End Sub


End Class
End Namespace
