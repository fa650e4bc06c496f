<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the _Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the _Form Designer
    'It can be modified using the Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tabpgFiles = New System.Windows.Forms.TabPage
        Me.chkSaveWindowSettings = New System.Windows.Forms.CheckBox
        Me.chkAutoRefreshColourCoding = New System.Windows.Forms.CheckBox
        Me.chkShowSplash = New System.Windows.Forms.CheckBox
        Me.tabpgEdit = New System.Windows.Forms.TabPage
        Me.chkNoCSSandPHPVisualEditing = New System.Windows.Forms.CheckBox
        Me.chkSelectTitle = New System.Windows.Forms.CheckBox
        Me.chkWordWrap = New System.Windows.Forms.CheckBox
        Me.chkColourCode = New System.Windows.Forms.CheckBox
        Me.chkAskEditingMode = New System.Windows.Forms.CheckBox
        Me.chkActivateHyperlinks = New System.Windows.Forms.CheckBox
        Me.tabStartupCode = New System.Windows.Forms.TabPage
        Me.cmdPaste = New System.Windows.Forms.Button
        Me.cmdResetCode = New System.Windows.Forms.Button
        Me.txtStartupCode = New System.Windows.Forms.TextBox
        Me.chkUseStartupCode = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optStartupWelcomeScreen = New System.Windows.Forms.RadioButton
        Me.optStartupNewDocument = New System.Windows.Forms.RadioButton
        Me.optStartupWait = New System.Windows.Forms.RadioButton
        Me.tabOptions.SuspendLayout()
        Me.tabpgFiles.SuspendLayout()
        Me.tabpgEdit.SuspendLayout()
        Me.tabStartupCode.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(432, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(432, 40)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.tabpgFiles)
        Me.tabOptions.Controls.Add(Me.tabpgEdit)
        Me.tabOptions.Controls.Add(Me.tabStartupCode)
        Me.tabOptions.Location = New System.Drawing.Point(8, 8)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.Size = New System.Drawing.Size(416, 232)
        Me.tabOptions.TabIndex = 1
        '
        'tabpgFiles
        '
        Me.tabpgFiles.Controls.Add(Me.GroupBox1)
        Me.tabpgFiles.Controls.Add(Me.chkSaveWindowSettings)
        Me.tabpgFiles.Controls.Add(Me.chkAutoRefreshColourCoding)
        Me.tabpgFiles.Controls.Add(Me.chkShowSplash)
        Me.tabpgFiles.Location = New System.Drawing.Point(4, 22)
        Me.tabpgFiles.Name = "tabpgFiles"
        Me.tabpgFiles.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpgFiles.Size = New System.Drawing.Size(408, 206)
        Me.tabpgFiles.TabIndex = 0
        Me.tabpgFiles.Text = "View"
        Me.tabpgFiles.UseVisualStyleBackColor = True
        '
        'chkSaveWindowSettings
        '
        Me.chkSaveWindowSettings.AutoSize = True
        Me.chkSaveWindowSettings.Location = New System.Drawing.Point(8, 56)
        Me.chkSaveWindowSettings.Name = "chkSaveWindowSettings"
        Me.chkSaveWindowSettings.Size = New System.Drawing.Size(163, 17)
        Me.chkSaveWindowSettings.TabIndex = 2
        Me.chkSaveWindowSettings.Text = "Save window settings on exit"
        Me.chkSaveWindowSettings.UseVisualStyleBackColor = True
        '
        'chkAutoRefreshColourCoding
        '
        Me.chkAutoRefreshColourCoding.AutoSize = True
        Me.chkAutoRefreshColourCoding.Location = New System.Drawing.Point(8, 32)
        Me.chkAutoRefreshColourCoding.Name = "chkAutoRefreshColourCoding"
        Me.chkAutoRefreshColourCoding.Size = New System.Drawing.Size(288, 17)
        Me.chkAutoRefreshColourCoding.TabIndex = 1
        Me.chkAutoRefreshColourCoding.Text = "Automatically refresh the editing window's colour coding"
        Me.chkAutoRefreshColourCoding.UseVisualStyleBackColor = True
        '
        'chkShowSplash
        '
        Me.chkShowSplash.AutoSize = True
        Me.chkShowSplash.Location = New System.Drawing.Point(8, 8)
        Me.chkShowSplash.Name = "chkShowSplash"
        Me.chkShowSplash.Size = New System.Drawing.Size(171, 17)
        Me.chkShowSplash.TabIndex = 0
        Me.chkShowSplash.Text = "Show splash screen at start-up"
        Me.chkShowSplash.UseVisualStyleBackColor = True
        '
        'tabpgEdit
        '
        Me.tabpgEdit.Controls.Add(Me.chkNoCSSandPHPVisualEditing)
        Me.tabpgEdit.Controls.Add(Me.chkSelectTitle)
        Me.tabpgEdit.Controls.Add(Me.chkWordWrap)
        Me.tabpgEdit.Controls.Add(Me.chkColourCode)
        Me.tabpgEdit.Controls.Add(Me.chkAskEditingMode)
        Me.tabpgEdit.Controls.Add(Me.chkActivateHyperlinks)
        Me.tabpgEdit.Location = New System.Drawing.Point(4, 22)
        Me.tabpgEdit.Name = "tabpgEdit"
        Me.tabpgEdit.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpgEdit.Size = New System.Drawing.Size(408, 206)
        Me.tabpgEdit.TabIndex = 1
        Me.tabpgEdit.Text = "Edit"
        Me.tabpgEdit.UseVisualStyleBackColor = True
        '
        'chkNoCSSandPHPVisualEditing
        '
        Me.chkNoCSSandPHPVisualEditing.AutoSize = True
        Me.chkNoCSSandPHPVisualEditing.Location = New System.Drawing.Point(8, 128)
        Me.chkNoCSSandPHPVisualEditing.Name = "chkNoCSSandPHPVisualEditing"
        Me.chkNoCSSandPHPVisualEditing.Size = New System.Drawing.Size(233, 17)
        Me.chkNoCSSandPHPVisualEditing.TabIndex = 5
        Me.chkNoCSSandPHPVisualEditing.Text = "Turn off visual editing for PHP and CSS files"
        Me.chkNoCSSandPHPVisualEditing.UseVisualStyleBackColor = True
        '
        'chkSelectTitle
        '
        Me.chkSelectTitle.AutoSize = True
        Me.chkSelectTitle.Location = New System.Drawing.Point(8, 104)
        Me.chkSelectTitle.Name = "chkSelectTitle"
        Me.chkSelectTitle.Size = New System.Drawing.Size(223, 17)
        Me.chkSelectTitle.TabIndex = 4
        Me.chkSelectTitle.Text = "Select title when creating new documents"
        Me.chkSelectTitle.UseVisualStyleBackColor = True
        '
        'chkWordWrap
        '
        Me.chkWordWrap.AutoSize = True
        Me.chkWordWrap.Location = New System.Drawing.Point(8, 80)
        Me.chkWordWrap.Name = "chkWordWrap"
        Me.chkWordWrap.Size = New System.Drawing.Size(98, 17)
        Me.chkWordWrap.TabIndex = 3
        Me.chkWordWrap.Text = "Word wrap text"
        Me.chkWordWrap.UseVisualStyleBackColor = True
        '
        'chkColourCode
        '
        Me.chkColourCode.AutoSize = True
        Me.chkColourCode.Location = New System.Drawing.Point(8, 56)
        Me.chkColourCode.Name = "chkColourCode"
        Me.chkColourCode.Size = New System.Drawing.Size(152, 17)
        Me.chkColourCode.TabIndex = 2
        Me.chkColourCode.Text = "Colour Code HTML Syntax"
        Me.chkColourCode.UseVisualStyleBackColor = True
        '
        'chkAskEditingMode
        '
        Me.chkAskEditingMode.AutoSize = True
        Me.chkAskEditingMode.Location = New System.Drawing.Point(8, 32)
        Me.chkAskEditingMode.Name = "chkAskEditingMode"
        Me.chkAskEditingMode.Size = New System.Drawing.Size(383, 17)
        Me.chkAskEditingMode.TabIndex = 1
        Me.chkAskEditingMode.Text = "Ask which editing mode I want to use when opening or creating documents."
        Me.chkAskEditingMode.UseVisualStyleBackColor = True
        '
        'chkActivateHyperlinks
        '
        Me.chkActivateHyperlinks.AutoSize = True
        Me.chkActivateHyperlinks.Location = New System.Drawing.Point(8, 8)
        Me.chkActivateHyperlinks.Name = "chkActivateHyperlinks"
        Me.chkActivateHyperlinks.Size = New System.Drawing.Size(115, 17)
        Me.chkActivateHyperlinks.TabIndex = 0
        Me.chkActivateHyperlinks.Text = "Activate hyperlinks"
        Me.chkActivateHyperlinks.UseVisualStyleBackColor = True
        '
        'tabStartupCode
        '
        Me.tabStartupCode.Controls.Add(Me.cmdPaste)
        Me.tabStartupCode.Controls.Add(Me.cmdResetCode)
        Me.tabStartupCode.Controls.Add(Me.txtStartupCode)
        Me.tabStartupCode.Controls.Add(Me.chkUseStartupCode)
        Me.tabStartupCode.Location = New System.Drawing.Point(4, 22)
        Me.tabStartupCode.Name = "tabStartupCode"
        Me.tabStartupCode.Size = New System.Drawing.Size(408, 206)
        Me.tabStartupCode.TabIndex = 2
        Me.tabStartupCode.Text = "Start-up Code"
        Me.tabStartupCode.UseVisualStyleBackColor = True
        '
        'cmdPaste
        '
        Me.cmdPaste.Location = New System.Drawing.Point(152, 176)
        Me.cmdPaste.Name = "cmdPaste"
        Me.cmdPaste.Size = New System.Drawing.Size(123, 23)
        Me.cmdPaste.TabIndex = 3
        Me.cmdPaste.Text = "Paste from Clipboard"
        Me.cmdPaste.UseVisualStyleBackColor = True
        '
        'cmdResetCode
        '
        Me.cmdResetCode.Location = New System.Drawing.Point(280, 176)
        Me.cmdResetCode.Name = "cmdResetCode"
        Me.cmdResetCode.Size = New System.Drawing.Size(123, 23)
        Me.cmdResetCode.TabIndex = 2
        Me.cmdResetCode.Text = "Reset to Default Code"
        Me.cmdResetCode.UseVisualStyleBackColor = True
        '
        'txtStartupCode
        '
        Me.txtStartupCode.AcceptsReturn = True
        Me.txtStartupCode.AcceptsTab = True
        Me.txtStartupCode.Location = New System.Drawing.Point(8, 32)
        Me.txtStartupCode.Multiline = True
        Me.txtStartupCode.Name = "txtStartupCode"
        Me.txtStartupCode.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtStartupCode.Size = New System.Drawing.Size(392, 136)
        Me.txtStartupCode.TabIndex = 1
        Me.txtStartupCode.WordWrap = False
        '
        'chkUseStartupCode
        '
        Me.chkUseStartupCode.AutoSize = True
        Me.chkUseStartupCode.Checked = True
        Me.chkUseStartupCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseStartupCode.Location = New System.Drawing.Point(8, 8)
        Me.chkUseStartupCode.Name = "chkUseStartupCode"
        Me.chkUseStartupCode.Size = New System.Drawing.Size(227, 17)
        Me.chkUseStartupCode.TabIndex = 0
        Me.chkUseStartupCode.Text = "Add the following code to new documents:"
        Me.chkUseStartupCode.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optStartupWait)
        Me.GroupBox1.Controls.Add(Me.optStartupNewDocument)
        Me.GroupBox1.Controls.Add(Me.optStartupWelcomeScreen)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 96)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Startup option"
        '
        'optStartupWelcomeScreen
        '
        Me.optStartupWelcomeScreen.AutoSize = True
        Me.optStartupWelcomeScreen.Checked = True
        Me.optStartupWelcomeScreen.Location = New System.Drawing.Point(16, 24)
        Me.optStartupWelcomeScreen.Name = "optStartupWelcomeScreen"
        Me.optStartupWelcomeScreen.Size = New System.Drawing.Size(150, 17)
        Me.optStartupWelcomeScreen.TabIndex = 0
        Me.optStartupWelcomeScreen.TabStop = True
        Me.optStartupWelcomeScreen.Text = "Show the welcome screen"
        Me.optStartupWelcomeScreen.UseVisualStyleBackColor = True
        '
        'optStartupNewDocument
        '
        Me.optStartupNewDocument.AutoSize = True
        Me.optStartupNewDocument.Location = New System.Drawing.Point(16, 48)
        Me.optStartupNewDocument.Name = "optStartupNewDocument"
        Me.optStartupNewDocument.Size = New System.Drawing.Size(138, 17)
        Me.optStartupNewDocument.TabIndex = 1
        Me.optStartupNewDocument.Text = "Create a new document"
        Me.optStartupNewDocument.UseVisualStyleBackColor = True
        '
        'optStartupWait
        '
        Me.optStartupWait.AutoSize = True
        Me.optStartupWait.Location = New System.Drawing.Point(16, 72)
        Me.optStartupWait.Name = "optStartupWait"
        Me.optStartupWait.Size = New System.Drawing.Size(128, 17)
        Me.optStartupWait.TabIndex = 2
        Me.optStartupWait.Text = "Only start the program"
        Me.optStartupWait.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(518, 246)
        Me.Controls.Add(Me.tabOptions)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.tabOptions.ResumeLayout(False)
        Me.tabpgFiles.ResumeLayout(False)
        Me.tabpgFiles.PerformLayout()
        Me.tabpgEdit.ResumeLayout(False)
        Me.tabpgEdit.PerformLayout()
        Me.tabStartupCode.ResumeLayout(False)
        Me.tabStartupCode.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tabpgFiles As System.Windows.Forms.TabPage
    Friend WithEvents chkAutoRefreshColourCoding As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowSplash As System.Windows.Forms.CheckBox
    Friend WithEvents tabpgEdit As System.Windows.Forms.TabPage
    Friend WithEvents chkSelectTitle As System.Windows.Forms.CheckBox
    Friend WithEvents chkWordWrap As System.Windows.Forms.CheckBox
    Friend WithEvents chkColourCode As System.Windows.Forms.CheckBox
    Friend WithEvents chkAskEditingMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivateHyperlinks As System.Windows.Forms.CheckBox
    Friend WithEvents tabStartupCode As System.Windows.Forms.TabPage
    Friend WithEvents chkUseStartupCode As System.Windows.Forms.CheckBox
    Friend WithEvents cmdResetCode As System.Windows.Forms.Button
    Friend WithEvents txtStartupCode As System.Windows.Forms.TextBox
    Friend WithEvents chkNoCSSandPHPVisualEditing As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPaste As System.Windows.Forms.Button
    Friend WithEvents chkSaveWindowSettings As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optStartupWelcomeScreen As System.Windows.Forms.RadioButton
    Friend WithEvents optStartupWait As System.Windows.Forms.RadioButton
    Friend WithEvents optStartupNewDocument As System.Windows.Forms.RadioButton
End Class
