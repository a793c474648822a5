<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Menu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Menu))
        Me.wBtnMenuExit = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.wBtnMenuSuggwords = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.wBtnMenuTaskMgr = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.wBtnMenuRestart = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.wBtnMenuNetwork = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.wBtnMenuDevice = New System.Windows.Forms.Button
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.wBtnMenuBrowser = New System.Windows.Forms.Button
        Me.wBtnMenuLanguage = New System.Windows.Forms.Button
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'wBtnMenuExit
        '
        Me.wBtnMenuExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnMenuExit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wBtnMenuExit.Location = New System.Drawing.Point(0, 296)
        Me.wBtnMenuExit.Name = "wBtnMenuExit"
        Me.wBtnMenuExit.Size = New System.Drawing.Size(240, 24)
        Me.wBtnMenuExit.TabIndex = 1
        Me.wBtnMenuExit.Text = "Exit"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 291)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 5)
        '
        'wBtnMenuSuggwords
        '
        Me.wBtnMenuSuggwords.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnMenuSuggwords.Dock = System.Windows.Forms.DockStyle.Top
        Me.wBtnMenuSuggwords.Location = New System.Drawing.Point(0, 114)
        Me.wBtnMenuSuggwords.Name = "wBtnMenuSuggwords"
        Me.wBtnMenuSuggwords.Size = New System.Drawing.Size(240, 24)
        Me.wBtnMenuSuggwords.TabIndex = 3
        Me.wBtnMenuSuggwords.Text = "Suggwords"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 109)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(240, 5)
        '
        'wBtnMenuTaskMgr
        '
        Me.wBtnMenuTaskMgr.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnMenuTaskMgr.Dock = System.Windows.Forms.DockStyle.Top
        Me.wBtnMenuTaskMgr.Location = New System.Drawing.Point(0, 143)
        Me.wBtnMenuTaskMgr.Name = "wBtnMenuTaskMgr"
        Me.wBtnMenuTaskMgr.Size = New System.Drawing.Size(240, 24)
        Me.wBtnMenuTaskMgr.TabIndex = 8
        Me.wBtnMenuTaskMgr.Text = "Task manager"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 138)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(240, 5)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 225)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 5)
        '
        'wBtnMenuRestart
        '
        Me.wBtnMenuRestart.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnMenuRestart.Dock = System.Windows.Forms.DockStyle.Top
        Me.wBtnMenuRestart.Location = New System.Drawing.Point(0, 259)
        Me.wBtnMenuRestart.Name = "wBtnMenuRestart"
        Me.wBtnMenuRestart.Size = New System.Drawing.Size(240, 24)
        Me.wBtnMenuRestart.TabIndex = 14
        Me.wBtnMenuRestart.Text = "Restart"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 167)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(240, 5)
        '
        'wBtnMenuNetwork
        '
        Me.wBtnMenuNetwork.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnMenuNetwork.Dock = System.Windows.Forms.DockStyle.Top
        Me.wBtnMenuNetwork.Location = New System.Drawing.Point(0, 172)
        Me.wBtnMenuNetwork.Name = "wBtnMenuNetwork"
        Me.wBtnMenuNetwork.Size = New System.Drawing.Size(240, 24)
        Me.wBtnMenuNetwork.TabIndex = 21
        Me.wBtnMenuNetwork.Text = "Network"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 196)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(240, 5)
        '
        'wBtnMenuDevice
        '
        Me.wBtnMenuDevice.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnMenuDevice.Dock = System.Windows.Forms.DockStyle.Top
        Me.wBtnMenuDevice.Location = New System.Drawing.Point(0, 85)
        Me.wBtnMenuDevice.Name = "wBtnMenuDevice"
        Me.wBtnMenuDevice.Size = New System.Drawing.Size(240, 24)
        Me.wBtnMenuDevice.TabIndex = 29
        Me.wBtnMenuDevice.Text = "Device"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 80)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(240, 5)
        '
        'wBtnMenuBrowser
        '
        Me.wBtnMenuBrowser.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnMenuBrowser.Dock = System.Windows.Forms.DockStyle.Top
        Me.wBtnMenuBrowser.Location = New System.Drawing.Point(0, 201)
        Me.wBtnMenuBrowser.Name = "wBtnMenuBrowser"
        Me.wBtnMenuBrowser.Size = New System.Drawing.Size(240, 24)
        Me.wBtnMenuBrowser.TabIndex = 32
        Me.wBtnMenuBrowser.Text = "Browser"
        '
        'wBtnMenuLanguage
        '
        Me.wBtnMenuLanguage.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnMenuLanguage.Dock = System.Windows.Forms.DockStyle.Top
        Me.wBtnMenuLanguage.Location = New System.Drawing.Point(0, 230)
        Me.wBtnMenuLanguage.Name = "wBtnMenuLanguage"
        Me.wBtnMenuLanguage.Size = New System.Drawing.Size(240, 24)
        Me.wBtnMenuLanguage.TabIndex = 39
        Me.wBtnMenuLanguage.Text = "Language"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 254)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(240, 5)
        '
        'Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.wBtnMenuRestart)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.wBtnMenuLanguage)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.wBtnMenuBrowser)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.wBtnMenuNetwork)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.wBtnMenuTaskMgr)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.wBtnMenuSuggwords)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.wBtnMenuDevice)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.wBtnMenuExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Menu"
        Me.Text = "BRIGHT-Support"
        Me.Controls.SetChildIndex(Me.wBtnMenuExit, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.Panel7, 0)
        Me.Controls.SetChildIndex(Me.wBtnMenuDevice, 0)
        Me.Controls.SetChildIndex(Me.Panel3, 0)
        Me.Controls.SetChildIndex(Me.wBtnMenuSuggwords, 0)
        Me.Controls.SetChildIndex(Me.Panel4, 0)
        Me.Controls.SetChildIndex(Me.wBtnMenuTaskMgr, 0)
        Me.Controls.SetChildIndex(Me.Panel5, 0)
        Me.Controls.SetChildIndex(Me.wBtnMenuNetwork, 0)
        Me.Controls.SetChildIndex(Me.Panel6, 0)
        Me.Controls.SetChildIndex(Me.wBtnMenuBrowser, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.wBtnMenuLanguage, 0)
        Me.Controls.SetChildIndex(Me.Panel8, 0)
        Me.Controls.SetChildIndex(Me.wBtnMenuRestart, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wBtnMenuExit As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents wBtnMenuSuggwords As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents wBtnMenuTaskMgr As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents wBtnMenuRestart As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents wBtnMenuNetwork As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents wBtnMenuDevice As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents wBtnMenuBrowser As System.Windows.Forms.Button
    Friend WithEvents wBtnMenuLanguage As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
End Class
