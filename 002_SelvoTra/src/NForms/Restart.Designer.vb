Namespace NForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Restart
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
        Me.wBtnNavigationWarmboot = New System.Windows.Forms.Button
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
        'wBtnNavigationWarmboot
        '
        Me.wBtnNavigationWarmboot.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnNavigationWarmboot.Dock = System.Windows.Forms.DockStyle.Top
        Me.wBtnNavigationWarmboot.Location = New System.Drawing.Point(0, 80)
        Me.wBtnNavigationWarmboot.Name = "wBtnNavigationWarmboot"
        Me.wBtnNavigationWarmboot.Size = New System.Drawing.Size(240, 42)
        Me.wBtnNavigationWarmboot.TabIndex = 14
        Me.wBtnNavigationWarmboot.Text = "Warmboot"
        '
        'Restart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.wBtnNavigationWarmboot)
        Me.Controls.Add(Me.wBtnBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Restart"
        Me.Text = "BRIGHT-Support - Suggwords"
        Me.Controls.SetChildIndex(Me.wBtnBack, 0)
        Me.Controls.SetChildIndex(Me.wBtnNavigationWarmboot, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wBtnBack As System.Windows.Forms.Button
    Friend WithEvents wBtnNavigationWarmboot As System.Windows.Forms.Button
End Class
End Namespace
