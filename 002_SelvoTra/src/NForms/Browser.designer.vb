Namespace NForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Browser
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
        Me.wLblBrowseTitle = New System.Windows.Forms.Label
        Me.wWebDefault = New System.Windows.Forms.WebBrowser
        Me.wTxtBrowseAddress = New System.Windows.Forms.TextBox
        Me.wBtnBrowseCheck = New System.Windows.Forms.Button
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
        'wLblBrowseTitle
        '
        Me.wLblBrowseTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.wLblBrowseTitle.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.wLblBrowseTitle.Location = New System.Drawing.Point(0, 80)
        Me.wLblBrowseTitle.Name = "wLblBrowseTitle"
        Me.wLblBrowseTitle.Size = New System.Drawing.Size(240, 20)
        Me.wLblBrowseTitle.Text = "Url"
        '
        'wWebDefault
        '
        Me.wWebDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wWebDefault.Location = New System.Drawing.Point(0, 147)
        Me.wWebDefault.Name = "wWebDefault"
        Me.wWebDefault.Size = New System.Drawing.Size(240, 149)
        '
        'wTxtBrowseAddress
        '
        Me.wTxtBrowseAddress.Dock = System.Windows.Forms.DockStyle.Top
        Me.wTxtBrowseAddress.Location = New System.Drawing.Point(0, 100)
        Me.wTxtBrowseAddress.Name = "wTxtBrowseAddress"
        Me.wTxtBrowseAddress.Size = New System.Drawing.Size(240, 23)
        Me.wTxtBrowseAddress.TabIndex = 22
        '
        'wBtnBrowseCheck
        '
        Me.wBtnBrowseCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.wBtnBrowseCheck.Dock = System.Windows.Forms.DockStyle.Top
        Me.wBtnBrowseCheck.Location = New System.Drawing.Point(0, 123)
        Me.wBtnBrowseCheck.Name = "wBtnBrowseCheck"
        Me.wBtnBrowseCheck.Size = New System.Drawing.Size(240, 24)
        Me.wBtnBrowseCheck.TabIndex = 23
        Me.wBtnBrowseCheck.Text = "Check"
        '
        'Browser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.wWebDefault)
        Me.Controls.Add(Me.wBtnBrowseCheck)
        Me.Controls.Add(Me.wTxtBrowseAddress)
        Me.Controls.Add(Me.wLblBrowseTitle)
        Me.Controls.Add(Me.wBtnBack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "Browser"
        Me.Text = "BRIGHT-Support - Suggwords"
        Me.Controls.SetChildIndex(Me.wBtnBack, 0)
        Me.Controls.SetChildIndex(Me.wLblBrowseTitle, 0)
        Me.Controls.SetChildIndex(Me.wTxtBrowseAddress, 0)
        Me.Controls.SetChildIndex(Me.wBtnBrowseCheck, 0)
        Me.Controls.SetChildIndex(Me.wWebDefault, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wBtnBack As System.Windows.Forms.Button
    Friend WithEvents wLblBrowseTitle As System.Windows.Forms.Label
    Friend WithEvents wWebDefault As System.Windows.Forms.WebBrowser
    Friend WithEvents wTxtBrowseAddress As System.Windows.Forms.TextBox
    Friend WithEvents wBtnBrowseCheck As System.Windows.Forms.Button
End Class
End Namespace
