Namespace NForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskMgr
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
        Me.wLstProcesses = New System.Windows.Forms.ListBox
        Me.wPnlWhiteSpace = New System.Windows.Forms.Panel
        Me.wBtnNavigateKill = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.wBtnNavigateRefresh = New System.Windows.Forms.Button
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
        'wLstProcesses
        '
        Me.wLstProcesses.BackColor = System.Drawing.Color.White
        Me.wLstProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wLstProcesses.Location = New System.Drawing.Point(0, 80)
        Me.wLstProcesses.Name = "wLstProcesses"
        Me.wLstProcesses.Size = New System.Drawing.Size(240, 146)
        Me.wLstProcesses.TabIndex = 21
        '
        'wPnlWhiteSpace
        '
        Me.wPnlWhiteSpace.BackColor = System.Drawing.Color.White
        Me.wPnlWhiteSpace.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wPnlWhiteSpace.Location = New System.Drawing.Point(0, 291)
        Me.wPnlWhiteSpace.Name = "wPnlWhiteSpace"
        Me.wPnlWhiteSpace.Size = New System.Drawing.Size(240, 5)
        '
        'wBtnNavigateKill
        '
        Me.wBtnNavigateKill.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnNavigateKill.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wBtnNavigateKill.Location = New System.Drawing.Point(0, 267)
        Me.wBtnNavigateKill.Name = "wBtnNavigateKill"
        Me.wBtnNavigateKill.Size = New System.Drawing.Size(240, 24)
        Me.wBtnNavigateKill.TabIndex = 25
        Me.wBtnNavigateKill.Text = "Kill"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 262)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 5)
        '
        'wBtnNavigateRefresh
        '
        Me.wBtnNavigateRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnNavigateRefresh.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wBtnNavigateRefresh.Location = New System.Drawing.Point(0, 238)
        Me.wBtnNavigateRefresh.Name = "wBtnNavigateRefresh"
        Me.wBtnNavigateRefresh.Size = New System.Drawing.Size(240, 24)
        Me.wBtnNavigateRefresh.TabIndex = 31
        Me.wBtnNavigateRefresh.Text = "Refresh"
        '
        'TaskMgr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.wLstProcesses)
        Me.Controls.Add(Me.wBtnNavigateRefresh)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.wBtnNavigateKill)
        Me.Controls.Add(Me.wPnlWhiteSpace)
        Me.Controls.Add(Me.wBtnBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "TaskMgr"
        Me.Text = "BRIGHT-Support - TaskMgr"
        Me.Controls.SetChildIndex(Me.wBtnBack, 0)
        Me.Controls.SetChildIndex(Me.wPnlWhiteSpace, 0)
        Me.Controls.SetChildIndex(Me.wBtnNavigateKill, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.wBtnNavigateRefresh, 0)
        Me.Controls.SetChildIndex(Me.wLstProcesses, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wBtnBack As System.Windows.Forms.Button
    Friend WithEvents wLstProcesses As System.Windows.Forms.ListBox
    Friend WithEvents wPnlWhiteSpace As System.Windows.Forms.Panel
    Friend WithEvents wBtnNavigateKill As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents wBtnNavigateRefresh As System.Windows.Forms.Button
End Class
End Namespace
