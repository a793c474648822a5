''' <summary>
''' The Language screen on the coredll stand-in's locale.
''' </summary>
Public Class LanguageTests
    Inherits ProgramTests

    <Fact>
    Public Sub LoadSelectsTheDeviceLocaleAndSaveSetsAnother()
        ' The locale file is written before the start, so loading the screen reads 1031 as the
        ' device locale and selects its list item.
        IO.File.WriteAllText(LocaleFile, "1031")
        Dim lScreen As NForms.Language = Program.Open(Of NForms.Language)(Function(q) q.wBtnMenuLanguage)
        Assert.Equal("German - Germany", Program.Invoke(Function() lScreen.wLstLanguageValue.Text))
        ' The item is picked by LCID rather than by index, so the list's order does not matter;
        ' Save must then write 1036 back to the file.
        Program.Invoke(Sub() lScreen.wLstLanguageValue.SelectedItem = lScreen.wLstLanguageValue.Items.OfType(Of NForms.Language.SLanguage)().Single(Function(q) q.LCID = 1036))
        Program.Click(lScreen.wBtnNavigationSave)
        Assert.Equal("Language is set to 'French - France'.", Program.Answer("OK"))
        Assert.Equal("1036", IO.File.ReadAllText(LocaleFile).Trim())
    End Sub

    <Fact>
    Public Sub SaveWithoutASelectionOrALocaleKeptSaysSo()
        Dim lScreen As NForms.Language = Program.Open(Of NForms.Language)(Function(q) q.wBtnMenuLanguage)
        ' An index of -1 clears the selection, so Save only reports this and sets nothing.
        Program.Invoke(Sub() lScreen.wLstLanguageValue.SelectedIndex = -1)
        Program.Click(lScreen.wBtnNavigationSave)
        Assert.Equal("No item selected", Program.Answer("OK"))

        ' SetUserDefaultLCID answers False: the stand-in can't keep the locale.
        Program.Invoke(Sub() lScreen.wLstLanguageValue.SelectedIndex = 0)
        ' Pointing the locale file into a folder that does not exist makes the save fail; Finally
        ' restores the path so later tests read and write LocaleFile again.
        Environment.SetEnvironmentVariable("COREDLL_LCID_FILE", IO.Path.Combine(Temp, "missing", "lcid"))
        Try
            Program.Click(lScreen.wBtnNavigationSave)
            Assert.Equal("Failed to set language", Program.Answer("OK"))
        Finally
            Environment.SetEnvironmentVariable("COREDLL_LCID_FILE", LocaleFile)
        End Try
    End Sub

End Class
