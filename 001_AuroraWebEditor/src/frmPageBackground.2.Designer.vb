<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPageBackground : Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPageBackground))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.fmeBackgroundImage = New System.Windows.Forms.GroupBox
        Me.cboRepeat = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboImagePosition = New System.Windows.Forms.ComboBox
        Me.cboAttachment = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.txtSrc = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cdlBrowse = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtColourCode = New System.Windows.Forms.ComboBox
        Me.cmdSelectColour = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdMarginsBorder = New System.Windows.Forms.Button
        Me.txtMarginRight = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtMarginLeft = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtMarginTop = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdMarginsReset = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.fmeBackgroundImage.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(256, 368)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(336, 368)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'fmeBackgroundImage
        '
        Me.fmeBackgroundImage.Controls.Add(Me.cboRepeat)
        Me.fmeBackgroundImage.Controls.Add(Me.Label4)
        Me.fmeBackgroundImage.Controls.Add(Me.Label3)
        Me.fmeBackgroundImage.Controls.Add(Me.cboImagePosition)
        Me.fmeBackgroundImage.Controls.Add(Me.cboAttachment)
        Me.fmeBackgroundImage.Controls.Add(Me.Label2)
        Me.fmeBackgroundImage.Controls.Add(Me.cmdBrowse)
        Me.fmeBackgroundImage.Controls.Add(Me.txtSrc)
        Me.fmeBackgroundImage.Controls.Add(Me.Label1)
        Me.fmeBackgroundImage.Location = New System.Drawing.Point(8, 8)
        Me.fmeBackgroundImage.Name = "fmeBackgroundImage"
        Me.fmeBackgroundImage.Size = New System.Drawing.Size(400, 160)
        Me.fmeBackgroundImage.TabIndex = 0
        Me.fmeBackgroundImage.TabStop = False
        Me.fmeBackgroundImage.Text = "Background Image"
        '
        'cboRepeat
        '
        Me.cboRepeat.FormattingEnabled = True
        Me.cboRepeat.Items.AddRange(New Object() {"", "repeat-x", "repeat-y", "no-repeat"})
        Me.cboRepeat.Location = New System.Drawing.Point(80, 120)
        Me.cboRepeat.Name = "cboRepeat"
        Me.cboRepeat.Size = New System.Drawing.Size(144, 21)
        Me.cboRepeat.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Repeat:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Position:"
        '
        'cboImagePosition
        '
        Me.cboImagePosition.FormattingEnabled = True
        Me.cboImagePosition.Items.AddRange(New Object() {"", "top", "top center", "right top", "left", "left center", "center", "right", "right center", "bottom left", "bottom", "bottom center", "bottom right"})
        Me.cboImagePosition.Location = New System.Drawing.Point(80, 88)
        Me.cboImagePosition.Name = "cboImagePosition"
        Me.cboImagePosition.Size = New System.Drawing.Size(144, 21)
        Me.cboImagePosition.TabIndex = 6
        '
        'cboAttachment
        '
        Me.cboAttachment.FormattingEnabled = True
        Me.cboAttachment.Items.AddRange(New Object() {"", "scroll", "fixed"})
        Me.cboAttachment.Location = New System.Drawing.Point(80, 56)
        Me.cboAttachment.Name = "cboAttachment"
        Me.cboAttachment.Size = New System.Drawing.Size(144, 21)
        Me.cboAttachment.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Attachment:"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Location = New System.Drawing.Point(320, 22)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(75, 23)
        Me.cmdBrowse.TabIndex = 2
        Me.cmdBrowse.Text = "Browse..."
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'txtSrc
        '
        Me.txtSrc.Location = New System.Drawing.Point(80, 24)
        Me.txtSrc.Name = "txtSrc"
        Me.txtSrc.Size = New System.Drawing.Size(232, 20)
        Me.txtSrc.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Image:"
        '
        'cdlBrowse
        '
        Me.cdlBrowse.Filter = resources.GetString("cdlBrowse.Filter")
        Me.cdlBrowse.FilterIndex = 2
        Me.cdlBrowse.Title = "Browse for image"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtColourCode)
        Me.GroupBox1.Controls.Add(Me.cmdSelectColour)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 56)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Background Colour"
        '
        'txtColourCode
        '
        Me.txtColourCode.FormattingEnabled = True
        Me.txtColourCode.Items.AddRange(New Object() {"", "black", "silver", "gray", "white", "maroon", "red", "purple", "fuchsia", "green", "lime", "olive", "yellow", "navy", "blue", "teal", "aqua"})
        Me.txtColourCode.Location = New System.Drawing.Point(112, 24)
        Me.txtColourCode.Name = "txtColourCode"
        Me.txtColourCode.Size = New System.Drawing.Size(121, 21)
        Me.txtColourCode.TabIndex = 1
        '
        'cmdSelectColour
        '
        Me.cmdSelectColour.Location = New System.Drawing.Point(240, 22)
        Me.cmdSelectColour.Name = "cmdSelectColour"
        Me.cmdSelectColour.Size = New System.Drawing.Size(152, 23)
        Me.cmdSelectColour.TabIndex = 2
        Me.cmdSelectColour.Text = "Advanced Colour Selector..."
        Me.cmdSelectColour.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Colour Code/Name:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.cmdMarginsReset)
        Me.GroupBox2.Controls.Add(Me.cmdMarginsBorder)
        Me.GroupBox2.Controls.Add(Me.txtMarginRight)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtMarginLeft)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtMarginTop)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 240)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 120)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Margins"
        '
        'cmdMarginsBorder
        '
        Me.cmdMarginsBorder.Location = New System.Drawing.Point(8, 56)
        Me.cmdMarginsBorder.Name = "cmdMarginsBorder"
        Me.cmdMarginsBorder.Size = New System.Drawing.Size(168, 23)
        Me.cmdMarginsBorder.TabIndex = 6
        Me.cmdMarginsBorder.Text = "Set all margins to page border"
        Me.cmdMarginsBorder.UseVisualStyleBackColor = True
        '
        'txtMarginRight
        '
        Me.txtMarginRight.Location = New System.Drawing.Point(320, 24)
        Me.txtMarginRight.Name = "txtMarginRight"
        Me.txtMarginRight.Size = New System.Drawing.Size(72, 20)
        Me.txtMarginRight.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(280, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Right:"
        '
        'txtMarginLeft
        '
        Me.txtMarginLeft.Location = New System.Drawing.Point(184, 24)
        Me.txtMarginLeft.Name = "txtMarginLeft"
        Me.txtMarginLeft.Size = New System.Drawing.Size(72, 20)
        Me.txtMarginLeft.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(144, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Left:"
        '
        'txtMarginTop
        '
        Me.txtMarginTop.Location = New System.Drawing.Point(48, 24)
        Me.txtMarginTop.Name = "txtMarginTop"
        Me.txtMarginTop.Size = New System.Drawing.Size(72, 20)
        Me.txtMarginTop.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Top:"
        '
        'cmdMarginsReset
        '
        Me.cmdMarginsReset.Location = New System.Drawing.Point(8, 88)
        Me.cmdMarginsReset.Name = "cmdMarginsReset"
        Me.cmdMarginsReset.Size = New System.Drawing.Size(200, 23)
        Me.cmdMarginsReset.TabIndex = 7
        Me.cmdMarginsReset.Text = "Reset margins to Web browser default"
        Me.cmdMarginsReset.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(184, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(198, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "(Recommended for professional designs)"
        '
        'frmPageBackground
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(418, 402)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.fmeBackgroundImage)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPageBackground"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Page Background and Margins"
        Me.fmeBackgroundImage.ResumeLayout(False)
        Me.fmeBackgroundImage.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
