Namespace NForms
''' <summary>
''' Form code that reads three values under the current user's ControlPanel\Sip registry key into
''' labels, and writes 0 to all three after a double confirmation.
''' </summary>
Public Class Suggwords
    ' private -----------------------------------------------------------------
    ' event handlers ----------------------------------------------------------
    Private Sub hOnFormLoad(ByVal iSender As Object, ByVal iEventArgs As System.EventArgs) Handles MyBase.Load
        ' Fills the value labels as soon as the form loads, so the "xxx" placeholders are never
        ' left showing.
        mInitValues()
    End Sub

    Private Sub hOnSuggwordsDisable(ByVal iSender As Object, ByVal iEventArgs As System.EventArgs) Handles wBtnNavigationDisable.Click
        ' Any answer other than Yes, including No and Cancel, returns before anything is written.
        If MsgBox("Do you want to change the registry settings?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Check") <> MsgBoxResult.Yes Then Return
        If MsgBox("Are you sure?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Check") <> MsgBoxResult.Yes Then Return

        ' Counts the writes that did not throw. For example, two successes out of three give "Only
        ' 2 items are set."
        Dim lSuccess As Integer = 0
        If Me.mSetValue("SuggAutoCorr", 0) Then lSuccess += 1
        If Me.mSetValue("SuggSpace", 0) Then lSuccess += 1
        If Me.mSetValue("SuggWords", 0) Then lSuccess += 1
        If lSuccess = 0 Then
            MsgBox("No items are set.", MsgBoxStyle.Critical)
        ElseIf lSuccess < 3 Then
            MsgBox("Only " & lSuccess & " items are set.", MsgBoxStyle.Exclamation)
        Else
            MsgBox("All items are set.", MsgBoxStyle.Information)
        End If

        ' Re-reads the key so the labels show what was actually stored after the writes.
        Me.mInitValues()
    End Sub

    Private Sub hOnNavigateBack(ByVal iSender As Object, ByVal iEventArgs As System.EventArgs) Handles wBtnBack.Click
        Me.mGoTo(Of Menu)()
    End Sub

    ' private methods ---------------------------------------------------------
    Private Sub mInitValues()
        Try
            ' Opened writable so that mSetValue can write through the same key. If the key is
            ' missing, this gives Nothing, and later reads and writes fail inside their own Try
            ' blocks. The key of an earlier call is closed first.
            If _registryHKCUControlPanelSip IsNot Nothing Then _registryHKCUControlPanelSip.Close()
            _registryHKCUControlPanelSip = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("ControlPanel\Sip", True)
        Catch ex As Exception
            MsgBox("Failed loading registry 'ControlPanel\Sip'.", MsgBoxStyle.Critical)
            Return
        End Try

        ' Each read yields Nothing when the value is absent or the read throws, and that label
        ' then shows "failed".
        Dim lSuggAutoCorr As Object = Me.mGetValue("SuggAutoCorr")
        Dim lSuggSpace As Object = Me.mGetValue("SuggSpace")
        Dim lSuggWords As Object = Me.mGetValue("SuggWords")

        Me.wLblSuggAutoCorrValue.Text = If(lSuggAutoCorr IsNot Nothing, lSuggAutoCorr.ToString(), "failed")
        Me.wLblSuggSpaceValue.Text = If(lSuggSpace IsNot Nothing, lSuggSpace.ToString(), "failed")
        Me.wLblSuggWordsValue.Text = If(lSuggWords IsNot Nothing, lSuggWords.ToString(), "failed")
    End Sub

    Private Function mGetValue(ByVal iName As String) As Object
        Dim lResult As Object = Nothing

        Try
            lResult = _registryHKCUControlPanelSip.GetValue(iName)
        Catch ex As Exception
        End Try

        Return lResult
    End Function

    ''' <summary>
    ''' Returns True only when SetValue completes without an exception; every exception is
    ''' swallowed.
    ''' </summary>
    Private Function mSetValue(ByVal iName As String, ByVal iValue As Integer) As Boolean
        Dim lResult As Boolean = False

        Try
            _registryHKCUControlPanelSip.SetValue(iName, iValue)
            lResult = True
        Catch ex As Exception
        End Try

        Return lResult
    End Function

    ''' <summary>
    ''' Shared by the read and write methods, and closed and replaced on every mInitValues call.
    ''' </summary>
    Private _registryHKCUControlPanelSip As Microsoft.Win32.RegistryKey 'HKEY_CURRENT_USER\ControlPanel\Sip
End Class
End Namespace
