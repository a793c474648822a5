Imports System.Net
Imports Microsoft.Win32

''' <summary>
''' The Network screen, with the USB driver of HKEY_LOCAL_MACHINE\Drivers\USB\FunctionDrivers.
''' </summary>
Public Class NetworkTests
    Inherits ProgramTests

    ''' <summary>
    ''' The key lies under HKEY_LOCAL_MACHINE, which the base class moves into the test's temporary
    ''' machine store.
    ''' </summary>
    Private Const _key As String = "Drivers\USB\FunctionDrivers"

    ''' <summary>
    ''' Driver reads the value the screen wrote and expects the key to exist.
    ''' </summary>
    Private Shared Function Driver() As Object
        Using lKey As RegistryKey = Registry.LocalMachine.OpenSubKey(_key)
            Return lKey.GetValue("DefaultClientDriver")
        End Using
    End Function

    <Fact>
    Public Sub ShowsTheHostAndSwitchesTheUsbDriver()
        ' RNDIS is stored before the screen opens, so the screen must offer only the switch to
        ' serial.
        Using lKey As RegistryKey = Registry.LocalMachine.CreateSubKey(_key)
            lKey.SetValue("DefaultClientDriver", "RNDIS")
        End Using
        Dim lScreen As NForms.Network = Program.Open(Of NForms.Network)(Function(q) q.wBtnMenuNetwork)
        Assert.Equal(Dns.GetHostName(), lScreen.wLblInfoHostnameValue.Text)
        For Each lAddress As IPAddress In Dns.GetHostAddresses(Dns.GetHostName())
            ' Each address of the host must appear in the address label followed by a line break.
            Assert.Contains(lAddress.ToString() & vbCrLf, lScreen.wLblInfoIPAddressValue.Text)
        Next
        Assert.True(lScreen.wBtnInfoUsbSerial.Enabled)
        Assert.False(lScreen.wBtnInfoUsbRndis.Enabled)

        ' Switching to serial shows a message about the cradle, writes Serial_Class and swaps
        ' which button is enabled; switching back writes RNDIS and swaps them again.
        Program.Click(lScreen.wBtnInfoUsbSerial)
        Assert.StartsWith("If the device is on the cradle", Program.Answer("OK"))
        Assert.Equal("Serial_Class", Driver())
        Assert.False(lScreen.wBtnInfoUsbSerial.Enabled)
        Assert.True(lScreen.wBtnInfoUsbRndis.Enabled)

        Program.Click(lScreen.wBtnInfoUsbRndis)
        Program.Answer("OK")
        Assert.Equal("RNDIS", Driver())
        Assert.True(lScreen.wBtnInfoUsbSerial.Enabled)
        Assert.False(lScreen.wBtnInfoUsbRndis.Enabled)
    End Sub

    <Fact>
    Public Sub WithoutTheValueOrTheKeyTheDriverIsNotSet()
        ' An empty key with no value leaves both buttons enabled, as neither driver is recognised
        ' as set.
        Registry.LocalMachine.DeleteSubKeyTree(_key, False)
        Registry.LocalMachine.CreateSubKey(_key).Close()
        Dim lScreen As NForms.Network = Program.Open(Of NForms.Network)(Function(q) q.wBtnMenuNetwork)
        Assert.True(lScreen.wBtnInfoUsbSerial.Enabled)
        Assert.True(lScreen.wBtnInfoUsbRndis.Enabled)

        ' Deleting the key after the screen has opened makes the switch fail; two message boxes
        ' follow, and the key must not be created again.
        Registry.LocalMachine.DeleteSubKeyTree(_key)
        Program.Click(lScreen.wBtnInfoUsbSerial)
        Assert.Equal("Failed to set USB to SERIAL_CLASS.", Program.Answer("OK"))
        Program.Answer("OK")
        Assert.Null(Registry.LocalMachine.OpenSubKey(_key))
    End Sub

End Class
