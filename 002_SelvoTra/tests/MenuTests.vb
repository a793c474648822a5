Imports System.Reflection

''' <summary>
''' The start, its arguments, the menu and Exit.
''' </summary>
Public Class MenuTests
    Inherits ProgramTests

    <Fact>
    Public Sub StartShowsTheMenuWithTheVersionInItsTitle()
        ' The program starts from its own folder, where the domain's name is the file of the exe.
        Dim lFolder As String = IO.Directory.CreateDirectory(IO.Path.Combine(Temp, "exe")).FullName
        ' The assembly is copied under the domain's friendly name, so the program finds its exe,
        ' and the version in it, in the current folder.
        IO.File.Copy(GetType(Menu).Assembly.Location, IO.Path.Combine(lFolder, AppDomain.CurrentDomain.FriendlyName))
        Dim lCurrent As String = Environment.CurrentDirectory
        ' The current folder is restored in Finally because every later test runs in the same
        ' process.
        Environment.CurrentDirectory = lFolder
        Try
            Dim lMenu As Menu = Program.Start()
            ' The title must carry the assembly's informational version inside "(v." and ")";
            ' Until waits because the title may be set after the menu is shown.
            Dim lVersion As String = GetType(Menu).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion
            Program.Until(Function() lMenu.wLblTitle.Text = "Fabrikam Group (v." & lVersion & ")", "the version")
        Finally
            Environment.CurrentDirectory = lCurrent
        End Try
    End Sub

    <Fact>
    Public Sub TabArgumentsOpenTheirScreensInAnyCase()
        ' The argument keys and values differ in case, and each of the three screens must still be
        ' shown.
        Program.Start("/tab:suggwords", "/TAB:TASKMGR", "/Tab:Restart")
        Program.Shown(Of NForms.Suggwords)()
        Program.Shown(Of NForms.TaskMgr)()
        Program.Shown(Of NForms.Restart)()
    End Sub

    <Fact>
    Public Sub EachButtonOpensItsScreenAndBackReturnsToTheSameMenu()
        Dim lMenu As Menu = Program.Start()
        Dim lScreens As New Dictionary(Of Button, Type) From {
            {lMenu.wBtnMenuSuggwords, GetType(NForms.Suggwords)}, {lMenu.wBtnMenuTaskMgr, GetType(NForms.TaskMgr)},
            {lMenu.wBtnMenuRestart, GetType(NForms.Restart)}, {lMenu.wBtnMenuNetwork, GetType(NForms.Network)},
            {lMenu.wBtnMenuDevice, GetType(NForms.Device)}, {lMenu.wBtnMenuBrowser, GetType(NForms.Browser)},
            {lMenu.wBtnMenuLanguage, GetType(NForms.Language)}}
        ' Each button must hide the menu and show a visible form of its type that holds the focus;
        ' that form's wBtnBack, found anywhere among its controls, must then hide it and show the
        ' menu again.
        For Each lScreen As KeyValuePair(Of Button, Type) In lScreens
            Program.Click(lScreen.Key)
            Dim lForm As Form = Nothing
            Program.Until(Function()
                              lForm = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(q) q.Visible AndAlso q.GetType() Is lScreen.Value)
                              Return lForm IsNot Nothing AndAlso Not lMenu.Visible AndAlso lForm.ContainsFocus
                          End Function, lScreen.Value.Name & " with the focus")
            Program.Click(DirectCast(lForm.Controls.Find("wBtnBack", True).Single(), Button))
            Program.Until(Function() lMenu.Visible AndAlso Not lForm.Visible, "the menu")
        Next
        ' After all seven round trips the shown menu must be the very instance from the start, not
        ' a new one.
        Assert.Same(lMenu, Program.Shown(Of Menu)())
    End Sub

    <Fact>
    Public Sub ExitAsksAndOnlyYesEndsTheProgram()
        Dim lMenu As Menu = Program.Start()
        Program.Click(lMenu.wBtnMenuExit)
        ' No keeps the menu open; only Yes lets Main.g return and closes the menu.
        Assert.Equal("Are you sure?", Program.Answer("No"))
        Assert.False(lMenu.pClosed)
        Program.Click(lMenu.wBtnMenuExit)
        Assert.Equal("Are you sure?", Program.Answer("Yes"))
        Assert.True(Program.Ended())
        Assert.True(lMenu.pClosed)
    End Sub

End Class
