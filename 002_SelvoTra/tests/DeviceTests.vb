Imports Microsoft.WindowsCE.Forms

''' <summary>
''' Job 9: the Device screen.
''' </summary>
Public Class DeviceTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Program.Stop()
    End Sub

    <Fact>
    Public Sub DeviceShowsThePlatformAndTheOrientation()
        Program.Click(Program.Start().wBtnMenuDevice)
        Dim lDevice As NForms.Device = Program.Shown(Of NForms.Device)()
        Assert.Equal(SystemSettings.Platform.ToString(), lDevice.wLblInfoPlatformValue.Text)
        Assert.Equal(SystemSettings.ScreenOrientation.ToString(), lDevice.wLblInfoOrientationValue.Text)
    End Sub

End Class
