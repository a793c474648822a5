Imports System.Net
Imports Microsoft.Win32

Namespace NForms
Partial Public Class Network

#Region "Event-handler-methods"

    ''' <summary>
    ''' Fills the labels and button states as soon as the form loads, replacing the "-" placeholders
    ''' set in the designer.
    ''' </summary>
    Private Sub hOnFormLoad(ByVal iSender As System.Object, ByVal iEventArgs As System.EventArgs) Handles Me.Load
        mUpdateInfo()
    End Sub

    Private Sub hOnInfoUsbSerial(ByVal iSender As Object, ByVal iEventArgs As EventArgs) Handles wBtnInfoUsbSerial.Click
        ' The button is disabled before the registry write so it cannot be clicked a second time.
        ' mSetUSB shows its own message for a failed write and throws it on, so this Catch skips
        ' the cradle instructions and enables the button again.
        wBtnInfoUsbSerial.Enabled = False
        Try
            mSetUSB("SERIAL_CLASS")
            mUpdateInfo()
            MsgBox("If the device is on the cradle, take it of the cradle for about 5 seconds. Put the device back into the cradle.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Ok")
        Catch iException As Exception
            MsgBox("Failed checking", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Failed")
            wBtnInfoUsbSerial.Enabled = True
        End Try
    End Sub

    Private Sub hOnInfoUsbRndis(ByVal iSender As Object, ByVal iEventArgs As EventArgs) Handles wBtnInfoUsbRndis.Click
        ' This handler works the same way as the Serial one, but with "RNDIS" as the value.
        wBtnInfoUsbRndis.Enabled = False
        Try
            mSetUSB("RNDIS")
            mUpdateInfo()
            MsgBox("If the device is on the cradle, take it of the cradle for about 5 seconds. Put the device back into the cradle.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Ok")
        Catch iException As Exception
            MsgBox("Failed checking", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Failed")
            wBtnInfoUsbRndis.Enabled = True
        End Try
    End Sub

    Private Sub hOnNavigationRefresh(ByVal iSender As Object, ByVal iEventArgs As EventArgs) Handles wBtnNavigationRefresh.Click
        mUpdateInfo()
    End Sub

    Private Sub hOnNavigationBack(ByVal iSender As Object, ByVal iEventArgs As EventArgs) Handles wBtnBack.Click
        Me.mGoTo(Of Menu)()
    End Sub
#End Region

#Region "Private-methods"
    ''' <summary>
    ''' Each call reads the host name, the addresses and the USB driver again. It runs on load, on
    ''' Refresh and after every USB switch.
    ''' </summary>
    Private Sub mUpdateInfo()
        wLblInfoHostnameValue.Text = mGetHostname()
        wLblInfoIPAddressValue.Text = mGetIPAddress
        wLblInfoStateValue.Text = If(wLblInfoIPAddressValue.Text.Trim() = "127.0.0.1", "Not connected", "Connected")

        Dim lUSBDriver As String = mGetUSB.ToLower
        ' The button for the driver already set is disabled and the other is enabled, and ToLower
        ' makes the check case-insensitive. For example, "RNDIS" in the registry leaves Serial
        ' enabled and RNDIS disabled. "Failed" leaves both enabled.
        wBtnInfoUsbSerial.Enabled = lUSBDriver <> "serial_class"
        wBtnInfoUsbRndis.Enabled = lUSBDriver <> "rndis"
    End Sub

    Private Function mGetHostname() As String
        Dim lHostname As String = Nothing
        ' Any exception becomes "Failed", so the label always receives text.
        Try
            lHostname = System.Net.Dns.GetHostName()
        Catch iException As Exception
            lHostname = "Failed"
        End Try
        Return lHostname
    End Function

    ''' <summary>
    ''' The own host name is resolved to its address list, and every address is appended with a
    ''' trailing CR LF so they stack in the label. An empty list gives "", and any exception gives
    ''' "Failed".
    ''' </summary>
    Private Function mGetIPAddress() As String
        Dim lIPAddress As String = Nothing
        Dim lHostIp As IPAddress()
        Try
            Dim lHostName As String = System.Net.Dns.GetHostName()
            Dim lGetHostEntry As IPHostEntry = System.Net.Dns.GetHostEntry(lHostName)
            lHostIp = lGetHostEntry.AddressList
            lIPAddress = ""
            For Each HostIP As IPAddress In lHostIp
                lIPAddress = lIPAddress & HostIP.ToString() & vbCrLf
            Next
        Catch iException As Exception
            lIPAddress = "Failed"
        End Try
        Return lIPAddress
    End Function

    Private Function mGetUSB() As String

        Dim lResult As String = Nothing
        Try
            ' The key is opened read-only and closed after the read. A missing key or value, or any
            ' other exception, gives "Failed".
            Dim lRegistry As RegistryKey = Registry.LocalMachine.OpenSubKey("Drivers\USB\FunctionDrivers", False)
            lResult = CType(lRegistry.GetValue("DefaultClientDriver", "Failed"), String)
            lRegistry.Close()
        Catch iException As Exception
            lResult = "Failed"
        End Try
        Return lResult
    End Function

    Private Sub mSetUSB(ByVal iValue As String)
        Try
            Dim lRegistry As RegistryKey = Registry.LocalMachine.OpenSubKey("Drivers\USB\FunctionDrivers", True)
            ' The stored spelling is fixed whatever case the caller uses, so "serial_class" and
            ' "SERIAL_CLASS" both write "Serial_Class". Unknown values throw into the local Catch,
            ' which shows the failure and throws it on to the caller.
            Select Case iValue.ToLower
                Case "serial_class"
                    lRegistry.SetValue("DefaultClientDriver", "Serial_Class")
                Case "rndis"
                    lRegistry.SetValue("DefaultClientDriver", "RNDIS")
                Case Else
                    Throw New Exception("USB type not supported")
            End Select
            lRegistry.Close()
        Catch iException As Exception
            MsgBox("Failed to set USB to " & iValue & ".", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Failed")
            Throw
        End Try
    End Sub
#End Region

End Class
End Namespace
