<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpellingDialogForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SpellingDialogForm))
        Me.AxWSpell1 = New AxWSPELLLib.AxWSpell
        Me.problemLbl = New System.Windows.Forms.Label
        Me.problemText = New System.Windows.Forms.TextBox
        Me.lblChangeTo = New System.Windows.Forms.Label
        Me.changeToText = New System.Windows.Forms.TextBox
        Me.lblSuggestions = New System.Windows.Forms.Label
        Me.suggestionsList = New System.Windows.Forms.ListBox
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.cboLanguage = New System.Windows.Forms.ComboBox
        Me.ignoreBtn = New System.Windows.Forms.Button
        Me.changeBtn = New System.Windows.Forms.Button
        Me.suggestBtn = New System.Windows.Forms.Button
        Me.ignoreAllBtn = New System.Windows.Forms.Button
        Me.changeAllBtn = New System.Windows.Forms.Button
        Me.addBtn = New System.Windows.Forms.Button
        Me.cancelBtn = New System.Windows.Forms.Button
        CType(Me.AxWSpell1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxWSpell1
        '
        Me.AxWSpell1.Enabled = True
        Me.AxWSpell1.Location = New System.Drawing.Point(328, 120)
        Me.AxWSpell1.Name = "AxWSpell1"
        Me.AxWSpell1.Size = New System.Drawing.Size(17, 22)
        Me.AxWSpell1.TabIndex = 0
        '
        'problemLbl
        '
        Me.problemLbl.AutoSize = True
        Me.problemLbl.Location = New System.Drawing.Point(8, 8)
        Me.problemLbl.Name = "problemLbl"
        Me.problemLbl.Size = New System.Drawing.Size(86, 13)
        Me.problemLbl.TabIndex = 0
        Me.problemLbl.Text = "Not in dictionary:"
        '
        'problemText
        '
        Me.problemText.Location = New System.Drawing.Point(96, 8)
        Me.problemText.Name = "problemText"
        Me.problemText.Size = New System.Drawing.Size(208, 20)
        Me.problemText.TabIndex = 1
        '
        'lblChangeTo
        '
        Me.lblChangeTo.AutoSize = True
        Me.lblChangeTo.Location = New System.Drawing.Point(8, 40)
        Me.lblChangeTo.Name = "lblChangeTo"
        Me.lblChangeTo.Size = New System.Drawing.Size(63, 13)
        Me.lblChangeTo.TabIndex = 2
        Me.lblChangeTo.Text = "Change To:"
        '
        'changeToText
        '
        Me.changeToText.Location = New System.Drawing.Point(96, 40)
        Me.changeToText.Name = "changeToText"
        Me.changeToText.Size = New System.Drawing.Size(208, 20)
        Me.changeToText.TabIndex = 3
        '
        'lblSuggestions
        '
        Me.lblSuggestions.AutoSize = True
        Me.lblSuggestions.Location = New System.Drawing.Point(8, 72)
        Me.lblSuggestions.Name = "lblSuggestions"
        Me.lblSuggestions.Size = New System.Drawing.Size(68, 13)
        Me.lblSuggestions.TabIndex = 4
        Me.lblSuggestions.Text = "Suggestions:"
        '
        'suggestionsList
        '
        Me.suggestionsList.FormattingEnabled = True
        Me.suggestionsList.Location = New System.Drawing.Point(96, 72)
        Me.suggestionsList.Name = "suggestionsList"
        Me.suggestionsList.Size = New System.Drawing.Size(208, 69)
        Me.suggestionsList.TabIndex = 5
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Location = New System.Drawing.Point(8, 152)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(58, 13)
        Me.lblLanguage.TabIndex = 6
        Me.lblLanguage.Text = "Language:"
        '
        'cboLanguage
        '
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Items.AddRange(New Object() {"English (Australian and British)", "English (Canadian)", "English (United States)"})
        Me.cboLanguage.Location = New System.Drawing.Point(96, 152)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(208, 21)
        Me.cboLanguage.TabIndex = 7
        '
        'ignoreBtn
        '
        Me.ignoreBtn.Location = New System.Drawing.Point(320, 8)
        Me.ignoreBtn.Name = "ignoreBtn"
        Me.ignoreBtn.Size = New System.Drawing.Size(75, 23)
        Me.ignoreBtn.TabIndex = 8
        Me.ignoreBtn.Text = "Ignore"
        Me.ignoreBtn.UseVisualStyleBackColor = True
        '
        'changeBtn
        '
        Me.changeBtn.Location = New System.Drawing.Point(320, 40)
        Me.changeBtn.Name = "changeBtn"
        Me.changeBtn.Size = New System.Drawing.Size(75, 23)
        Me.changeBtn.TabIndex = 9
        Me.changeBtn.Text = "Change"
        Me.changeBtn.UseVisualStyleBackColor = True
        '
        'suggestBtn
        '
        Me.suggestBtn.Location = New System.Drawing.Point(320, 72)
        Me.suggestBtn.Name = "suggestBtn"
        Me.suggestBtn.Size = New System.Drawing.Size(75, 23)
        Me.suggestBtn.TabIndex = 10
        Me.suggestBtn.Text = "Suggest"
        Me.suggestBtn.UseVisualStyleBackColor = True
        '
        'ignoreAllBtn
        '
        Me.ignoreAllBtn.Location = New System.Drawing.Point(408, 8)
        Me.ignoreAllBtn.Name = "ignoreAllBtn"
        Me.ignoreAllBtn.Size = New System.Drawing.Size(75, 23)
        Me.ignoreAllBtn.TabIndex = 11
        Me.ignoreAllBtn.Text = "Ignore All"
        Me.ignoreAllBtn.UseVisualStyleBackColor = True
        '
        'changeAllBtn
        '
        Me.changeAllBtn.Location = New System.Drawing.Point(408, 40)
        Me.changeAllBtn.Name = "changeAllBtn"
        Me.changeAllBtn.Size = New System.Drawing.Size(75, 23)
        Me.changeAllBtn.TabIndex = 12
        Me.changeAllBtn.Text = "Change All"
        Me.changeAllBtn.UseVisualStyleBackColor = True
        '
        'addBtn
        '
        Me.addBtn.Location = New System.Drawing.Point(408, 72)
        Me.addBtn.Name = "addBtn"
        Me.addBtn.Size = New System.Drawing.Size(75, 23)
        Me.addBtn.TabIndex = 13
        Me.addBtn.Text = "Add"
        Me.addBtn.UseVisualStyleBackColor = True
        '
        'cancelBtn
        '
        Me.cancelBtn.Location = New System.Drawing.Point(408, 104)
        Me.cancelBtn.Name = "cancelBtn"
        Me.cancelBtn.Size = New System.Drawing.Size(75, 23)
        Me.cancelBtn.TabIndex = 14
        Me.cancelBtn.Text = "Close"
        Me.cancelBtn.UseVisualStyleBackColor = True
        '
        'SpellingDialogForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 180)
        Me.Controls.Add(Me.cancelBtn)
        Me.Controls.Add(Me.addBtn)
        Me.Controls.Add(Me.changeAllBtn)
        Me.Controls.Add(Me.ignoreAllBtn)
        Me.Controls.Add(Me.suggestBtn)
        Me.Controls.Add(Me.changeBtn)
        Me.Controls.Add(Me.ignoreBtn)
        Me.Controls.Add(Me.cboLanguage)
        Me.Controls.Add(Me.lblLanguage)
        Me.Controls.Add(Me.suggestionsList)
        Me.Controls.Add(Me.lblSuggestions)
        Me.Controls.Add(Me.changeToText)
        Me.Controls.Add(Me.lblChangeTo)
        Me.Controls.Add(Me.problemText)
        Me.Controls.Add(Me.problemLbl)
        Me.Controls.Add(Me.AxWSpell1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SpellingDialogForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Check Spelling"
        CType(Me.AxWSpell1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxWSpell1 As AxWSPELLLib.AxWSpell
    Friend WithEvents problemLbl As System.Windows.Forms.Label
    Friend WithEvents problemText As System.Windows.Forms.TextBox
    Friend WithEvents lblChangeTo As System.Windows.Forms.Label
    Friend WithEvents changeToText As System.Windows.Forms.TextBox
    Friend WithEvents lblSuggestions As System.Windows.Forms.Label
    Friend WithEvents suggestionsList As System.Windows.Forms.ListBox
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents ignoreBtn As System.Windows.Forms.Button
    Friend WithEvents changeBtn As System.Windows.Forms.Button
    Friend WithEvents suggestBtn As System.Windows.Forms.Button
    Friend WithEvents ignoreAllBtn As System.Windows.Forms.Button
    Friend WithEvents changeAllBtn As System.Windows.Forms.Button
    Friend WithEvents addBtn As System.Windows.Forms.Button
    Friend WithEvents cancelBtn As System.Windows.Forms.Button
End Class
