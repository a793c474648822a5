Namespace NControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form))
        Me.wPnlTitle = New System.Windows.Forms.Panel
        Me.wLblTitle = New System.Windows.Forms.Label
        Me.wPbxLogo = New System.Windows.Forms.PictureBox
        Me.wPnlTitle.SuspendLayout()
        Me.SuspendLayout()
        'wPnlTitle
        Me.wPnlTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.wPnlTitle.Controls.Add(Me.wLblTitle)
        Me.wPnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.wPnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.wPnlTitle.Name = "wPnlTitle"
        Me.wPnlTitle.Size = New System.Drawing.Size(240, 20)
        'wLblTitle
        Me.wLblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.wLblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.wLblTitle.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.wLblTitle.Location = New System.Drawing.Point(0, 0)
        Me.wLblTitle.Name = "wLblTitle"
        Me.wLblTitle.Size = New System.Drawing.Size(240, 20)
        Me.wLblTitle.Text = "Fabrikam Group"
        'wPbxLogo
        Me.wPbxLogo.BackColor = System.Drawing.Color.White
        Me.wPbxLogo.Dock = System.Windows.Forms.DockStyle.Top
        Me.wPbxLogo.Image = CType(resources.GetObject("wPbxLogo.Image"), System.Drawing.Image)
        Me.wPbxLogo.Location = New System.Drawing.Point(0, 20)
        Me.wPbxLogo.Name = "wPbxLogo"
        Me.wPbxLogo.Size = New System.Drawing.Size(240, 60)
        Me.wPbxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        'Form
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.ControlBox = False
        Me.Controls.Add(Me.wPbxLogo)
        Me.Controls.Add(Me.wPnlTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form"
        Me.Text = "Form"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.wPnlTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

#Region " GUI Elements "

    Friend WithEvents wPnlTitle As System.Windows.Forms.Panel
    Friend WithEvents wLblTitle As System.Windows.Forms.Label
    Friend WithEvents wPbxLogo As System.Windows.Forms.PictureBox

#End Region

End Class
End Namespace
