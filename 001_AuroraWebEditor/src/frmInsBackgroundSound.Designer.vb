<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsBackgroundSound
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsBackgroundSound))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtBgSound = New System.Windows.Forms.TextBox
        Me.cdlBrowse = New System.Windows.Forms.OpenFileDialog
        Me.fmeFilePathOutput = New System.Windows.Forms.GroupBox
        Me.chkNetPathMethod = New System.Windows.Forms.CheckBox
        Me.chkExcludePath = New System.Windows.Forms.CheckBox
        Me.cmdFilePath = New System.Windows.Forms.Button
        Me.fmeFilePathOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(422, 40)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(422, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sound file:"
        '
        'txtBgSound
        '
        Me.txtBgSound.Location = New System.Drawing.Point(6, 25)
        Me.txtBgSound.Name = "txtBgSound"
        Me.txtBgSound.Size = New System.Drawing.Size(283, 20)
        Me.txtBgSound.TabIndex = 1
        '
        'cdlBrowse
        '
        Me.cdlBrowse.Filter = resources.GetString("cdlBrowse.Filter")
        Me.cdlBrowse.FilterIndex = 2
        Me.cdlBrowse.Title = "Browse for image"
        '
        'fmeFilePathOutput
        '
        Me.fmeFilePathOutput.Controls.Add(Me.chkNetPathMethod)
        Me.fmeFilePathOutput.Controls.Add(Me.chkExcludePath)
        Me.fmeFilePathOutput.Location = New System.Drawing.Point(6, 52)
        Me.fmeFilePathOutput.Name = "fmeFilePathOutput"
        Me.fmeFilePathOutput.Size = New System.Drawing.Size(401, 49)
        Me.fmeFilePathOutput.TabIndex = 3
        Me.fmeFilePathOutput.TabStop = False
        Me.fmeFilePathOutput.Text = "Hyperlink and image path output options"
        '
        'chkNetPathMethod
        '
        Me.chkNetPathMethod.AutoSize = True
        Me.chkNetPathMethod.Location = New System.Drawing.Point(202, 19)
        Me.chkNetPathMethod.Name = "chkNetPathMethod"
        Me.chkNetPathMethod.Size = New System.Drawing.Size(175, 17)
        Me.chkNetPathMethod.TabIndex = 1
        Me.chkNetPathMethod.Text = "Use Internet file naming method"
        Me.chkNetPathMethod.UseVisualStyleBackColor = True
        '
        'chkExcludePath
        '
        Me.chkExcludePath.AutoSize = True
        Me.chkExcludePath.Location = New System.Drawing.Point(11, 19)
        Me.chkExcludePath.Name = "chkExcludePath"
        Me.chkExcludePath.Size = New System.Drawing.Size(130, 17)
        Me.chkExcludePath.TabIndex = 0
        Me.chkExcludePath.Text = "Exclude base file path"
        Me.chkExcludePath.UseVisualStyleBackColor = True
        '
        'cmdFilePath
        '
        Me.cmdFilePath.Location = New System.Drawing.Point(295, 23)
        Me.cmdFilePath.Name = "cmdFilePath"
        Me.cmdFilePath.Size = New System.Drawing.Size(112, 23)
        Me.cmdFilePath.TabIndex = 2
        Me.cmdFilePath.Text = "Browse for File..."
        Me.cmdFilePath.UseVisualStyleBackColor = True
        '
        'frmInsBackgroundSound
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(502, 110)
        Me.Controls.Add(Me.cmdFilePath)
        Me.Controls.Add(Me.fmeFilePathOutput)
        Me.Controls.Add(Me.txtBgSound)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsBackgroundSound"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Background Sound"
        Me.fmeFilePathOutput.ResumeLayout(False)
        Me.fmeFilePathOutput.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBgSound As System.Windows.Forms.TextBox
    Friend WithEvents cdlBrowse As System.Windows.Forms.OpenFileDialog
    Friend WithEvents fmeFilePathOutput As System.Windows.Forms.GroupBox
    Friend WithEvents chkNetPathMethod As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludePath As System.Windows.Forms.CheckBox
    Friend WithEvents cmdFilePath As System.Windows.Forms.Button
End Class
