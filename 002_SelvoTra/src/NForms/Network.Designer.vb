Namespace NForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Network
    Inherits SelvoTra.NControls.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.wBtnBack = New System.Windows.Forms.Button
        Me.wPnlInfoHostname = New System.Windows.Forms.Panel
        Me.wLblInfoHostnameValue = New System.Windows.Forms.Label
        Me.wLblInfoHostnameTitle = New System.Windows.Forms.Label
        Me.wPnlInfoIPAddress = New System.Windows.Forms.Panel
        Me.wLblInfoIPAddressValue = New System.Windows.Forms.Label
        Me.wLblInfoIPAddressTitle = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.wBtnInfoUsbRndis = New System.Windows.Forms.Button
        Me.wBtnInfoUsbSerial = New System.Windows.Forms.Button
        Me.wLblInfoUsbTitle = New System.Windows.Forms.Label
        Me.wPnlInfoState = New System.Windows.Forms.Panel
        Me.wLblInfoStateValue = New System.Windows.Forms.Label
        Me.wLblInfoStateTitle = New System.Windows.Forms.Label
        Me.wBtnNavigationRefresh = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.wPnlInfoHostname.SuspendLayout()
        Me.wPnlInfoIPAddress.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.wPnlInfoState.SuspendLayout()
        Me.SuspendLayout()
        '
        'wBtnBack
        '
        Me.wBtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnBack.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wBtnBack.Location = New System.Drawing.Point(0, 296)
        Me.wBtnBack.Name = "wBtnBack"
        Me.wBtnBack.Size = New System.Drawing.Size(240, 24)
        Me.wBtnBack.TabIndex = 12
        Me.wBtnBack.Text = "< Back"
        '
        'wPnlInfoHostname
        '
        Me.wPnlInfoHostname.BackColor = System.Drawing.Color.White
        Me.wPnlInfoHostname.Controls.Add(Me.wLblInfoHostnameValue)
        Me.wPnlInfoHostname.Controls.Add(Me.wLblInfoHostnameTitle)
        Me.wPnlInfoHostname.Dock = System.Windows.Forms.DockStyle.Top
        Me.wPnlInfoHostname.Location = New System.Drawing.Point(0, 120)
        Me.wPnlInfoHostname.Name = "wPnlInfoHostname"
        Me.wPnlInfoHostname.Size = New System.Drawing.Size(240, 20)
        '
        'wLblInfoHostnameValue
        '
        Me.wLblInfoHostnameValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wLblInfoHostnameValue.Location = New System.Drawing.Point(100, 0)
        Me.wLblInfoHostnameValue.Name = "wLblInfoHostnameValue"
        Me.wLblInfoHostnameValue.Size = New System.Drawing.Size(140, 20)
        Me.wLblInfoHostnameValue.Text = "-"
        '
        'wLblInfoHostnameTitle
        '
        Me.wLblInfoHostnameTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.wLblInfoHostnameTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblInfoHostnameTitle.Name = "wLblInfoHostnameTitle"
        Me.wLblInfoHostnameTitle.Size = New System.Drawing.Size(100, 20)
        Me.wLblInfoHostnameTitle.Text = "Hostname:"
        '
        'wPnlInfoIPAddress
        '
        Me.wPnlInfoIPAddress.BackColor = System.Drawing.Color.White
        Me.wPnlInfoIPAddress.Controls.Add(Me.wLblInfoIPAddressValue)
        Me.wPnlInfoIPAddress.Controls.Add(Me.wLblInfoIPAddressTitle)
        Me.wPnlInfoIPAddress.Dock = System.Windows.Forms.DockStyle.Top
        Me.wPnlInfoIPAddress.Location = New System.Drawing.Point(0, 100)
        Me.wPnlInfoIPAddress.Name = "wPnlInfoIPAddress"
        Me.wPnlInfoIPAddress.Size = New System.Drawing.Size(240, 20)
        '
        'wLblInfoIPAddressValue
        '
        Me.wLblInfoIPAddressValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wLblInfoIPAddressValue.Location = New System.Drawing.Point(100, 0)
        Me.wLblInfoIPAddressValue.Name = "wLblInfoIPAddressValue"
        Me.wLblInfoIPAddressValue.Size = New System.Drawing.Size(140, 20)
        Me.wLblInfoIPAddressValue.Text = "-"
        '
        'wLblInfoIPAddressTitle
        '
        Me.wLblInfoIPAddressTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.wLblInfoIPAddressTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblInfoIPAddressTitle.Name = "wLblInfoIPAddressTitle"
        Me.wLblInfoIPAddressTitle.Size = New System.Drawing.Size(100, 20)
        Me.wLblInfoIPAddressTitle.Text = "IP-Address:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.wBtnInfoUsbRndis)
        Me.Panel1.Controls.Add(Me.wBtnInfoUsbSerial)
        Me.Panel1.Controls.Add(Me.wLblInfoUsbTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 20)
        '
        'wBtnInfoUsbRndis
        '
        Me.wBtnInfoUsbRndis.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnInfoUsbRndis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wBtnInfoUsbRndis.Location = New System.Drawing.Point(170, 0)
        Me.wBtnInfoUsbRndis.Name = "wBtnInfoUsbRndis"
        Me.wBtnInfoUsbRndis.Size = New System.Drawing.Size(70, 20)
        Me.wBtnInfoUsbRndis.TabIndex = 32
        Me.wBtnInfoUsbRndis.Text = "RNDIS"
        '
        'wBtnInfoUsbSerial
        '
        Me.wBtnInfoUsbSerial.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnInfoUsbSerial.Dock = System.Windows.Forms.DockStyle.Left
        Me.wBtnInfoUsbSerial.Location = New System.Drawing.Point(100, 0)
        Me.wBtnInfoUsbSerial.Name = "wBtnInfoUsbSerial"
        Me.wBtnInfoUsbSerial.Size = New System.Drawing.Size(70, 20)
        Me.wBtnInfoUsbSerial.TabIndex = 31
        Me.wBtnInfoUsbSerial.Text = "Serial"
        '
        'wLblInfoUsbTitle
        '
        Me.wLblInfoUsbTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.wLblInfoUsbTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblInfoUsbTitle.Name = "wLblInfoUsbTitle"
        Me.wLblInfoUsbTitle.Size = New System.Drawing.Size(100, 20)
        Me.wLblInfoUsbTitle.Text = "Usb:"
        '
        'wPnlInfoState
        '
        Me.wPnlInfoState.BackColor = System.Drawing.Color.White
        Me.wPnlInfoState.Controls.Add(Me.wLblInfoStateValue)
        Me.wPnlInfoState.Controls.Add(Me.wLblInfoStateTitle)
        Me.wPnlInfoState.Dock = System.Windows.Forms.DockStyle.Top
        Me.wPnlInfoState.Location = New System.Drawing.Point(0, 140)
        Me.wPnlInfoState.Name = "wPnlInfoState"
        Me.wPnlInfoState.Size = New System.Drawing.Size(240, 20)
        '
        'wLblInfoStateValue
        '
        Me.wLblInfoStateValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wLblInfoStateValue.Location = New System.Drawing.Point(100, 0)
        Me.wLblInfoStateValue.Name = "wLblInfoStateValue"
        Me.wLblInfoStateValue.Size = New System.Drawing.Size(140, 20)
        Me.wLblInfoStateValue.Text = "-"
        '
        'wLblInfoStateTitle
        '
        Me.wLblInfoStateTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.wLblInfoStateTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblInfoStateTitle.Name = "wLblInfoStateTitle"
        Me.wLblInfoStateTitle.Size = New System.Drawing.Size(100, 20)
        Me.wLblInfoStateTitle.Text = "State:"
        '
        'wBtnNavigationRefresh
        '
        Me.wBtnNavigationRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnNavigationRefresh.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wBtnNavigationRefresh.Location = New System.Drawing.Point(0, 267)
        Me.wBtnNavigationRefresh.Name = "wBtnNavigationRefresh"
        Me.wBtnNavigationRefresh.Size = New System.Drawing.Size(240, 24)
        Me.wBtnNavigationRefresh.TabIndex = 15
        Me.wBtnNavigationRefresh.Text = "Refresh"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 291)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(240, 5)
        '
        'Network
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.wBtnNavigationRefresh)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.wPnlInfoState)
        Me.Controls.Add(Me.wPnlInfoHostname)
        Me.Controls.Add(Me.wPnlInfoIPAddress)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.wBtnBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Network"
        Me.Text = "BRIGHT-Support - Suggwords"
        Me.Controls.SetChildIndex(Me.wBtnBack, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.wPnlInfoIPAddress, 0)
        Me.Controls.SetChildIndex(Me.wPnlInfoHostname, 0)
        Me.Controls.SetChildIndex(Me.wPnlInfoState, 0)
        Me.Controls.SetChildIndex(Me.Panel3, 0)
        Me.Controls.SetChildIndex(Me.wBtnNavigationRefresh, 0)
        Me.wPnlInfoHostname.ResumeLayout(False)
        Me.wPnlInfoIPAddress.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.wPnlInfoState.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wBtnBack As System.Windows.Forms.Button
    Friend WithEvents wPnlInfoHostname As System.Windows.Forms.Panel
    Friend WithEvents wLblInfoHostnameValue As System.Windows.Forms.Label
    Friend WithEvents wLblInfoHostnameTitle As System.Windows.Forms.Label
    Friend WithEvents wPnlInfoIPAddress As System.Windows.Forms.Panel
    Friend WithEvents wLblInfoIPAddressValue As System.Windows.Forms.Label
    Friend WithEvents wLblInfoIPAddressTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents wBtnInfoUsbRndis As System.Windows.Forms.Button
    Friend WithEvents wBtnInfoUsbSerial As System.Windows.Forms.Button
    Friend WithEvents wLblInfoUsbTitle As System.Windows.Forms.Label
    Friend WithEvents wPnlInfoState As System.Windows.Forms.Panel
    Friend WithEvents wLblInfoStateValue As System.Windows.Forms.Label
    Friend WithEvents wLblInfoStateTitle As System.Windows.Forms.Label
    Friend WithEvents wBtnNavigationRefresh As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
End Namespace
