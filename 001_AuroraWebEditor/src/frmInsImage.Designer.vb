<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsImage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsImage))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblImageLocation = New System.Windows.Forms.Label
        Me.txtSrc = New System.Windows.Forms.TextBox
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.lblImageName = New System.Windows.Forms.Label
        Me.txtImgName = New System.Windows.Forms.TextBox
        Me.lblAltText = New System.Windows.Forms.Label
        Me.txtAlt = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdUseActual = New System.Windows.Forms.Button
        Me.optImageSizePercent = New System.Windows.Forms.RadioButton
        Me.optImageSizePixels = New System.Windows.Forms.RadioButton
        Me.txtHeight = New System.Windows.Forms.NumericUpDown
        Me.txtWidth = New System.Windows.Forms.NumericUpDown
        Me.lblHeight = New System.Windows.Forms.Label
        Me.lblWidth = New System.Windows.Forms.Label
        Me.chkSpecifySize = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtVSpace = New System.Windows.Forms.NumericUpDown
        Me.lblVertical = New System.Windows.Forms.Label
        Me.txtHSpace = New System.Windows.Forms.NumericUpDown
        Me.lblHorizontal = New System.Windows.Forms.Label
        Me.chkSpecifyWhiteSpace = New System.Windows.Forms.CheckBox
        Me.chkBorder = New System.Windows.Forms.CheckBox
        Me.txtBorder = New System.Windows.Forms.NumericUpDown
        Me.lblAlignment = New System.Windows.Forms.Label
        Me.cboAlignment = New System.Windows.Forms.ComboBox
        Me.cdlBrowse = New System.Windows.Forms.OpenFileDialog
        Me.fmeFilePathOutput = New System.Windows.Forms.GroupBox
        Me.chkNetPathMethod = New System.Windows.Forms.CheckBox
        Me.chkExcludePath = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkNoPreview = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblNoPicture = New System.Windows.Forms.Label
        Me.imgPreview = New System.Windows.Forms.PictureBox
        Me.imgProcess = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtVSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBorder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmeFilePathOutput.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(506, 12)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 15
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(506, 44)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 16
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblImageLocation
        '
        Me.lblImageLocation.AutoSize = True
        Me.lblImageLocation.Location = New System.Drawing.Point(8, 8)
        Me.lblImageLocation.Name = "lblImageLocation"
        Me.lblImageLocation.Size = New System.Drawing.Size(60, 13)
        Me.lblImageLocation.TabIndex = 0
        Me.lblImageLocation.Text = "Image path"
        '
        'txtSrc
        '
        Me.txtSrc.Location = New System.Drawing.Point(8, 24)
        Me.txtSrc.Name = "txtSrc"
        Me.txtSrc.Size = New System.Drawing.Size(402, 20)
        Me.txtSrc.TabIndex = 1
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Location = New System.Drawing.Point(416, 22)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(75, 23)
        Me.cmdBrowse.TabIndex = 2
        Me.cmdBrowse.Text = "Browse..."
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'lblImageName
        '
        Me.lblImageName.AutoSize = True
        Me.lblImageName.Location = New System.Drawing.Point(8, 138)
        Me.lblImageName.Name = "lblImageName"
        Me.lblImageName.Size = New System.Drawing.Size(65, 13)
        Me.lblImageName.TabIndex = 4
        Me.lblImageName.Text = "Image name"
        '
        'txtImgName
        '
        Me.txtImgName.Location = New System.Drawing.Point(8, 154)
        Me.txtImgName.Name = "txtImgName"
        Me.txtImgName.Size = New System.Drawing.Size(312, 20)
        Me.txtImgName.TabIndex = 5
        '
        'lblAltText
        '
        Me.lblAltText.AutoSize = True
        Me.lblAltText.Location = New System.Drawing.Point(8, 186)
        Me.lblAltText.Name = "lblAltText"
        Me.lblAltText.Size = New System.Drawing.Size(77, 13)
        Me.lblAltText.TabIndex = 6
        Me.lblAltText.Text = "Alternative text"
        '
        'txtAlt
        '
        Me.txtAlt.Location = New System.Drawing.Point(8, 202)
        Me.txtAlt.Name = "txtAlt"
        Me.txtAlt.Size = New System.Drawing.Size(312, 20)
        Me.txtAlt.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdUseActual)
        Me.GroupBox1.Controls.Add(Me.optImageSizePercent)
        Me.GroupBox1.Controls.Add(Me.optImageSizePixels)
        Me.GroupBox1.Controls.Add(Me.txtHeight)
        Me.GroupBox1.Controls.Add(Me.txtWidth)
        Me.GroupBox1.Controls.Add(Me.lblHeight)
        Me.GroupBox1.Controls.Add(Me.lblWidth)
        Me.GroupBox1.Controls.Add(Me.chkSpecifySize)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 234)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 88)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'cmdUseActual
        '
        Me.cmdUseActual.Enabled = False
        Me.cmdUseActual.Location = New System.Drawing.Point(177, 43)
        Me.cmdUseActual.Name = "cmdUseActual"
        Me.cmdUseActual.Size = New System.Drawing.Size(121, 23)
        Me.cmdUseActual.TabIndex = 6
        Me.cmdUseActual.Text = "Reset to Actual Size"
        Me.cmdUseActual.UseVisualStyleBackColor = True
        '
        'optImageSizePercent
        '
        Me.optImageSizePercent.AutoSize = True
        Me.optImageSizePercent.Enabled = False
        Me.optImageSizePercent.Location = New System.Drawing.Point(236, 19)
        Me.optImageSizePercent.Name = "optImageSizePercent"
        Me.optImageSizePercent.Size = New System.Drawing.Size(62, 17)
        Me.optImageSizePercent.TabIndex = 5
        Me.optImageSizePercent.Text = "Percent"
        Me.optImageSizePercent.UseVisualStyleBackColor = True
        '
        'optImageSizePixels
        '
        Me.optImageSizePixels.AutoSize = True
        Me.optImageSizePixels.Checked = True
        Me.optImageSizePixels.Enabled = False
        Me.optImageSizePixels.Location = New System.Drawing.Point(177, 19)
        Me.optImageSizePixels.Name = "optImageSizePixels"
        Me.optImageSizePixels.Size = New System.Drawing.Size(52, 17)
        Me.optImageSizePixels.TabIndex = 4
        Me.optImageSizePixels.TabStop = True
        Me.optImageSizePixels.Text = "Pixels"
        Me.optImageSizePixels.UseVisualStyleBackColor = True
        '
        'txtHeight
        '
        Me.txtHeight.Enabled = False
        Me.txtHeight.Location = New System.Drawing.Point(64, 56)
        Me.txtHeight.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(56, 20)
        Me.txtHeight.TabIndex = 3
        '
        'txtWidth
        '
        Me.txtWidth.Enabled = False
        Me.txtWidth.Location = New System.Drawing.Point(64, 24)
        Me.txtWidth.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(56, 20)
        Me.txtWidth.TabIndex = 1
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Enabled = False
        Me.lblHeight.Location = New System.Drawing.Point(16, 56)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(41, 13)
        Me.lblHeight.TabIndex = 2
        Me.lblHeight.Text = "Height:"
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Enabled = False
        Me.lblWidth.Location = New System.Drawing.Point(16, 24)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(38, 13)
        Me.lblWidth.TabIndex = 0
        Me.lblWidth.Text = "Width:"
        '
        'chkSpecifySize
        '
        Me.chkSpecifySize.AutoSize = True
        Me.chkSpecifySize.Checked = True
        Me.chkSpecifySize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpecifySize.Location = New System.Drawing.Point(8, 0)
        Me.chkSpecifySize.Name = "chkSpecifySize"
        Me.chkSpecifySize.Size = New System.Drawing.Size(82, 17)
        Me.chkSpecifySize.TabIndex = 0
        Me.chkSpecifySize.Text = "Specify size"
        Me.chkSpecifySize.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtVSpace)
        Me.GroupBox2.Controls.Add(Me.lblVertical)
        Me.GroupBox2.Controls.Add(Me.txtHSpace)
        Me.GroupBox2.Controls.Add(Me.lblHorizontal)
        Me.GroupBox2.Controls.Add(Me.chkSpecifyWhiteSpace)
        Me.GroupBox2.Location = New System.Drawing.Point(339, 234)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(152, 88)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        '
        'txtVSpace
        '
        Me.txtVSpace.Enabled = False
        Me.txtVSpace.Location = New System.Drawing.Point(80, 56)
        Me.txtVSpace.Name = "txtVSpace"
        Me.txtVSpace.Size = New System.Drawing.Size(56, 20)
        Me.txtVSpace.TabIndex = 4
        '
        'lblVertical
        '
        Me.lblVertical.AutoSize = True
        Me.lblVertical.Enabled = False
        Me.lblVertical.Location = New System.Drawing.Point(16, 56)
        Me.lblVertical.Name = "lblVertical"
        Me.lblVertical.Size = New System.Drawing.Size(45, 13)
        Me.lblVertical.TabIndex = 3
        Me.lblVertical.Text = "Vertical:"
        '
        'txtHSpace
        '
        Me.txtHSpace.Enabled = False
        Me.txtHSpace.Location = New System.Drawing.Point(80, 24)
        Me.txtHSpace.Name = "txtHSpace"
        Me.txtHSpace.Size = New System.Drawing.Size(56, 20)
        Me.txtHSpace.TabIndex = 2
        '
        'lblHorizontal
        '
        Me.lblHorizontal.AutoSize = True
        Me.lblHorizontal.Enabled = False
        Me.lblHorizontal.Location = New System.Drawing.Point(16, 24)
        Me.lblHorizontal.Name = "lblHorizontal"
        Me.lblHorizontal.Size = New System.Drawing.Size(57, 13)
        Me.lblHorizontal.TabIndex = 1
        Me.lblHorizontal.Text = "Horizontal:"
        '
        'chkSpecifyWhiteSpace
        '
        Me.chkSpecifyWhiteSpace.AutoSize = True
        Me.chkSpecifyWhiteSpace.Location = New System.Drawing.Point(8, 0)
        Me.chkSpecifyWhiteSpace.Name = "chkSpecifyWhiteSpace"
        Me.chkSpecifyWhiteSpace.Size = New System.Drawing.Size(121, 17)
        Me.chkSpecifyWhiteSpace.TabIndex = 0
        Me.chkSpecifyWhiteSpace.Text = "Specify white space"
        Me.chkSpecifyWhiteSpace.UseVisualStyleBackColor = True
        '
        'chkBorder
        '
        Me.chkBorder.AutoSize = True
        Me.chkBorder.Location = New System.Drawing.Point(8, 330)
        Me.chkBorder.Name = "chkBorder"
        Me.chkBorder.Size = New System.Drawing.Size(145, 17)
        Me.chkBorder.TabIndex = 9
        Me.chkBorder.Text = "Specify border thickness:"
        Me.chkBorder.UseVisualStyleBackColor = True
        '
        'txtBorder
        '
        Me.txtBorder.Location = New System.Drawing.Point(160, 330)
        Me.txtBorder.Name = "txtBorder"
        Me.txtBorder.Size = New System.Drawing.Size(48, 20)
        Me.txtBorder.TabIndex = 10
        '
        'lblAlignment
        '
        Me.lblAlignment.AutoSize = True
        Me.lblAlignment.Location = New System.Drawing.Point(227, 330)
        Me.lblAlignment.Name = "lblAlignment"
        Me.lblAlignment.Size = New System.Drawing.Size(56, 13)
        Me.lblAlignment.TabIndex = 11
        Me.lblAlignment.Text = "Alignment:"
        '
        'cboAlignment
        '
        Me.cboAlignment.FormattingEnabled = True
        Me.cboAlignment.Items.AddRange(New Object() {"bottom", "middle", "top", "left", "right"})
        Me.cboAlignment.Location = New System.Drawing.Point(283, 330)
        Me.cboAlignment.Name = "cboAlignment"
        Me.cboAlignment.Size = New System.Drawing.Size(72, 21)
        Me.cboAlignment.TabIndex = 12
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
        Me.fmeFilePathOutput.Location = New System.Drawing.Point(8, 51)
        Me.fmeFilePathOutput.Name = "fmeFilePathOutput"
        Me.fmeFilePathOutput.Size = New System.Drawing.Size(309, 74)
        Me.fmeFilePathOutput.TabIndex = 3
        Me.fmeFilePathOutput.TabStop = False
        Me.fmeFilePathOutput.Text = "File path output options"
        '
        'chkNetPathMethod
        '
        Me.chkNetPathMethod.AutoSize = True
        Me.chkNetPathMethod.Location = New System.Drawing.Point(11, 43)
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkNoPreview)
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Location = New System.Drawing.Point(326, 51)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(165, 171)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Preview"
        '
        'chkNoPreview
        '
        Me.chkNoPreview.AutoSize = True
        Me.chkNoPreview.Location = New System.Drawing.Point(6, 151)
        Me.chkNoPreview.Name = "chkNoPreview"
        Me.chkNoPreview.Size = New System.Drawing.Size(132, 17)
        Me.chkNoPreview.TabIndex = 1
        Me.chkNoPreview.Text = "Disable image preview"
        Me.chkNoPreview.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblNoPicture)
        Me.Panel1.Controls.Add(Me.imgPreview)
        Me.Panel1.Location = New System.Drawing.Point(6, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(153, 127)
        Me.Panel1.TabIndex = 0
        '
        'lblNoPicture
        '
        Me.lblNoPicture.AutoSize = True
        Me.lblNoPicture.Location = New System.Drawing.Point(20, 51)
        Me.lblNoPicture.Name = "lblNoPicture"
        Me.lblNoPicture.Size = New System.Drawing.Size(114, 13)
        Me.lblNoPicture.TabIndex = 0
        Me.lblNoPicture.Text = "(Preview not available)"
        '
        'imgPreview
        '
        Me.imgPreview.Location = New System.Drawing.Point(-2, -2)
        Me.imgPreview.Name = "imgPreview"
        Me.imgPreview.Size = New System.Drawing.Size(100, 50)
        Me.imgPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgPreview.TabIndex = 0
        Me.imgPreview.TabStop = False
        '
        'imgProcess
        '
        Me.imgProcess.Location = New System.Drawing.Point(530, 74)
        Me.imgProcess.Name = "imgProcess"
        Me.imgProcess.Size = New System.Drawing.Size(51, 37)
        Me.imgProcess.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgProcess.TabIndex = 17
        Me.imgProcess.TabStop = False
        Me.imgProcess.Visible = False
        '
        'frmInsImage
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(594, 361)
        Me.Controls.Add(Me.imgProcess)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.fmeFilePathOutput)
        Me.Controls.Add(Me.cboAlignment)
        Me.Controls.Add(Me.lblAlignment)
        Me.Controls.Add(Me.txtBorder)
        Me.Controls.Add(Me.chkBorder)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtAlt)
        Me.Controls.Add(Me.lblAltText)
        Me.Controls.Add(Me.txtImgName)
        Me.Controls.Add(Me.lblImageName)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.txtSrc)
        Me.Controls.Add(Me.lblImageLocation)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsImage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Image"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtVSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBorder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmeFilePathOutput.ResumeLayout(False)
        Me.fmeFilePathOutput.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblImageLocation As System.Windows.Forms.Label
    Friend WithEvents txtSrc As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents lblImageName As System.Windows.Forms.Label
    Friend WithEvents txtImgName As System.Windows.Forms.TextBox
    Friend WithEvents lblAltText As System.Windows.Forms.Label
    Friend WithEvents txtAlt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents chkSpecifySize As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSpecifyWhiteSpace As System.Windows.Forms.CheckBox
    Friend WithEvents txtVSpace As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVertical As System.Windows.Forms.Label
    Friend WithEvents txtHSpace As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHorizontal As System.Windows.Forms.Label
    Friend WithEvents chkBorder As System.Windows.Forms.CheckBox
    Friend WithEvents txtBorder As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAlignment As System.Windows.Forms.Label
    Friend WithEvents cboAlignment As System.Windows.Forms.ComboBox
    Friend WithEvents cdlBrowse As System.Windows.Forms.OpenFileDialog
    Friend WithEvents fmeFilePathOutput As System.Windows.Forms.GroupBox
    Friend WithEvents chkExcludePath As System.Windows.Forms.CheckBox
    Friend WithEvents chkNetPathMethod As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoPreview As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optImageSizePercent As System.Windows.Forms.RadioButton
    Friend WithEvents optImageSizePixels As System.Windows.Forms.RadioButton
    Friend WithEvents cmdUseActual As System.Windows.Forms.Button
    Friend WithEvents lblNoPicture As System.Windows.Forms.Label
    Friend WithEvents imgPreview As System.Windows.Forms.PictureBox
    Friend WithEvents imgProcess As System.Windows.Forms.PictureBox
End Class
