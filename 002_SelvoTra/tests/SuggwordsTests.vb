Imports Microsoft.Win32

''' <summary>
''' The Suggwords screen on HKEY_CURRENT_USER\ControlPanel\Sip.
''' </summary>
Public Class SuggwordsTests
    Inherits ProgramTests

    ''' <summary>
    ''' The three values under ControlPanel\Sip that the screen shows and sets, in the order of its
    ''' labels.
    ''' </summary>
    Private Shared ReadOnly _names() As String = {"SuggAutoCorr", "SuggSpace", "SuggWords"}

    ''' <summary>
    ''' Open removes the key and, unless iValue is Nothing, writes all three values as iValue before
    ''' opening the screen from a fresh start; Nothing leaves the key missing.
    ''' </summary>
    Private Shared Function Open(ByVal iValue As Object) As NForms.Suggwords
        Registry.CurrentUser.DeleteSubKeyTree("ControlPanel\Sip", False)
        If iValue IsNot Nothing Then
            Using lSip As RegistryKey = Registry.CurrentUser.CreateSubKey("ControlPanel\Sip")
                Array.ForEach(_names, Sub(q) lSip.SetValue(q, iValue))
            End Using
        End If
        Return Program.Open(Of NForms.Suggwords)(Function(q) q.wBtnMenuSuggwords)
    End Function

    ''' <summary>
    ''' The label texts are read on the UI thread, in the order of _names.
    ''' </summary>
    Private Shared Function Labels(ByVal iScreen As NForms.Suggwords) As String()
        Return Program.Invoke(Function() {iScreen.wLblSuggAutoCorrValue.Text, iScreen.wLblSuggSpaceValue.Text, iScreen.wLblSuggWordsValue.Text})
    End Function

    ''' <summary>
    ''' Stored expects the key to exist.
    ''' </summary>
    Private Shared Function Stored() As Object()
        Using lSip As RegistryKey = Registry.CurrentUser.OpenSubKey("ControlPanel\Sip")
            Return _names.Select(Function(q) lSip.GetValue(q)).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub DisableAfterTwoYesSetsAllThreeToZero()
        ' Values of 1 show as "1"; after two Yes answers all three are written as 0, in both the
        ' labels and the registry.
        Dim lScreen As NForms.Suggwords = Open(1)
        Assert.Equal({"1", "1", "1"}, Labels(lScreen))
        Program.Click(lScreen.wBtnNavigationDisable)
        Assert.Equal("Do you want to change the registry settings?", Program.Answer("Yes"))
        Assert.Equal("Are you sure?", Program.Answer("Yes"))
        Assert.Equal("All items are set.", Program.Answer("OK"))
        Assert.Equal({"0", "0", "0"}, Labels(lScreen))
        Assert.Equal(New Object() {0, 0, 0}, Stored())
    End Sub

    <Fact>
    Public Sub DisableAnsweredNoWritesNothing()
        Dim lScreen As NForms.Suggwords = Open(1)
        Program.Click(lScreen.wBtnNavigationDisable)
        ' Yes then No: the second question stops the write, so the labels and the registry keep 1.
        Program.Answer("Yes")
        Program.Answer("No")
        Assert.Equal({"1", "1", "1"}, Labels(lScreen))
        Assert.Equal(New Object() {1, 1, 1}, Stored())
    End Sub

    <Fact>
    Public Sub WithoutTheKeyNothingIsShownOrSet()
        ' Without the key every label shows "failed", and after both Yes answers the screen
        ' reports that no item was set.
        Dim lScreen As NForms.Suggwords = Open(Nothing)
        Assert.Equal({"failed", "failed", "failed"}, Labels(lScreen))
        Program.Click(lScreen.wBtnNavigationDisable)
        Program.Answer("Yes")
        Program.Answer("Yes")
        Assert.Equal("No items are set.", Program.Answer("OK"))
    End Sub

End Class
