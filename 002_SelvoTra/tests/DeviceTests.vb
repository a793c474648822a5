Imports Microsoft.WindowsCE.Forms

''' <summary>
''' The Device screen.
''' </summary>
Public Class DeviceTests
    Inherits ProgramTests

    <Fact>
    Public Sub DeviceShowsThePlatformAndTheOrientation()
        ' The labels must show the same platform and orientation text that SystemSettings gives
        ' the test itself, read once the Device screen is open.
        Dim lDevice As NForms.Device = Program.Open(Of NForms.Device)(Function(q) q.wBtnMenuDevice)
        Assert.Equal(SystemSettings.Platform.ToString(), lDevice.wLblInfoPlatformValue.Text)
        Assert.Equal(SystemSettings.ScreenOrientation.ToString(), lDevice.wLblInfoOrientationValue.Text)
    End Sub

End Class
