<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSplash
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblCopyrightInfo = New System.Windows.Forms.Label
        Me.tmrSplashClose = New System.Windows.Forms.Timer(Me.components)
        Me.lblProductVersion = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.ForeColor = System.Drawing.Color.White
        Me.lblCopyright.Location = New System.Drawing.Point(8, 250)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(372, 12)
        Me.lblCopyright.TabIndex = 0
        Me.lblCopyright.Text = "Copyright © 2007 Sample Software Pty. Ltd. Company Number 000 000 000"
        '
        'lblCopyrightInfo
        '
        Me.lblCopyrightInfo.AutoSize = True
        Me.lblCopyrightInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyrightInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyrightInfo.ForeColor = System.Drawing.Color.White
        Me.lblCopyrightInfo.Location = New System.Drawing.Point(8, 262)
        Me.lblCopyrightInfo.Name = "lblCopyrightInfo"
        Me.lblCopyrightInfo.Size = New System.Drawing.Size(393, 12)
        Me.lblCopyrightInfo.TabIndex = 1
        Me.lblCopyrightInfo.Text = "This program is protected by copyright law and international treaties as describe" & _
            "d in Help About."
        '
        'tmrSplashClose
        '
        Me.tmrSplashClose.Enabled = True
        Me.tmrSplashClose.Interval = 1500
        '
        'lblProductVersion
        '
        Me.lblProductVersion.AutoSize = True
        Me.lblProductVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblProductVersion.ForeColor = System.Drawing.Color.White
        Me.lblProductVersion.Location = New System.Drawing.Point(456, 248)
        Me.lblProductVersion.Name = "lblProductVersion"
        Me.lblProductVersion.Size = New System.Drawing.Size(84, 13)
        Me.lblProductVersion.TabIndex = 2
        Me.lblProductVersion.Text = "Webpage Editor"
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(549, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblProductVersion)
        Me.Controls.Add(Me.lblCopyrightInfo)
        Me.Controls.Add(Me.lblCopyright)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSplash"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aurora Web Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblCopyrightInfo As System.Windows.Forms.Label
    Friend WithEvents tmrSplashClose As System.Windows.Forms.Timer
    Friend WithEvents lblProductVersion As System.Windows.Forms.Label
End Class
