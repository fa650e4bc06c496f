<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsTable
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
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.grpTableSize = New System.Windows.Forms.GroupBox
        Me.lblColumns = New System.Windows.Forms.Label
        Me.txtColumns = New System.Windows.Forms.NumericUpDown
        Me.txtRows = New System.Windows.Forms.NumericUpDown
        Me.lblRows = New System.Windows.Forms.Label
        Me.grpAlign = New System.Windows.Forms.GroupBox
        Me.txtCellSpacing = New System.Windows.Forms.NumericUpDown
        Me.lblCellSpacing = New System.Windows.Forms.Label
        Me.txtBorder = New System.Windows.Forms.NumericUpDown
        Me.lblBorder = New System.Windows.Forms.Label
        Me.txtCellPadding = New System.Windows.Forms.NumericUpDown
        Me.lblCellPadding = New System.Windows.Forms.Label
        Me.cboAlignment = New System.Windows.Forms.ComboBox
        Me.lblAlignment = New System.Windows.Forms.Label
        Me.pnlCreatingTable = New System.Windows.Forms.Panel
        Me.lblCreatingTableMessage = New System.Windows.Forms.Label
        Me.grpWidth = New System.Windows.Forms.GroupBox
        Me.optPixels = New System.Windows.Forms.RadioButton
        Me.optPercent = New System.Windows.Forms.RadioButton
        Me.txtWidth = New System.Windows.Forms.NumericUpDown
        Me.chkSpecifyWidth = New System.Windows.Forms.CheckBox
        Me.cboRules = New System.Windows.Forms.ComboBox
        Me.cboFrame = New System.Windows.Forms.ComboBox
        Me.lblRules = New System.Windows.Forms.Label
        Me.lblSidesVisible = New System.Windows.Forms.Label
        Me.lblTableSummary = New System.Windows.Forms.Label
        Me.txtSummary = New System.Windows.Forms.TextBox
        Me.cdlBackgroundColour = New System.Windows.Forms.ColorDialog
        Me.cmdChangeBackgroundColour = New System.Windows.Forms.Button
        Me.lblCurrentBackgroundColour = New System.Windows.Forms.Label
        Me.lblBackgroundColour = New System.Windows.Forms.Label
        Me.cmdChangeBorderColour = New System.Windows.Forms.Button
        Me.lblCurrentBorderColour = New System.Windows.Forms.Label
        Me.lblBorderColour = New System.Windows.Forms.Label
        Me.cdlBorderColour = New System.Windows.Forms.ColorDialog
        Me.chkCollapseBorders = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboBorderStyle = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkSimpleTableOnly = New System.Windows.Forms.CheckBox
        Me.grpTableSize.SuspendLayout()
        CType(Me.txtColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAlign.SuspendLayout()
        CType(Me.txtCellSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBorder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCellPadding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCreatingTable.SuspendLayout()
        Me.grpWidth.SuspendLayout()
        CType(Me.txtWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(496, 16)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(496, 48)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'grpTableSize
        '
        Me.grpTableSize.Controls.Add(Me.chkSimpleTableOnly)
        Me.grpTableSize.Controls.Add(Me.optPixels)
        Me.grpTableSize.Controls.Add(Me.lblColumns)
        Me.grpTableSize.Controls.Add(Me.optPercent)
        Me.grpTableSize.Controls.Add(Me.txtColumns)
        Me.grpTableSize.Controls.Add(Me.txtWidth)
        Me.grpTableSize.Controls.Add(Me.txtRows)
        Me.grpTableSize.Controls.Add(Me.chkSpecifyWidth)
        Me.grpTableSize.Controls.Add(Me.lblRows)
        Me.grpTableSize.Location = New System.Drawing.Point(8, 8)
        Me.grpTableSize.Name = "grpTableSize"
        Me.grpTableSize.Size = New System.Drawing.Size(296, 112)
        Me.grpTableSize.TabIndex = 0
        Me.grpTableSize.TabStop = False
        Me.grpTableSize.Text = "Table Size"
        '
        'lblColumns
        '
        Me.lblColumns.AutoSize = True
        Me.lblColumns.Location = New System.Drawing.Point(176, 24)
        Me.lblColumns.Name = "lblColumns"
        Me.lblColumns.Size = New System.Drawing.Size(50, 13)
        Me.lblColumns.TabIndex = 2
        Me.lblColumns.Text = "Columns:"
        '
        'txtColumns
        '
        Me.txtColumns.Location = New System.Drawing.Point(232, 24)
        Me.txtColumns.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtColumns.Name = "txtColumns"
        Me.txtColumns.Size = New System.Drawing.Size(56, 20)
        Me.txtColumns.TabIndex = 3
        Me.txtColumns.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'txtRows
        '
        Me.txtRows.Location = New System.Drawing.Point(56, 24)
        Me.txtRows.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtRows.Name = "txtRows"
        Me.txtRows.Size = New System.Drawing.Size(56, 20)
        Me.txtRows.TabIndex = 1
        Me.txtRows.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblRows
        '
        Me.lblRows.AutoSize = True
        Me.lblRows.Location = New System.Drawing.Point(8, 24)
        Me.lblRows.Name = "lblRows"
        Me.lblRows.Size = New System.Drawing.Size(37, 13)
        Me.lblRows.TabIndex = 0
        Me.lblRows.Text = "Rows:"
        '
        'grpAlign
        '
        Me.grpAlign.Controls.Add(Me.txtCellSpacing)
        Me.grpAlign.Controls.Add(Me.lblCellSpacing)
        Me.grpAlign.Controls.Add(Me.cmdChangeBackgroundColour)
        Me.grpAlign.Controls.Add(Me.lblCurrentBackgroundColour)
        Me.grpAlign.Controls.Add(Me.lblBackgroundColour)
        Me.grpAlign.Controls.Add(Me.txtCellPadding)
        Me.grpAlign.Controls.Add(Me.lblCellPadding)
        Me.grpAlign.Controls.Add(Me.cboAlignment)
        Me.grpAlign.Controls.Add(Me.lblAlignment)
        Me.grpAlign.Location = New System.Drawing.Point(8, 128)
        Me.grpAlign.Name = "grpAlign"
        Me.grpAlign.Size = New System.Drawing.Size(248, 160)
        Me.grpAlign.TabIndex = 2
        Me.grpAlign.TabStop = False
        Me.grpAlign.Text = "Layout"
        '
        'txtCellSpacing
        '
        Me.txtCellSpacing.Location = New System.Drawing.Point(112, 88)
        Me.txtCellSpacing.Name = "txtCellSpacing"
        Me.txtCellSpacing.Size = New System.Drawing.Size(56, 20)
        Me.txtCellSpacing.TabIndex = 7
        '
        'lblCellSpacing
        '
        Me.lblCellSpacing.AutoSize = True
        Me.lblCellSpacing.Location = New System.Drawing.Point(8, 88)
        Me.lblCellSpacing.Name = "lblCellSpacing"
        Me.lblCellSpacing.Size = New System.Drawing.Size(67, 13)
        Me.lblCellSpacing.TabIndex = 6
        Me.lblCellSpacing.Text = "Cell spacing:"
        '
        'txtBorder
        '
        Me.txtBorder.Location = New System.Drawing.Point(88, 24)
        Me.txtBorder.Name = "txtBorder"
        Me.txtBorder.Size = New System.Drawing.Size(56, 20)
        Me.txtBorder.TabIndex = 3
        Me.txtBorder.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblBorder
        '
        Me.lblBorder.AutoSize = True
        Me.lblBorder.Location = New System.Drawing.Point(8, 24)
        Me.lblBorder.Name = "lblBorder"
        Me.lblBorder.Size = New System.Drawing.Size(69, 13)
        Me.lblBorder.TabIndex = 2
        Me.lblBorder.Text = "Border width:"
        '
        'txtCellPadding
        '
        Me.txtCellPadding.Location = New System.Drawing.Point(112, 56)
        Me.txtCellPadding.Name = "txtCellPadding"
        Me.txtCellPadding.Size = New System.Drawing.Size(56, 20)
        Me.txtCellPadding.TabIndex = 5
        '
        'lblCellPadding
        '
        Me.lblCellPadding.AutoSize = True
        Me.lblCellPadding.Location = New System.Drawing.Point(8, 56)
        Me.lblCellPadding.Name = "lblCellPadding"
        Me.lblCellPadding.Size = New System.Drawing.Size(68, 13)
        Me.lblCellPadding.TabIndex = 4
        Me.lblCellPadding.Text = "Cell padding:"
        '
        'cboAlignment
        '
        Me.cboAlignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlignment.FormattingEnabled = True
        Me.cboAlignment.Items.AddRange(New Object() {"left", "center", "right"})
        Me.cboAlignment.Location = New System.Drawing.Point(112, 24)
        Me.cboAlignment.Name = "cboAlignment"
        Me.cboAlignment.Size = New System.Drawing.Size(72, 21)
        Me.cboAlignment.TabIndex = 1
        '
        'lblAlignment
        '
        Me.lblAlignment.AutoSize = True
        Me.lblAlignment.Location = New System.Drawing.Point(8, 24)
        Me.lblAlignment.Name = "lblAlignment"
        Me.lblAlignment.Size = New System.Drawing.Size(56, 13)
        Me.lblAlignment.TabIndex = 0
        Me.lblAlignment.Text = "Alignment:"
        '
        'pnlCreatingTable
        '
        Me.pnlCreatingTable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlCreatingTable.Controls.Add(Me.lblCreatingTableMessage)
        Me.pnlCreatingTable.Location = New System.Drawing.Point(150, 120)
        Me.pnlCreatingTable.Name = "pnlCreatingTable"
        Me.pnlCreatingTable.Size = New System.Drawing.Size(296, 56)
        Me.pnlCreatingTable.TabIndex = 4
        Me.pnlCreatingTable.Visible = False
        '
        'lblCreatingTableMessage
        '
        Me.lblCreatingTableMessage.Location = New System.Drawing.Point(80, 16)
        Me.lblCreatingTableMessage.Name = "lblCreatingTableMessage"
        Me.lblCreatingTableMessage.Size = New System.Drawing.Size(147, 24)
        Me.lblCreatingTableMessage.TabIndex = 0
        Me.lblCreatingTableMessage.Text = "Creating table... Please wait..."
        Me.lblCreatingTableMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpWidth
        '
        Me.grpWidth.Controls.Add(Me.Label2)
        Me.grpWidth.Controls.Add(Me.cboBorderStyle)
        Me.grpWidth.Controls.Add(Me.Label1)
        Me.grpWidth.Controls.Add(Me.chkCollapseBorders)
        Me.grpWidth.Controls.Add(Me.cmdChangeBorderColour)
        Me.grpWidth.Controls.Add(Me.lblCurrentBorderColour)
        Me.grpWidth.Controls.Add(Me.lblBorderColour)
        Me.grpWidth.Controls.Add(Me.lblBorder)
        Me.grpWidth.Controls.Add(Me.txtBorder)
        Me.grpWidth.Location = New System.Drawing.Point(264, 128)
        Me.grpWidth.Name = "grpWidth"
        Me.grpWidth.Size = New System.Drawing.Size(224, 160)
        Me.grpWidth.TabIndex = 1
        Me.grpWidth.TabStop = False
        Me.grpWidth.Text = "Border"
        '
        'optPixels
        '
        Me.optPixels.AutoSize = True
        Me.optPixels.Location = New System.Drawing.Point(233, 56)
        Me.optPixels.Name = "optPixels"
        Me.optPixels.Size = New System.Drawing.Size(52, 17)
        Me.optPixels.TabIndex = 3
        Me.optPixels.TabStop = True
        Me.optPixels.Text = "Pixels"
        Me.optPixels.UseVisualStyleBackColor = True
        '
        'optPercent
        '
        Me.optPercent.AutoSize = True
        Me.optPercent.Checked = True
        Me.optPercent.Location = New System.Drawing.Point(170, 56)
        Me.optPercent.Name = "optPercent"
        Me.optPercent.Size = New System.Drawing.Size(62, 17)
        Me.optPercent.TabIndex = 2
        Me.optPercent.TabStop = True
        Me.optPercent.Text = "Percent"
        Me.optPercent.UseVisualStyleBackColor = True
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(107, 56)
        Me.txtWidth.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.txtWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(56, 20)
        Me.txtWidth.TabIndex = 1
        Me.txtWidth.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'chkSpecifyWidth
        '
        Me.chkSpecifyWidth.AutoSize = True
        Me.chkSpecifyWidth.Checked = True
        Me.chkSpecifyWidth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpecifyWidth.Location = New System.Drawing.Point(8, 56)
        Me.chkSpecifyWidth.Name = "chkSpecifyWidth"
        Me.chkSpecifyWidth.Size = New System.Drawing.Size(92, 17)
        Me.chkSpecifyWidth.TabIndex = 0
        Me.chkSpecifyWidth.Text = "Specify width:"
        Me.chkSpecifyWidth.UseVisualStyleBackColor = True
        '
        'cboRules
        '
        Me.cboRules.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRules.FormattingEnabled = True
        Me.cboRules.Items.AddRange(New Object() {"(none)", "groups", "rows", "cols", "all"})
        Me.cboRules.Location = New System.Drawing.Point(379, 44)
        Me.cboRules.Name = "cboRules"
        Me.cboRules.Size = New System.Drawing.Size(78, 21)
        Me.cboRules.TabIndex = 3
        '
        'cboFrame
        '
        Me.cboFrame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFrame.FormattingEnabled = True
        Me.cboFrame.Items.AddRange(New Object() {"(none)", "top", "bottom", "top and bottom", "right and left", "left", "right"})
        Me.cboFrame.Location = New System.Drawing.Point(379, 16)
        Me.cboFrame.Name = "cboFrame"
        Me.cboFrame.Size = New System.Drawing.Size(80, 21)
        Me.cboFrame.TabIndex = 1
        '
        'lblRules
        '
        Me.lblRules.AutoSize = True
        Me.lblRules.Location = New System.Drawing.Point(315, 44)
        Me.lblRules.Name = "lblRules"
        Me.lblRules.Size = New System.Drawing.Size(37, 13)
        Me.lblRules.TabIndex = 2
        Me.lblRules.Text = "Rules:"
        '
        'lblSidesVisible
        '
        Me.lblSidesVisible.AutoSize = True
        Me.lblSidesVisible.Location = New System.Drawing.Point(312, 16)
        Me.lblSidesVisible.Name = "lblSidesVisible"
        Me.lblSidesVisible.Size = New System.Drawing.Size(68, 13)
        Me.lblSidesVisible.TabIndex = 0
        Me.lblSidesVisible.Text = "Sides visible:"
        '
        'lblTableSummary
        '
        Me.lblTableSummary.AutoSize = True
        Me.lblTableSummary.Location = New System.Drawing.Point(8, 296)
        Me.lblTableSummary.Name = "lblTableSummary"
        Me.lblTableSummary.Size = New System.Drawing.Size(81, 13)
        Me.lblTableSummary.TabIndex = 4
        Me.lblTableSummary.Text = "Table summary:"
        '
        'txtSummary
        '
        Me.txtSummary.Location = New System.Drawing.Point(11, 312)
        Me.txtSummary.Name = "txtSummary"
        Me.txtSummary.Size = New System.Drawing.Size(477, 20)
        Me.txtSummary.TabIndex = 5
        '
        'cdlBackgroundColour
        '
        Me.cdlBackgroundColour.AnyColor = True
        Me.cdlBackgroundColour.FullOpen = True
        '
        'cmdChangeBackgroundColour
        '
        Me.cmdChangeBackgroundColour.Location = New System.Drawing.Point(144, 120)
        Me.cmdChangeBackgroundColour.Name = "cmdChangeBackgroundColour"
        Me.cmdChangeBackgroundColour.Size = New System.Drawing.Size(96, 23)
        Me.cmdChangeBackgroundColour.TabIndex = 2
        Me.cmdChangeBackgroundColour.Text = "Change Colour"
        Me.cmdChangeBackgroundColour.UseVisualStyleBackColor = True
        '
        'lblCurrentBackgroundColour
        '
        Me.lblCurrentBackgroundColour.AccessibleDescription = "Colour Selector"
        Me.lblCurrentBackgroundColour.AccessibleName = "Colour Selector"
        Me.lblCurrentBackgroundColour.AccessibleRole = System.Windows.Forms.AccessibleRole.Graphic
        Me.lblCurrentBackgroundColour.BackColor = System.Drawing.Color.White
        Me.lblCurrentBackgroundColour.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentBackgroundColour.Location = New System.Drawing.Point(112, 120)
        Me.lblCurrentBackgroundColour.Name = "lblCurrentBackgroundColour"
        Me.lblCurrentBackgroundColour.Size = New System.Drawing.Size(27, 27)
        Me.lblCurrentBackgroundColour.TabIndex = 1
        Me.lblCurrentBackgroundColour.Text = "N/A"
        Me.lblCurrentBackgroundColour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBackgroundColour
        '
        Me.lblBackgroundColour.AutoSize = True
        Me.lblBackgroundColour.Location = New System.Drawing.Point(8, 128)
        Me.lblBackgroundColour.Name = "lblBackgroundColour"
        Me.lblBackgroundColour.Size = New System.Drawing.Size(101, 13)
        Me.lblBackgroundColour.TabIndex = 0
        Me.lblBackgroundColour.Text = "Background Colour:"
        '
        'cmdChangeBorderColour
        '
        Me.cmdChangeBorderColour.Location = New System.Drawing.Point(120, 56)
        Me.cmdChangeBorderColour.Name = "cmdChangeBorderColour"
        Me.cmdChangeBorderColour.Size = New System.Drawing.Size(96, 23)
        Me.cmdChangeBorderColour.TabIndex = 5
        Me.cmdChangeBorderColour.Text = "Change Colour"
        Me.cmdChangeBorderColour.UseVisualStyleBackColor = True
        '
        'lblCurrentBorderColour
        '
        Me.lblCurrentBorderColour.AccessibleDescription = "Colour Selector"
        Me.lblCurrentBorderColour.AccessibleName = "Colour Selector"
        Me.lblCurrentBorderColour.AccessibleRole = System.Windows.Forms.AccessibleRole.Graphic
        Me.lblCurrentBorderColour.BackColor = System.Drawing.Color.White
        Me.lblCurrentBorderColour.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentBorderColour.Location = New System.Drawing.Point(88, 56)
        Me.lblCurrentBorderColour.Name = "lblCurrentBorderColour"
        Me.lblCurrentBorderColour.Size = New System.Drawing.Size(27, 27)
        Me.lblCurrentBorderColour.TabIndex = 4
        Me.lblCurrentBorderColour.Text = "N/A"
        Me.lblCurrentBorderColour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBorderColour
        '
        Me.lblBorderColour.AutoSize = True
        Me.lblBorderColour.Location = New System.Drawing.Point(8, 64)
        Me.lblBorderColour.Name = "lblBorderColour"
        Me.lblBorderColour.Size = New System.Drawing.Size(74, 13)
        Me.lblBorderColour.TabIndex = 3
        Me.lblBorderColour.Text = "Border Colour:"
        '
        'cdlBorderColour
        '
        Me.cdlBorderColour.AnyColor = True
        Me.cdlBorderColour.FullOpen = True
        '
        'chkCollapseBorders
        '
        Me.chkCollapseBorders.AutoSize = True
        Me.chkCollapseBorders.Location = New System.Drawing.Point(8, 96)
        Me.chkCollapseBorders.Name = "chkCollapseBorders"
        Me.chkCollapseBorders.Size = New System.Drawing.Size(135, 17)
        Me.chkCollapseBorders.TabIndex = 8
        Me.chkCollapseBorders.Text = "Collapse Table Borders"
        Me.chkCollapseBorders.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(152, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "pixels"
        '
        'cboBorderStyle
        '
        Me.cboBorderStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBorderStyle.FormattingEnabled = True
        Me.cboBorderStyle.Items.AddRange(New Object() {"none", "hidden", "dotted", "dashed", "solid", "double", "groove", "ridge", "inset", "outset"})
        Me.cboBorderStyle.Location = New System.Drawing.Point(80, 120)
        Me.cboBorderStyle.Name = "cboBorderStyle"
        Me.cboBorderStyle.Size = New System.Drawing.Size(104, 21)
        Me.cboBorderStyle.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Border style"
        '
        'chkSimpleTableOnly
        '
        Me.chkSimpleTableOnly.AutoSize = True
        Me.chkSimpleTableOnly.Location = New System.Drawing.Point(8, 88)
        Me.chkSimpleTableOnly.Name = "chkSimpleTableOnly"
        Me.chkSimpleTableOnly.Size = New System.Drawing.Size(146, 17)
        Me.chkSimpleTableOnly.TabIndex = 4
        Me.chkSimpleTableOnly.Text = "Create a simple table only"
        Me.chkSimpleTableOnly.UseVisualStyleBackColor = True
        '
        'frmInsTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 340)
        Me.Controls.Add(Me.cboRules)
        Me.Controls.Add(Me.pnlCreatingTable)
        Me.Controls.Add(Me.cboFrame)
        Me.Controls.Add(Me.txtSummary)
        Me.Controls.Add(Me.lblRules)
        Me.Controls.Add(Me.lblTableSummary)
        Me.Controls.Add(Me.lblSidesVisible)
        Me.Controls.Add(Me.grpWidth)
        Me.Controls.Add(Me.grpAlign)
        Me.Controls.Add(Me.grpTableSize)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsTable"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Table"
        Me.grpTableSize.ResumeLayout(False)
        Me.grpTableSize.PerformLayout()
        CType(Me.txtColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAlign.ResumeLayout(False)
        Me.grpAlign.PerformLayout()
        CType(Me.txtCellSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBorder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCellPadding, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCreatingTable.ResumeLayout(False)
        Me.grpWidth.ResumeLayout(False)
        Me.grpWidth.PerformLayout()
        CType(Me.txtWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents grpTableSize As System.Windows.Forms.GroupBox
    Friend WithEvents lblColumns As System.Windows.Forms.Label
    Friend WithEvents txtColumns As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRows As System.Windows.Forms.Label
    Friend WithEvents grpAlign As System.Windows.Forms.GroupBox
    Friend WithEvents txtCellSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCellSpacing As System.Windows.Forms.Label
    Friend WithEvents txtBorder As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBorder As System.Windows.Forms.Label
    Friend WithEvents txtCellPadding As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCellPadding As System.Windows.Forms.Label
    Friend WithEvents cboAlignment As System.Windows.Forms.ComboBox
    Friend WithEvents lblAlignment As System.Windows.Forms.Label
    Friend WithEvents pnlCreatingTable As System.Windows.Forms.Panel
    Friend WithEvents lblCreatingTableMessage As System.Windows.Forms.Label
    Friend WithEvents grpWidth As System.Windows.Forms.GroupBox
    Friend WithEvents chkSpecifyWidth As System.Windows.Forms.CheckBox
    Friend WithEvents optPixels As System.Windows.Forms.RadioButton
    Friend WithEvents optPercent As System.Windows.Forms.RadioButton
    Friend WithEvents txtWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboRules As System.Windows.Forms.ComboBox
    Friend WithEvents cboFrame As System.Windows.Forms.ComboBox
    Friend WithEvents lblRules As System.Windows.Forms.Label
    Friend WithEvents lblSidesVisible As System.Windows.Forms.Label
    Friend WithEvents lblTableSummary As System.Windows.Forms.Label
    Friend WithEvents txtSummary As System.Windows.Forms.TextBox
    Friend WithEvents cdlBackgroundColour As System.Windows.Forms.ColorDialog
    Friend WithEvents cmdChangeBackgroundColour As System.Windows.Forms.Button
    Friend WithEvents lblCurrentBackgroundColour As System.Windows.Forms.Label
    Friend WithEvents lblBackgroundColour As System.Windows.Forms.Label
    Friend WithEvents cmdChangeBorderColour As System.Windows.Forms.Button
    Friend WithEvents lblCurrentBorderColour As System.Windows.Forms.Label
    Friend WithEvents lblBorderColour As System.Windows.Forms.Label
    Friend WithEvents cdlBorderColour As System.Windows.Forms.ColorDialog
    Friend WithEvents chkCollapseBorders As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboBorderStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkSimpleTableOnly As System.Windows.Forms.CheckBox
End Class
