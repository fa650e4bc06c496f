<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsFormSelectionList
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
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtItems = New System.Windows.Forms.TextBox
        Me.txtTabIndex = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optStyleCombo = New System.Windows.Forms.RadioButton
        Me.optStyleListBox = New System.Windows.Forms.RadioButton
        Me.lblRows = New System.Windows.Forms.Label
        Me.txtRows = New System.Windows.Forms.NumericUpDown
        Me.chkMultiple = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(312, 40)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(312, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 8
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Items (one a line):"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Tab-index:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(104, 8)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(192, 20)
        Me.txtName.TabIndex = 1
        '
        'txtItems
        '
        Me.txtItems.AcceptsReturn = True
        Me.txtItems.Location = New System.Drawing.Point(104, 40)
        Me.txtItems.Multiline = True
        Me.txtItems.Name = "txtItems"
        Me.txtItems.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtItems.Size = New System.Drawing.Size(192, 88)
        Me.txtItems.TabIndex = 3
        '
        'txtTabIndex
        '
        Me.txtTabIndex.Location = New System.Drawing.Point(104, 144)
        Me.txtTabIndex.Name = "txtTabIndex"
        Me.txtTabIndex.Size = New System.Drawing.Size(56, 20)
        Me.txtTabIndex.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optStyleCombo)
        Me.GroupBox1.Controls.Add(Me.optStyleListBox)
        Me.GroupBox1.Controls.Add(Me.lblRows)
        Me.GroupBox1.Controls.Add(Me.txtRows)
        Me.GroupBox1.Controls.Add(Me.chkMultiple)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 120)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Style"
        '
        'optStyleCombo
        '
        Me.optStyleCombo.AutoSize = True
        Me.optStyleCombo.Location = New System.Drawing.Point(16, 20)
        Me.optStyleCombo.Name = "optStyleCombo"
        Me.optStyleCombo.Size = New System.Drawing.Size(160, 17)
        Me.optStyleCombo.TabIndex = 0
        Me.optStyleCombo.TabStop = True
        Me.optStyleCombo.Text = "Combo box (drops down)"
        Me.optStyleCombo.UseVisualStyleBackColor = True
        '
        'optStyleListBox
        '
        Me.optStyleListBox.AutoSize = True
        Me.optStyleListBox.Location = New System.Drawing.Point(16, 44)
        Me.optStyleListBox.Name = "optStyleListBox"
        Me.optStyleListBox.Size = New System.Drawing.Size(160, 17)
        Me.optStyleListBox.TabIndex = 1
        Me.optStyleListBox.TabStop = True
        Me.optStyleListBox.Text = "List box"
        Me.optStyleListBox.UseVisualStyleBackColor = True
        '
        'lblRows
        '
        Me.lblRows.AutoSize = True
        Me.lblRows.Enabled = False
        Me.lblRows.Location = New System.Drawing.Point(32, 70)
        Me.lblRows.Name = "lblRows"
        Me.lblRows.Size = New System.Drawing.Size(70, 13)
        Me.lblRows.TabIndex = 2
        Me.lblRows.Text = "Visible rows:"
        '
        'txtRows
        '
        Me.txtRows.Enabled = False
        Me.txtRows.Location = New System.Drawing.Point(120, 68)
        Me.txtRows.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.txtRows.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtRows.Name = "txtRows"
        Me.txtRows.Size = New System.Drawing.Size(56, 20)
        Me.txtRows.TabIndex = 3
        Me.txtRows.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'chkMultiple
        '
        Me.chkMultiple.AutoSize = True
        Me.chkMultiple.Enabled = False
        Me.chkMultiple.Location = New System.Drawing.Point(32, 94)
        Me.chkMultiple.Name = "chkMultiple"
        Me.chkMultiple.Size = New System.Drawing.Size(160, 17)
        Me.chkMultiple.TabIndex = 4
        Me.chkMultiple.Text = "Allow more than one choice"
        Me.chkMultiple.UseVisualStyleBackColor = True
        '
        'frmInsFormSelectionList
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(403, 309)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtTabIndex)
        Me.Controls.Add(Me.txtItems)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsFormSelectionList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Form Selection List"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtItems As System.Windows.Forms.TextBox
    Friend WithEvents txtTabIndex As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optStyleCombo As System.Windows.Forms.RadioButton
    Friend WithEvents optStyleListBox As System.Windows.Forms.RadioButton
    Friend WithEvents lblRows As System.Windows.Forms.Label
    Friend WithEvents txtRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkMultiple As System.Windows.Forms.CheckBox
End Class
