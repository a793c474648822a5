Namespace NForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Language
    Inherits NControls.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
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
        Me.wPnlWhiteSpace = New System.Windows.Forms.Panel
        Me.wPnlLanguage = New System.Windows.Forms.Panel
        Me.wLstLanguageValue = New System.Windows.Forms.ComboBox
        Me.wLblLanguageTitle = New System.Windows.Forms.Label
        Me.wBtnNavigationSave = New System.Windows.Forms.Button
        Me.wPnlLanguage.SuspendLayout()
        Me.SuspendLayout()
        '
        'wBtnBack
        '
        Me.wBtnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnBack.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wBtnBack.Location = New System.Drawing.Point(0, 296)
        Me.wBtnBack.Name = "wBtnBack"
        Me.wBtnBack.Size = New System.Drawing.Size(240, 24)
        Me.wBtnBack.TabIndex = 18
        Me.wBtnBack.Text = "< Back"
        '
        'wPnlWhiteSpace
        '
        Me.wPnlWhiteSpace.BackColor = System.Drawing.Color.White
        Me.wPnlWhiteSpace.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wPnlWhiteSpace.Location = New System.Drawing.Point(0, 291)
        Me.wPnlWhiteSpace.Name = "wPnlWhiteSpace"
        Me.wPnlWhiteSpace.Size = New System.Drawing.Size(240, 5)
        '
        'wPnlLanguage
        '
        Me.wPnlLanguage.BackColor = System.Drawing.Color.White
        Me.wPnlLanguage.Controls.Add(Me.wLstLanguageValue)
        Me.wPnlLanguage.Controls.Add(Me.wLblLanguageTitle)
        Me.wPnlLanguage.Dock = System.Windows.Forms.DockStyle.Top
        Me.wPnlLanguage.Location = New System.Drawing.Point(0, 80)
        Me.wPnlLanguage.Name = "wPnlLanguage"
        Me.wPnlLanguage.Size = New System.Drawing.Size(240, 20)
        '
        'wLstLanguageValue
        '
        Me.wLstLanguageValue.BackColor = System.Drawing.Color.White
        Me.wLstLanguageValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wLstLanguageValue.Location = New System.Drawing.Point(100, 0)
        Me.wLstLanguageValue.Name = "wLstLanguageValue"
        Me.wLstLanguageValue.Size = New System.Drawing.Size(140, 23)
        Me.wLstLanguageValue.TabIndex = 22
        '
        'wLblLanguageTitle
        '
        Me.wLblLanguageTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.wLblLanguageTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblLanguageTitle.Name = "wLblLanguageTitle"
        Me.wLblLanguageTitle.Size = New System.Drawing.Size(100, 20)
        Me.wLblLanguageTitle.Text = "Language:"
        '
        'wBtnNavigationSave
        '
        Me.wBtnNavigationSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnNavigationSave.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wBtnNavigationSave.Location = New System.Drawing.Point(0, 267)
        Me.wBtnNavigationSave.Name = "wBtnNavigationSave"
        Me.wBtnNavigationSave.Size = New System.Drawing.Size(240, 24)
        Me.wBtnNavigationSave.TabIndex = 19
        Me.wBtnNavigationSave.Text = "Save"
        '
        'Language
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.wBtnNavigationSave)
        Me.Controls.Add(Me.wPnlLanguage)
        Me.Controls.Add(Me.wPnlWhiteSpace)
        Me.Controls.Add(Me.wBtnBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Language"
        Me.Text = "BRIGHT-Support - TaskMgr"
        Me.Controls.SetChildIndex(Me.wBtnBack, 0)
        Me.Controls.SetChildIndex(Me.wPnlWhiteSpace, 0)
        Me.Controls.SetChildIndex(Me.wPnlLanguage, 0)
        Me.Controls.SetChildIndex(Me.wBtnNavigationSave, 0)
        Me.wPnlLanguage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wBtnBack As System.Windows.Forms.Button
    Friend WithEvents wPnlWhiteSpace As System.Windows.Forms.Panel
    Friend WithEvents wPnlLanguage As System.Windows.Forms.Panel
    Friend WithEvents wLblLanguageTitle As System.Windows.Forms.Label
    Friend WithEvents wBtnNavigationSave As System.Windows.Forms.Button
    Friend WithEvents wLstLanguageValue As System.Windows.Forms.ComboBox
End Class
End Namespace
