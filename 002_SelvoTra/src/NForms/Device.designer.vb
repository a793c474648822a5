Namespace NForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Device
    Inherits SelvoTra.NControls.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.wBtnBack = New System.Windows.Forms.Button
        Me.wPnlInfoPlatform = New System.Windows.Forms.Panel
        Me.wLblInfoPlatformValue = New System.Windows.Forms.Label
        Me.wLblInfoPlatformTitle = New System.Windows.Forms.Label
        Me.wLblInfoTitle = New System.Windows.Forms.Label
        Me.wPnlInfoOrientation = New System.Windows.Forms.Panel
        Me.wLblInfoOrientationValue = New System.Windows.Forms.Label
        Me.wLblInfoOrientationTitle = New System.Windows.Forms.Label
        Me.wPnlInfoPlatform.SuspendLayout()
        Me.wPnlInfoOrientation.SuspendLayout()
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
        'wPnlInfoPlatform
        '
        Me.wPnlInfoPlatform.BackColor = System.Drawing.Color.White
        Me.wPnlInfoPlatform.Controls.Add(Me.wLblInfoPlatformValue)
        Me.wPnlInfoPlatform.Controls.Add(Me.wLblInfoPlatformTitle)
        Me.wPnlInfoPlatform.Dock = System.Windows.Forms.DockStyle.Top
        Me.wPnlInfoPlatform.Location = New System.Drawing.Point(0, 100)
        Me.wPnlInfoPlatform.Name = "wPnlInfoPlatform"
        Me.wPnlInfoPlatform.Size = New System.Drawing.Size(240, 20)
        '
        'wLblInfoPlatformValue
        '
        Me.wLblInfoPlatformValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wLblInfoPlatformValue.Location = New System.Drawing.Point(100, 0)
        Me.wLblInfoPlatformValue.Name = "wLblInfoPlatformValue"
        Me.wLblInfoPlatformValue.Size = New System.Drawing.Size(140, 20)
        Me.wLblInfoPlatformValue.Text = "-"
        '
        'wLblInfoPlatformTitle
        '
        Me.wLblInfoPlatformTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.wLblInfoPlatformTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblInfoPlatformTitle.Name = "wLblInfoPlatformTitle"
        Me.wLblInfoPlatformTitle.Size = New System.Drawing.Size(100, 20)
        Me.wLblInfoPlatformTitle.Text = "Platform:"
        '
        'wLblInfoTitle
        '
        Me.wLblInfoTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.wLblInfoTitle.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.wLblInfoTitle.Location = New System.Drawing.Point(0, 80)
        Me.wLblInfoTitle.Name = "wLblInfoTitle"
        Me.wLblInfoTitle.Size = New System.Drawing.Size(240, 20)
        Me.wLblInfoTitle.Text = "Information"
        '
        'wPnlInfoOrientation
        '
        Me.wPnlInfoOrientation.BackColor = System.Drawing.Color.White
        Me.wPnlInfoOrientation.Controls.Add(Me.wLblInfoOrientationValue)
        Me.wPnlInfoOrientation.Controls.Add(Me.wLblInfoOrientationTitle)
        Me.wPnlInfoOrientation.Dock = System.Windows.Forms.DockStyle.Top
        Me.wPnlInfoOrientation.Location = New System.Drawing.Point(0, 120)
        Me.wPnlInfoOrientation.Name = "wPnlInfoOrientation"
        Me.wPnlInfoOrientation.Size = New System.Drawing.Size(240, 20)
        '
        'wLblInfoOrientationValue
        '
        Me.wLblInfoOrientationValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wLblInfoOrientationValue.Location = New System.Drawing.Point(100, 0)
        Me.wLblInfoOrientationValue.Name = "wLblInfoOrientationValue"
        Me.wLblInfoOrientationValue.Size = New System.Drawing.Size(140, 20)
        Me.wLblInfoOrientationValue.Text = "-"
        '
        'wLblInfoOrientationTitle
        '
        Me.wLblInfoOrientationTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.wLblInfoOrientationTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblInfoOrientationTitle.Name = "wLblInfoOrientationTitle"
        Me.wLblInfoOrientationTitle.Size = New System.Drawing.Size(100, 20)
        Me.wLblInfoOrientationTitle.Text = "Orientation:"
        '
        'Device
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.wPnlInfoOrientation)
        Me.Controls.Add(Me.wPnlInfoPlatform)
        Me.Controls.Add(Me.wLblInfoTitle)
        Me.Controls.Add(Me.wBtnBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Device"
        Me.Text = "BRIGHT-Support - Suggwords"
        Me.Controls.SetChildIndex(Me.wBtnBack, 0)
        Me.Controls.SetChildIndex(Me.wLblInfoTitle, 0)
        Me.Controls.SetChildIndex(Me.wPnlInfoPlatform, 0)
        Me.Controls.SetChildIndex(Me.wPnlInfoOrientation, 0)
        Me.wPnlInfoPlatform.ResumeLayout(False)
        Me.wPnlInfoOrientation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wBtnBack As System.Windows.Forms.Button
    Friend WithEvents wPnlInfoPlatform As System.Windows.Forms.Panel
    Friend WithEvents wLblInfoPlatformValue As System.Windows.Forms.Label
    Friend WithEvents wLblInfoPlatformTitle As System.Windows.Forms.Label
    Friend WithEvents wLblInfoTitle As System.Windows.Forms.Label
    Friend WithEvents wPnlInfoOrientation As System.Windows.Forms.Panel
    Friend WithEvents wLblInfoOrientationValue As System.Windows.Forms.Label
    Friend WithEvents wLblInfoOrientationTitle As System.Windows.Forms.Label
End Class
End Namespace
