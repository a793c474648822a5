Namespace NForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Suggwords
    Inherits SelvoTra.NControls.Form

    'Form replaces Dispose to clean up the component list.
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
        Me.wBtnNavigationDisable = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.wLblSuggWordsValue = New System.Windows.Forms.Label
        Me.wLblSuggWordsTitle = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.wLblSuggSpaceValue = New System.Windows.Forms.Label
        Me.wLblSuggSpaceTitle = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.wLblSuggAutoCorrValue = New System.Windows.Forms.Label
        Me.wLblSuggAutoCorrTitle = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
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
        'wBtnNavigationDisable
        '
        Me.wBtnNavigationDisable.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnNavigationDisable.Dock = System.Windows.Forms.DockStyle.Top
        Me.wBtnNavigationDisable.Location = New System.Drawing.Point(0, 170)
        Me.wBtnNavigationDisable.Name = "wBtnNavigationDisable"
        Me.wBtnNavigationDisable.Size = New System.Drawing.Size(240, 42)
        Me.wBtnNavigationDisable.TabIndex = 13
        Me.wBtnNavigationDisable.Text = "Disable"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.wLblSuggWordsValue)
        Me.Panel1.Controls.Add(Me.wLblSuggWordsTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 140)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 30)
        '
        'wLblSuggWordsValue
        '
        Me.wLblSuggWordsValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wLblSuggWordsValue.Location = New System.Drawing.Point(100, 0)
        Me.wLblSuggWordsValue.Name = "wLblSuggWordsValue"
        Me.wLblSuggWordsValue.Size = New System.Drawing.Size(140, 30)
        Me.wLblSuggWordsValue.Text = "xxx"
        Me.wLblSuggWordsValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'wLblSuggWordsTitle
        '
        Me.wLblSuggWordsTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.wLblSuggWordsTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblSuggWordsTitle.Name = "wLblSuggWordsTitle"
        Me.wLblSuggWordsTitle.Size = New System.Drawing.Size(100, 30)
        Me.wLblSuggWordsTitle.Text = "SuggWords"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.wLblSuggSpaceValue)
        Me.Panel2.Controls.Add(Me.wLblSuggSpaceTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 110)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 30)
        '
        'wLblSuggSpaceValue
        '
        Me.wLblSuggSpaceValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wLblSuggSpaceValue.Location = New System.Drawing.Point(100, 0)
        Me.wLblSuggSpaceValue.Name = "wLblSuggSpaceValue"
        Me.wLblSuggSpaceValue.Size = New System.Drawing.Size(140, 30)
        Me.wLblSuggSpaceValue.Text = "xxx"
        Me.wLblSuggSpaceValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'wLblSuggSpaceTitle
        '
        Me.wLblSuggSpaceTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.wLblSuggSpaceTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblSuggSpaceTitle.Name = "wLblSuggSpaceTitle"
        Me.wLblSuggSpaceTitle.Size = New System.Drawing.Size(100, 30)
        Me.wLblSuggSpaceTitle.Text = "SuggSpace"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.wLblSuggAutoCorrValue)
        Me.Panel3.Controls.Add(Me.wLblSuggAutoCorrTitle)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 80)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(240, 30)
        '
        'wLblSuggAutoCorrValue
        '
        Me.wLblSuggAutoCorrValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wLblSuggAutoCorrValue.Location = New System.Drawing.Point(100, 0)
        Me.wLblSuggAutoCorrValue.Name = "wLblSuggAutoCorrValue"
        Me.wLblSuggAutoCorrValue.Size = New System.Drawing.Size(140, 30)
        Me.wLblSuggAutoCorrValue.Text = "xxx"
        Me.wLblSuggAutoCorrValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'wLblSuggAutoCorrTitle
        '
        Me.wLblSuggAutoCorrTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.wLblSuggAutoCorrTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblSuggAutoCorrTitle.Name = "wLblSuggAutoCorrTitle"
        Me.wLblSuggAutoCorrTitle.Size = New System.Drawing.Size(100, 30)
        Me.wLblSuggAutoCorrTitle.Text = "SuggAutoCorr"
        '
        'Suggwords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.ControlBox = False
        Me.Controls.Add(Me.wBtnNavigationDisable)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.wBtnBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Suggwords"
        Me.Text = "BRIGHT-Support - Suggwords"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Controls.SetChildIndex(Me.wBtnBack, 0)
        Me.Controls.SetChildIndex(Me.Panel3, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.wBtnNavigationDisable, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wBtnBack As System.Windows.Forms.Button
    Friend WithEvents wBtnNavigationDisable As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents wLblSuggWordsValue As System.Windows.Forms.Label
    Friend WithEvents wLblSuggWordsTitle As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents wLblSuggSpaceValue As System.Windows.Forms.Label
    Friend WithEvents wLblSuggSpaceTitle As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents wLblSuggAutoCorrValue As System.Windows.Forms.Label
    Friend WithEvents wLblSuggAutoCorrTitle As System.Windows.Forms.Label
End Class
End Namespace
