''' <summary>
''' Job 11: the Language screen on the coredll stand-in's locale.
''' </summary>
Public Class LanguageTests
    Inherits ProgramTests

    <Fact>
    Public Sub LoadSelectsTheDeviceLocaleAndSaveSetsAnother()
        IO.File.WriteAllText(LocaleFile, "1031")
        Dim lScreen As NForms.Language = Program.Open(Of NForms.Language)(Function(q) q.wBtnMenuLanguage)
        Assert.Equal("German - Germany", Program.Invoke(Function() lScreen.wLstLanguageValue.Text))
        Program.Invoke(Sub() lScreen.wLstLanguageValue.SelectedItem = lScreen.wLstLanguageValue.Items.OfType(Of NForms.Language.SLanguage)().Single(Function(q) q.LCID = 1036))
        Program.Click(lScreen.wBtnNavigationSave)
        Assert.Equal("Language is set to 'French - France'.", Program.Answer("OK"))
        Assert.Equal("1036", IO.File.ReadAllText(LocaleFile).Trim())
    End Sub

    <Fact>
    Public Sub SaveWithoutASelectionSaysSo()
        Dim lScreen As NForms.Language = Program.Open(Of NForms.Language)(Function(q) q.wBtnMenuLanguage)
        Program.Invoke(Sub() lScreen.wLstLanguageValue.SelectedIndex = -1)
        Program.Click(lScreen.wBtnNavigationSave)
        Assert.Equal("No item selected", Program.Answer("OK"))
    End Sub

End Class
