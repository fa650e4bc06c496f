<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFind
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
        Me.lblFind = New System.Windows.Forms.Label
        Me.cboFindString = New System.Windows.Forms.ComboBox
        Me.lblReplace = New System.Windows.Forms.Label
        Me.cboReplace = New System.Windows.Forms.ComboBox
        Me.lblSearchDir = New System.Windows.Forms.Label
        Me.cboSearchDirection = New System.Windows.Forms.ComboBox
        Me.fmeOptions = New System.Windows.Forms.GroupBox
        Me.lblSearchType = New System.Windows.Forms.Label
        Me.cboSearchType = New System.Windows.Forms.ComboBox
        Me.chkWholeWords = New System.Windows.Forms.CheckBox
        Me.chkCase = New System.Windows.Forms.CheckBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdReplace = New System.Windows.Forms.Button
        Me.cmdReplaceAll = New System.Windows.Forms.Button
        Me.fmeOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.Location = New System.Drawing.Point(8, 8)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(59, 13)
        Me.lblFind.TabIndex = 0
        Me.lblFind.Text = "Find What:"
        '
        'cboFindString
        '
        Me.cboFindString.FormattingEnabled = True
        Me.cboFindString.Location = New System.Drawing.Point(104, 8)
        Me.cboFindString.Name = "cboFindString"
        Me.cboFindString.Size = New System.Drawing.Size(280, 21)
        Me.cboFindString.TabIndex = 1
        '
        'lblReplace
        '
        Me.lblReplace.AutoSize = True
        Me.lblReplace.Location = New System.Drawing.Point(8, 40)
        Me.lblReplace.Name = "lblReplace"
        Me.lblReplace.Size = New System.Drawing.Size(75, 13)
        Me.lblReplace.TabIndex = 2
        Me.lblReplace.Text = "Replace With:"
        Me.lblReplace.Visible = False
        '
        'cboReplace
        '
        Me.cboReplace.FormattingEnabled = True
        Me.cboReplace.Location = New System.Drawing.Point(104, 40)
        Me.cboReplace.Name = "cboReplace"
        Me.cboReplace.Size = New System.Drawing.Size(280, 21)
        Me.cboReplace.TabIndex = 3
        Me.cboReplace.Visible = False
        '
        'lblSearchDir
        '
        Me.lblSearchDir.AutoSize = True
        Me.lblSearchDir.Location = New System.Drawing.Point(8, 72)
        Me.lblSearchDir.Name = "lblSearchDir"
        Me.lblSearchDir.Size = New System.Drawing.Size(89, 13)
        Me.lblSearchDir.TabIndex = 4
        Me.lblSearchDir.Text = "Search Direction:"
        '
        'cboSearchDirection
        '
        Me.cboSearchDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchDirection.FormattingEnabled = True
        Me.cboSearchDirection.Items.AddRange(New Object() {"Up", "Down", "All"})
        Me.cboSearchDirection.Location = New System.Drawing.Point(104, 72)
        Me.cboSearchDirection.Name = "cboSearchDirection"
        Me.cboSearchDirection.Size = New System.Drawing.Size(72, 21)
        Me.cboSearchDirection.TabIndex = 5
        '
        'fmeOptions
        '
        Me.fmeOptions.Controls.Add(Me.lblSearchType)
        Me.fmeOptions.Controls.Add(Me.cboSearchType)
        Me.fmeOptions.Controls.Add(Me.chkWholeWords)
        Me.fmeOptions.Controls.Add(Me.chkCase)
        Me.fmeOptions.Location = New System.Drawing.Point(184, 72)
        Me.fmeOptions.Name = "fmeOptions"
        Me.fmeOptions.Size = New System.Drawing.Size(200, 100)
        Me.fmeOptions.TabIndex = 6
        Me.fmeOptions.TabStop = False
        Me.fmeOptions.Text = "Options"
        '
        'lblSearchType
        '
        Me.lblSearchType.AutoSize = True
        Me.lblSearchType.Location = New System.Drawing.Point(8, 72)
        Me.lblSearchType.Name = "lblSearchType"
        Me.lblSearchType.Size = New System.Drawing.Size(71, 13)
        Me.lblSearchType.TabIndex = 2
        Me.lblSearchType.Text = "Search Type:"
        '
        'cboSearchType
        '
        Me.cboSearchType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchType.FormattingEnabled = True
        Me.cboSearchType.Items.AddRange(New Object() {"Entire Document", "Text only", "Tags only"})
        Me.cboSearchType.Location = New System.Drawing.Point(88, 72)
        Me.cboSearchType.Name = "cboSearchType"
        Me.cboSearchType.Size = New System.Drawing.Size(104, 21)
        Me.cboSearchType.TabIndex = 3
        '
        'chkWholeWords
        '
        Me.chkWholeWords.AutoSize = True
        Me.chkWholeWords.Location = New System.Drawing.Point(16, 48)
        Me.chkWholeWords.Name = "chkWholeWords"
        Me.chkWholeWords.Size = New System.Drawing.Size(138, 17)
        Me.chkWholeWords.TabIndex = 1
        Me.chkWholeWords.Text = "Find Whole Words Only"
        Me.chkWholeWords.UseVisualStyleBackColor = True
        '
        'chkCase
        '
        Me.chkCase.AutoSize = True
        Me.chkCase.Location = New System.Drawing.Point(16, 24)
        Me.chkCase.Name = "chkCase"
        Me.chkCase.Size = New System.Drawing.Size(83, 17)
        Me.chkCase.TabIndex = 0
        Me.chkCase.Text = "Match &Case"
        Me.chkCase.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(400, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "&Find Next"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(400, 40)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdReplace
        '
        Me.cmdReplace.Location = New System.Drawing.Point(400, 80)
        Me.cmdReplace.Name = "cmdReplace"
        Me.cmdReplace.Size = New System.Drawing.Size(75, 23)
        Me.cmdReplace.TabIndex = 9
        Me.cmdReplace.Text = "&Replace..."
        Me.cmdReplace.UseVisualStyleBackColor = True
        '
        'cmdReplaceAll
        '
        Me.cmdReplaceAll.Location = New System.Drawing.Point(400, 112)
        Me.cmdReplaceAll.Name = "cmdReplaceAll"
        Me.cmdReplaceAll.Size = New System.Drawing.Size(75, 23)
        Me.cmdReplaceAll.TabIndex = 10
        Me.cmdReplaceAll.Text = "Replace &All"
        Me.cmdReplaceAll.UseVisualStyleBackColor = True
        '
        'frmFind
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 178)
        Me.Controls.Add(Me.cmdReplaceAll)
        Me.Controls.Add(Me.cmdReplace)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.fmeOptions)
        Me.Controls.Add(Me.cboSearchDirection)
        Me.Controls.Add(Me.lblSearchDir)
        Me.Controls.Add(Me.cboReplace)
        Me.Controls.Add(Me.lblReplace)
        Me.Controls.Add(Me.cboFindString)
        Me.Controls.Add(Me.lblFind)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFind"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Find"
        Me.fmeOptions.ResumeLayout(False)
        Me.fmeOptions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents cboFindString As System.Windows.Forms.ComboBox
    Friend WithEvents lblReplace As System.Windows.Forms.Label
    Friend WithEvents cboReplace As System.Windows.Forms.ComboBox
    Friend WithEvents lblSearchDir As System.Windows.Forms.Label
    Friend WithEvents cboSearchDirection As System.Windows.Forms.ComboBox
    Friend WithEvents fmeOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblSearchType As System.Windows.Forms.Label
    Friend WithEvents cboSearchType As System.Windows.Forms.ComboBox
    Friend WithEvents chkWholeWords As System.Windows.Forms.CheckBox
    Friend WithEvents chkCase As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdReplace As System.Windows.Forms.Button
    Friend WithEvents cmdReplaceAll As System.Windows.Forms.Button
End Class
