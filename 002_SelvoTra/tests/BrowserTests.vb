Imports System.Net

''' <summary>
''' The Browser screen and its certificate policy.
''' </summary>
Public Class BrowserTests
    Inherits ProgramTests

    ''' <summary>
    ''' Check opens the Browser screen from a fresh start, types the address on the UI thread and
    ''' clicks Check without waiting, so the caller can then answer a message box or wait for the
    ''' check to end.
    ''' </summary>
    Private Shared Function Check(ByVal iAddress As String) As NForms.Browser
        Dim lScreen As NForms.Browser = Program.Open(Of NForms.Browser)(Function(q) q.wBtnMenuBrowser)
        Program.Invoke(Sub() lScreen.wTxtBrowseAddress.Text = iAddress)
        Program.Click(lScreen.wBtnBrowseCheck)
        Return lScreen
    End Function

    <Fact>
    Public Sub CheckFetchesThePage()
        ' A listener bound to port 0 lets the system pick a free port, and it is stopped at once
        ' so that HttpListener can take that port for the page.
        Dim lPort As Integer
        Dim lFree As New Sockets.TcpListener(IPAddress.Loopback, 0)
        lFree.Start()
        lPort = DirectCast(lFree.LocalEndpoint, IPEndPoint).Port
        lFree.Stop()
        Using lServer As New HttpListener()
            lServer.Prefixes.Add("http://127.0.0.1:" & lPort & "/")
            lServer.Start()
            ' The request is awaited before the click, so the screen's fetch is the first context
            ' the server receives.
            Dim lRequest = lServer.GetContextAsync()
            Dim lScreen As NForms.Browser = Check("http://127.0.0.1:" & lPort & "/page")
            Assert.True(lRequest.Wait(10000), "no request reached the server")
            Assert.Equal("/page", lRequest.Result.Request.Url.AbsolutePath)
            Dim lPage() As Byte = Text.Encoding.UTF8.GetBytes("<html><body>page</body></html>")
            lRequest.Result.Response.OutputStream.Write(lPage, 0, lPage.Length)
            lRequest.Result.Response.Close()
            ' The Check button is enabled again when the check ends, and no message box then means
            ' the page was fetched without error.
            Program.Until(Function() lScreen.wBtnBrowseCheck.Enabled, "the check to end")
            Assert.Null(Program.Box())
        End Using
    End Sub

    <Fact>
    Public Sub CheckOfNoAddressFails()
        ' "no address" is not a URI, so the check fails with a message and the button comes back
        ' enabled.
        Dim lScreen As NForms.Browser = Check("no address")
        Assert.Equal("Failed checking", Program.Answer("OK"))
        Program.Until(Function() lScreen.wBtnBrowseCheck.Enabled, "the check to end")
    End Sub

    <Fact>
    Public Sub CertificatePolicyRefusesACertificateWithAProblem()
        Dim lPolicy As New NControls.CertificatePolicy()
        ' The policy accepts a result of 0 and refuses a nonzero problem code, whatever
        ' certificate or request it is given.
        Assert.True(lPolicy.CheckValidationResult(Nothing, Nothing, Nothing, 0))
        Assert.False(lPolicy.CheckValidationResult(Nothing, Nothing, Nothing, &H800B0101))
    End Sub

End Class
