Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Drawing
Imports System.IO
Imports System.Resources
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Text
Imports System.Windows.Forms
Imports System.ComponentModel.Design

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsHyperlink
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsHyperlink))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblHyperlink = New System.Windows.Forms.Label
        Me.txtHyperlink = New System.Windows.Forms.TextBox
        Me.cmdCheckHyperlink = New System.Windows.Forms.Button
        Me.txtText = New System.Windows.Forms.TextBox
        Me.lblTarget = New System.Windows.Forms.Label
        Me.txtTarget = New System.Windows.Forms.TextBox
        Me.cmdFilePath = New System.Windows.Forms.Button
        Me.cdlGeneralFile = New System.Windows.Forms.OpenFileDialog
        Me.fmeFilePathOutput = New System.Windows.Forms.GroupBox
        Me.chkNetPathMethod = New System.Windows.Forms.CheckBox
        Me.chkExcludePath = New System.Windows.Forms.CheckBox
        Me.fmeLinkType = New System.Windows.Forms.GroupBox
        Me.optLinkTypeOther = New System.Windows.Forms.RadioButton
        Me.optLinkTypeEmail = New System.Windows.Forms.RadioButton
        Me.optLinkTypeStandard = New System.Windows.Forms.RadioButton
        Me.optLinkTypeText = New System.Windows.Forms.RadioButton
        Me.optLinkTypeImage = New System.Windows.Forms.RadioButton
        Me.txtImagePath = New System.Windows.Forms.TextBox
        Me.cmdBrowseImage = New System.Windows.Forms.Button
        Me.fmeLinkDetails = New System.Windows.Forms.GroupBox
        Me.txtImageAltText = New System.Windows.Forms.TextBox
        Me.lblImageAltText = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTabIndex = New System.Windows.Forms.TextBox
        Me.cdlBrowseImage = New System.Windows.Forms.OpenFileDialog
        Me.fmeFilePathOutput.SuspendLayout()
        Me.fmeLinkType.SuspendLayout()
        Me.fmeLinkDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(422, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(422, 40)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblHyperlink
        '
        Me.lblHyperlink.AutoSize = True
        Me.lblHyperlink.Location = New System.Drawing.Point(10, 25)
        Me.lblHyperlink.Name = "lblHyperlink"
        Me.lblHyperlink.Size = New System.Drawing.Size(79, 13)
        Me.lblHyperlink.TabIndex = 1
        Me.lblHyperlink.Text = "Hyperlink URL:"
        '
        'txtHyperlink
        '
        Me.txtHyperlink.Location = New System.Drawing.Point(10, 41)
        Me.txtHyperlink.Name = "txtHyperlink"
        Me.txtHyperlink.Size = New System.Drawing.Size(256, 20)
        Me.txtHyperlink.TabIndex = 2
        Me.txtHyperlink.Text = "http://"
        '
        'cmdCheckHyperlink
        '
        Me.cmdCheckHyperlink.Location = New System.Drawing.Point(274, 68)
        Me.cmdCheckHyperlink.Name = "cmdCheckHyperlink"
        Me.cmdCheckHyperlink.Size = New System.Drawing.Size(112, 23)
        Me.cmdCheckHyperlink.TabIndex = 4
        Me.cmdCheckHyperlink.Text = "Check Hyperlink..."
        Me.cmdCheckHyperlink.UseVisualStyleBackColor = True
        '
        'txtText
        '
        Me.txtText.Location = New System.Drawing.Point(119, 99)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(267, 20)
        Me.txtText.TabIndex = 6
        '
        'lblTarget
        '
        Me.lblTarget.AutoSize = True
        Me.lblTarget.Location = New System.Drawing.Point(9, 338)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Size = New System.Drawing.Size(70, 13)
        Me.lblTarget.TabIndex = 3
        Me.lblTarget.Text = "Target frame:"
        '
        'txtTarget
        '
        Me.txtTarget.Location = New System.Drawing.Point(88, 338)
        Me.txtTarget.Name = "txtTarget"
        Me.txtTarget.Size = New System.Drawing.Size(166, 20)
        Me.txtTarget.TabIndex = 4
        '
        'cmdFilePath
        '
        Me.cmdFilePath.Location = New System.Drawing.Point(274, 39)
        Me.cmdFilePath.Name = "cmdFilePath"
        Me.cmdFilePath.Size = New System.Drawing.Size(112, 23)
        Me.cmdFilePath.TabIndex = 3
        Me.cmdFilePath.Text = "Browse for File..."
        Me.cmdFilePath.UseVisualStyleBackColor = True
        '
        'cdlGeneralFile
        '
        Me.cdlGeneralFile.Filter = "All Files (*.*)|*.*"
        '
        'fmeFilePathOutput
        '
        Me.fmeFilePathOutput.Controls.Add(Me.chkNetPathMethod)
        Me.fmeFilePathOutput.Controls.Add(Me.chkExcludePath)
        Me.fmeFilePathOutput.Location = New System.Drawing.Point(9, 282)
        Me.fmeFilePathOutput.Name = "fmeFilePathOutput"
        Me.fmeFilePathOutput.Size = New System.Drawing.Size(401, 49)
        Me.fmeFilePathOutput.TabIndex = 2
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
        'fmeLinkType
        '
        Me.fmeLinkType.Controls.Add(Me.optLinkTypeOther)
        Me.fmeLinkType.Controls.Add(Me.optLinkTypeEmail)
        Me.fmeLinkType.Controls.Add(Me.optLinkTypeStandard)
        Me.fmeLinkType.Location = New System.Drawing.Point(12, 8)
        Me.fmeLinkType.Name = "fmeLinkType"
        Me.fmeLinkType.Size = New System.Drawing.Size(398, 55)
        Me.fmeLinkType.TabIndex = 1
        Me.fmeLinkType.TabStop = False
        Me.fmeLinkType.Text = "Link type"
        '
        'optLinkTypeOther
        '
        Me.optLinkTypeOther.AutoSize = True
        Me.optLinkTypeOther.Location = New System.Drawing.Point(279, 20)
        Me.optLinkTypeOther.Name = "optLinkTypeOther"
        Me.optLinkTypeOther.Size = New System.Drawing.Size(51, 17)
        Me.optLinkTypeOther.TabIndex = 2
        Me.optLinkTypeOther.TabStop = True
        Me.optLinkTypeOther.Text = "Other"
        Me.optLinkTypeOther.UseVisualStyleBackColor = True
        '
        'optLinkTypeEmail
        '
        Me.optLinkTypeEmail.AutoSize = True
        Me.optLinkTypeEmail.Location = New System.Drawing.Point(167, 20)
        Me.optLinkTypeEmail.Name = "optLinkTypeEmail"
        Me.optLinkTypeEmail.Size = New System.Drawing.Size(89, 17)
        Me.optLinkTypeEmail.TabIndex = 1
        Me.optLinkTypeEmail.TabStop = True
        Me.optLinkTypeEmail.Text = "Email (mailto:)"
        Me.optLinkTypeEmail.UseVisualStyleBackColor = True
        '
        'optLinkTypeStandard
        '
        Me.optLinkTypeStandard.AutoSize = True
        Me.optLinkTypeStandard.Checked = True
        Me.optLinkTypeStandard.Location = New System.Drawing.Point(7, 20)
        Me.optLinkTypeStandard.Name = "optLinkTypeStandard"
        Me.optLinkTypeStandard.Size = New System.Drawing.Size(136, 17)
        Me.optLinkTypeStandard.TabIndex = 0
        Me.optLinkTypeStandard.TabStop = True
        Me.optLinkTypeStandard.Text = "Standard (file or http://)"
        Me.optLinkTypeStandard.UseVisualStyleBackColor = True
        '
        'optLinkTypeText
        '
        Me.optLinkTypeText.AutoSize = True
        Me.optLinkTypeText.Checked = True
        Me.optLinkTypeText.Location = New System.Drawing.Point(10, 99)
        Me.optLinkTypeText.Name = "optLinkTypeText"
        Me.optLinkTypeText.Size = New System.Drawing.Size(92, 17)
        Me.optLinkTypeText.TabIndex = 5
        Me.optLinkTypeText.TabStop = True
        Me.optLinkTypeText.Text = "Hyperlink text:"
        Me.optLinkTypeText.UseVisualStyleBackColor = True
        '
        'optLinkTypeImage
        '
        Me.optLinkTypeImage.AutoSize = True
        Me.optLinkTypeImage.Location = New System.Drawing.Point(10, 127)
        Me.optLinkTypeImage.Name = "optLinkTypeImage"
        Me.optLinkTypeImage.Size = New System.Drawing.Size(103, 17)
        Me.optLinkTypeImage.TabIndex = 7
        Me.optLinkTypeImage.TabStop = True
        Me.optLinkTypeImage.Text = "Hyperlink image:"
        Me.optLinkTypeImage.UseVisualStyleBackColor = True
        '
        'txtImagePath
        '
        Me.txtImagePath.Enabled = False
        Me.txtImagePath.Location = New System.Drawing.Point(119, 127)
        Me.txtImagePath.Name = "txtImagePath"
        Me.txtImagePath.Size = New System.Drawing.Size(149, 20)
        Me.txtImagePath.TabIndex = 8
        '
        'cmdBrowseImage
        '
        Me.cmdBrowseImage.Enabled = False
        Me.cmdBrowseImage.Location = New System.Drawing.Point(274, 125)
        Me.cmdBrowseImage.Name = "cmdBrowseImage"
        Me.cmdBrowseImage.Size = New System.Drawing.Size(112, 23)
        Me.cmdBrowseImage.TabIndex = 9
        Me.cmdBrowseImage.Text = "Browse for Image..."
        Me.cmdBrowseImage.UseVisualStyleBackColor = True
        '
        'fmeLinkDetails
        '
        Me.fmeLinkDetails.Controls.Add(Me.txtImageAltText)
        Me.fmeLinkDetails.Controls.Add(Me.lblImageAltText)
        Me.fmeLinkDetails.Controls.Add(Me.lblHyperlink)
        Me.fmeLinkDetails.Controls.Add(Me.cmdBrowseImage)
        Me.fmeLinkDetails.Controls.Add(Me.txtHyperlink)
        Me.fmeLinkDetails.Controls.Add(Me.txtImagePath)
        Me.fmeLinkDetails.Controls.Add(Me.cmdCheckHyperlink)
        Me.fmeLinkDetails.Controls.Add(Me.optLinkTypeImage)
        Me.fmeLinkDetails.Controls.Add(Me.txtText)
        Me.fmeLinkDetails.Controls.Add(Me.optLinkTypeText)
        Me.fmeLinkDetails.Controls.Add(Me.cmdFilePath)
        Me.fmeLinkDetails.Location = New System.Drawing.Point(12, 69)
        Me.fmeLinkDetails.Name = "fmeLinkDetails"
        Me.fmeLinkDetails.Size = New System.Drawing.Size(398, 207)
        Me.fmeLinkDetails.TabIndex = 0
        Me.fmeLinkDetails.TabStop = False
        Me.fmeLinkDetails.Text = "Link details:"
        '
        'txtImageAltText
        '
        Me.txtImageAltText.Enabled = False
        Me.txtImageAltText.Location = New System.Drawing.Point(119, 171)
        Me.txtImageAltText.Name = "txtImageAltText"
        Me.txtImageAltText.Size = New System.Drawing.Size(267, 20)
        Me.txtImageAltText.TabIndex = 11
        '
        'lblImageAltText
        '
        Me.lblImageAltText.AutoSize = True
        Me.lblImageAltText.Enabled = False
        Me.lblImageAltText.Location = New System.Drawing.Point(119, 154)
        Me.lblImageAltText.Name = "lblImageAltText"
        Me.lblImageAltText.Size = New System.Drawing.Size(111, 13)
        Me.lblImageAltText.TabIndex = 10
        Me.lblImageAltText.Text = "Image alternative text:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(260, 338)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Tab index:"
        '
        'txtTabIndex
        '
        Me.txtTabIndex.Location = New System.Drawing.Point(323, 338)
        Me.txtTabIndex.Name = "txtTabIndex"
        Me.txtTabIndex.Size = New System.Drawing.Size(87, 20)
        Me.txtTabIndex.TabIndex = 6
        '
        'cdlBrowseImage
        '
        Me.cdlBrowseImage.Filter = resources.GetString("cdlBrowseImage.Filter")
        Me.cdlBrowseImage.FilterIndex = 2
        Me.cdlBrowseImage.Title = "Browse for image"
        '
        'frmInsHyperlink
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(507, 366)
        Me.Controls.Add(Me.txtTabIndex)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fmeLinkDetails)
        Me.Controls.Add(Me.fmeLinkType)
        Me.Controls.Add(Me.fmeFilePathOutput)
        Me.Controls.Add(Me.txtTarget)
        Me.Controls.Add(Me.lblTarget)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsHyperlink"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Hyperlink"
        Me.fmeFilePathOutput.ResumeLayout(False)
        Me.fmeFilePathOutput.PerformLayout()
        Me.fmeLinkType.ResumeLayout(False)
        Me.fmeLinkType.PerformLayout()
        Me.fmeLinkDetails.ResumeLayout(False)
        Me.fmeLinkDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
