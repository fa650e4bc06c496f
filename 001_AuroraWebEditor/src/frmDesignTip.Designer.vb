<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDesignTip
    Inherits System.Windows.Forms.Form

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
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblTip2 = New System.Windows.Forms.Label
        Me.lblTip1 = New System.Windows.Forms.Label
        Me.lblDidYouKnow = New System.Windows.Forms.GroupBox
        Me.chkNoTipShow = New System.Windows.Forms.CheckBox
        Me.chkNoColourCoding = New System.Windows.Forms.CheckBox
        Me.lblTipDidYouKnow = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.lblDidYouKnow.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(136, 256)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTip2)
        Me.GroupBox1.Controls.Add(Me.lblTip1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblTip2
        '
        Me.lblTip2.Location = New System.Drawing.Point(8, 56)
        Me.lblTip2.Name = "lblTip2"
        Me.lblTip2.Size = New System.Drawing.Size(312, 48)
        Me.lblTip2.TabIndex = 1
        Me.lblTip2.Text = "You may wish to divide this content into multiple webpages to ensure a better usea" & _
            "bility experience for visitors to your site."
        '
        'lblTip1
        '
        Me.lblTip1.Location = New System.Drawing.Point(8, 16)
        Me.lblTip1.Name = "lblTip1"
        Me.lblTip1.Size = New System.Drawing.Size(312, 40)
        Me.lblTip1.TabIndex = 0
        Me.lblTip1.Text = "The content you are about to work with is larger than what is recommended for an " & _
            "average webpage."
        '
        'lblDidYouKnow
        '
        Me.lblDidYouKnow.Controls.Add(Me.chkNoTipShow)
        Me.lblDidYouKnow.Controls.Add(Me.chkNoColourCoding)
        Me.lblDidYouKnow.Controls.Add(Me.lblTipDidYouKnow)
        Me.lblDidYouKnow.Location = New System.Drawing.Point(8, 128)
        Me.lblDidYouKnow.Name = "lblDidYouKnow"
        Me.lblDidYouKnow.Size = New System.Drawing.Size(328, 120)
        Me.lblDidYouKnow.TabIndex = 1
        Me.lblDidYouKnow.TabStop = False
        Me.lblDidYouKnow.Text = "Did you know?"
        '
        'chkNoTipShow
        '
        Me.chkNoTipShow.AutoSize = True
        Me.chkNoTipShow.Location = New System.Drawing.Point(16, 88)
        Me.chkNoTipShow.Name = "chkNoTipShow"
        Me.chkNoTipShow.Size = New System.Drawing.Size(148, 17)
        Me.chkNoTipShow.TabIndex = 2
        Me.chkNoTipShow.Text = "Do not show this tip again"
        Me.chkNoTipShow.UseVisualStyleBackColor = True
        '
        'chkNoColourCoding
        '
        Me.chkNoColourCoding.AutoSize = True
        Me.chkNoColourCoding.Checked = True
        Me.chkNoColourCoding.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNoColourCoding.Location = New System.Drawing.Point(16, 64)
        Me.chkNoColourCoding.Name = "chkNoColourCoding"
        Me.chkNoColourCoding.Size = New System.Drawing.Size(304, 17)
        Me.chkNoColourCoding.TabIndex = 1
        Me.chkNoColourCoding.Text = "Temporarily switch off syntax colour coding (recommended)"
        Me.chkNoColourCoding.UseVisualStyleBackColor = True
        '
        'lblTipDidYouKnow
        '
        Me.lblTipDidYouKnow.Location = New System.Drawing.Point(8, 16)
        Me.lblTipDidYouKnow.Name = "lblTipDidYouKnow"
        Me.lblTipDidYouKnow.Size = New System.Drawing.Size(304, 48)
        Me.lblTipDidYouKnow.TabIndex = 0
        Me.lblTipDidYouKnow.Text = "Switching off syntax colour coding when working with very large documents will re" & _
            "sult in faster processing. Would you like to do this now?"
        '
        'frmDesignTip
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 285)
        Me.Controls.Add(Me.lblDidYouKnow)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDesignTip"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aurora Web Editor Web Design Tip"
        Me.GroupBox1.ResumeLayout(False)
        Me.lblDidYouKnow.ResumeLayout(False)
        Me.lblDidYouKnow.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTip2 As System.Windows.Forms.Label
    Friend WithEvents lblTip1 As System.Windows.Forms.Label
    Friend WithEvents lblDidYouKnow As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoTipShow As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoColourCoding As System.Windows.Forms.CheckBox
    Friend WithEvents lblTipDidYouKnow As System.Windows.Forms.Label
End Class
