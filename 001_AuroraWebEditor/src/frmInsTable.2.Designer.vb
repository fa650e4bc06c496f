<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsTable
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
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
        Me.grpStyle = New System.Windows.Forms.GroupBox
        Me.cboRules = New System.Windows.Forms.ComboBox
        Me.cboFrame = New System.Windows.Forms.ComboBox
        Me.lblRules = New System.Windows.Forms.Label
        Me.lblSidesVisible = New System.Windows.Forms.Label
        Me.lblTableSummary = New System.Windows.Forms.Label
        Me.txtSummary = New System.Windows.Forms.TextBox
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
        Me.grpStyle.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(320, 12)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(320, 44)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'grpTableSize
        '
        Me.grpTableSize.Controls.Add(Me.lblColumns)
        Me.grpTableSize.Controls.Add(Me.txtColumns)
        Me.grpTableSize.Controls.Add(Me.txtRows)
        Me.grpTableSize.Controls.Add(Me.lblRows)
        Me.grpTableSize.Location = New System.Drawing.Point(8, 8)
        Me.grpTableSize.Name = "grpTableSize"
        Me.grpTableSize.Size = New System.Drawing.Size(296, 56)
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
        Me.txtRows.Location = New System.Drawing.Point(64, 24)
        Me.txtRows.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtRows.Name = "txtRows"
        Me.txtRows.Size = New System.Drawing.Size(56, 20)
        Me.txtRows.TabIndex = 1
        Me.txtRows.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblRows
        '
        Me.lblRows.AutoSize = True
        Me.lblRows.Location = New System.Drawing.Point(16, 24)
        Me.lblRows.Name = "lblRows"
        Me.lblRows.Size = New System.Drawing.Size(37, 13)
        Me.lblRows.TabIndex = 0
        Me.lblRows.Text = "Rows:"
        '
        'grpAlign
        '
        Me.grpAlign.Controls.Add(Me.txtCellSpacing)
        Me.grpAlign.Controls.Add(Me.lblCellSpacing)
        Me.grpAlign.Controls.Add(Me.txtBorder)
        Me.grpAlign.Controls.Add(Me.lblBorder)
        Me.grpAlign.Controls.Add(Me.txtCellPadding)
        Me.grpAlign.Controls.Add(Me.lblCellPadding)
        Me.grpAlign.Controls.Add(Me.cboAlignment)
        Me.grpAlign.Controls.Add(Me.lblAlignment)
        Me.grpAlign.Location = New System.Drawing.Point(8, 133)
        Me.grpAlign.Name = "grpAlign"
        Me.grpAlign.Size = New System.Drawing.Size(296, 88)
        Me.grpAlign.TabIndex = 2
        Me.grpAlign.TabStop = False
        Me.grpAlign.Text = "Layout"
        '
        'txtCellSpacing
        '
        Me.txtCellSpacing.Location = New System.Drawing.Point(232, 56)
        Me.txtCellSpacing.Name = "txtCellSpacing"
        Me.txtCellSpacing.Size = New System.Drawing.Size(56, 20)
        Me.txtCellSpacing.TabIndex = 7
        '
        'lblCellSpacing
        '
        Me.lblCellSpacing.AutoSize = True
        Me.lblCellSpacing.Location = New System.Drawing.Point(160, 56)
        Me.lblCellSpacing.Name = "lblCellSpacing"
        Me.lblCellSpacing.Size = New System.Drawing.Size(67, 13)
        Me.lblCellSpacing.TabIndex = 6
        Me.lblCellSpacing.Text = "Cell spacing:"
        '
        'txtBorder
        '
        Me.txtBorder.Location = New System.Drawing.Point(88, 56)
        Me.txtBorder.Name = "txtBorder"
        Me.txtBorder.Size = New System.Drawing.Size(56, 20)
        Me.txtBorder.TabIndex = 3
        Me.txtBorder.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblBorder
        '
        Me.lblBorder.AutoSize = True
        Me.lblBorder.Location = New System.Drawing.Point(16, 56)
        Me.lblBorder.Name = "lblBorder"
        Me.lblBorder.Size = New System.Drawing.Size(62, 13)
        Me.lblBorder.TabIndex = 2
        Me.lblBorder.Text = "Border size:"
        '
        'txtCellPadding
        '
        Me.txtCellPadding.Location = New System.Drawing.Point(232, 24)
        Me.txtCellPadding.Name = "txtCellPadding"
        Me.txtCellPadding.Size = New System.Drawing.Size(56, 20)
        Me.txtCellPadding.TabIndex = 5
        '
        'lblCellPadding
        '
        Me.lblCellPadding.AutoSize = True
        Me.lblCellPadding.Location = New System.Drawing.Point(160, 24)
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
        Me.cboAlignment.Location = New System.Drawing.Point(72, 24)
        Me.cboAlignment.Name = "cboAlignment"
        Me.cboAlignment.Size = New System.Drawing.Size(72, 21)
        Me.cboAlignment.TabIndex = 1
        '
        'lblAlignment
        '
        Me.lblAlignment.AutoSize = True
        Me.lblAlignment.Location = New System.Drawing.Point(16, 24)
        Me.lblAlignment.Name = "lblAlignment"
        Me.lblAlignment.Size = New System.Drawing.Size(56, 13)
        Me.lblAlignment.TabIndex = 0
        Me.lblAlignment.Text = "Alignment:"
        '
        'pnlCreatingTable
        '
        Me.pnlCreatingTable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlCreatingTable.Controls.Add(Me.lblCreatingTableMessage)
        Me.pnlCreatingTable.Location = New System.Drawing.Point(8, 112)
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
        Me.grpWidth.Controls.Add(Me.optPixels)
        Me.grpWidth.Controls.Add(Me.optPercent)
        Me.grpWidth.Controls.Add(Me.txtWidth)
        Me.grpWidth.Controls.Add(Me.chkSpecifyWidth)
        Me.grpWidth.Location = New System.Drawing.Point(8, 71)
        Me.grpWidth.Name = "grpWidth"
        Me.grpWidth.Size = New System.Drawing.Size(296, 56)
        Me.grpWidth.TabIndex = 1
        Me.grpWidth.TabStop = False
        Me.grpWidth.Text = "Width"
        '
        'optPixels
        '
        Me.optPixels.AutoSize = True
        Me.optPixels.Location = New System.Drawing.Point(232, 20)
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
        Me.optPercent.Location = New System.Drawing.Point(169, 20)
        Me.optPercent.Name = "optPercent"
        Me.optPercent.Size = New System.Drawing.Size(62, 17)
        Me.optPercent.TabIndex = 2
        Me.optPercent.TabStop = True
        Me.optPercent.Text = "Percent"
        Me.optPercent.UseVisualStyleBackColor = True
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(106, 20)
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
        Me.chkSpecifyWidth.Location = New System.Drawing.Point(7, 20)
        Me.chkSpecifyWidth.Name = "chkSpecifyWidth"
        Me.chkSpecifyWidth.Size = New System.Drawing.Size(92, 17)
        Me.chkSpecifyWidth.TabIndex = 0
        Me.chkSpecifyWidth.Text = "Specify width:"
        Me.chkSpecifyWidth.UseVisualStyleBackColor = True
        '
        'grpStyle
        '
        Me.grpStyle.Controls.Add(Me.cboRules)
        Me.grpStyle.Controls.Add(Me.cboFrame)
        Me.grpStyle.Controls.Add(Me.lblRules)
        Me.grpStyle.Controls.Add(Me.lblSidesVisible)
        Me.grpStyle.Location = New System.Drawing.Point(8, 228)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(296, 48)
        Me.grpStyle.TabIndex = 3
        Me.grpStyle.TabStop = False
        Me.grpStyle.Text = "Style"
        '
        'cboRules
        '
        Me.cboRules.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRules.FormattingEnabled = True
        Me.cboRules.Items.AddRange(New Object() {"(none)", "groups", "rows", "cols", "all"})
        Me.cboRules.Location = New System.Drawing.Point(206, 20)
        Me.cboRules.Name = "cboRules"
        Me.cboRules.Size = New System.Drawing.Size(78, 21)
        Me.cboRules.TabIndex = 3
        '
        'cboFrame
        '
        Me.cboFrame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFrame.FormattingEnabled = True
        Me.cboFrame.Items.AddRange(New Object() {"(none)", "top", "bottom", "top and bottom", "right and left", "left", "right"})
        Me.cboFrame.Location = New System.Drawing.Point(72, 20)
        Me.cboFrame.Name = "cboFrame"
        Me.cboFrame.Size = New System.Drawing.Size(90, 21)
        Me.cboFrame.TabIndex = 1
        '
        'lblRules
        '
        Me.lblRules.AutoSize = True
        Me.lblRules.Location = New System.Drawing.Point(168, 20)
        Me.lblRules.Name = "lblRules"
        Me.lblRules.Size = New System.Drawing.Size(37, 13)
        Me.lblRules.TabIndex = 2
        Me.lblRules.Text = "Rules:"
        '
        'lblSidesVisible
        '
        Me.lblSidesVisible.AutoSize = True
        Me.lblSidesVisible.Location = New System.Drawing.Point(5, 20)
        Me.lblSidesVisible.Name = "lblSidesVisible"
        Me.lblSidesVisible.Size = New System.Drawing.Size(68, 13)
        Me.lblSidesVisible.TabIndex = 0
        Me.lblSidesVisible.Text = "Sides visible:"
        '
        'lblTableSummary
        '
        Me.lblTableSummary.AutoSize = True
        Me.lblTableSummary.Location = New System.Drawing.Point(8, 283)
        Me.lblTableSummary.Name = "lblTableSummary"
        Me.lblTableSummary.Size = New System.Drawing.Size(81, 13)
        Me.lblTableSummary.TabIndex = 4
        Me.lblTableSummary.Text = "Table summary:"
        '
        'txtSummary
        '
        Me.txtSummary.Location = New System.Drawing.Point(11, 299)
        Me.txtSummary.Name = "txtSummary"
        Me.txtSummary.Size = New System.Drawing.Size(293, 20)
        Me.txtSummary.TabIndex = 5
        '
        'frmInsTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 331)
        Me.Controls.Add(Me.pnlCreatingTable)
        Me.Controls.Add(Me.txtSummary)
        Me.Controls.Add(Me.lblTableSummary)
        Me.Controls.Add(Me.grpStyle)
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
        Me.grpStyle.ResumeLayout(False)
        Me.grpStyle.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpStyle As System.Windows.Forms.GroupBox
End Class
