<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsHorizontalRule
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkNoLineShading = New System.Windows.Forms.CheckBox
        Me.cboAlign = New System.Windows.Forms.ComboBox
        Me.lblAlignment = New System.Windows.Forms.Label
        Me.cmdChangeColour = New System.Windows.Forms.Button
        Me.lblCurrentColour = New System.Windows.Forms.Label
        Me.lblColour = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optSizePercent = New System.Windows.Forms.RadioButton
        Me.optSizePixels = New System.Windows.Forms.RadioButton
        Me.lblSize = New System.Windows.Forms.Label
        Me.txtSize = New System.Windows.Forms.NumericUpDown
        Me.txtWidth = New System.Windows.Forms.NumericUpDown
        Me.lblWidth = New System.Windows.Forms.Label
        Me.chkSize = New System.Windows.Forms.CheckBox
        Me.cdlChangeColour = New System.Windows.Forms.ColorDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(248, 16)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(248, 48)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkNoLineShading)
        Me.GroupBox1.Controls.Add(Me.cboAlign)
        Me.GroupBox1.Controls.Add(Me.lblAlignment)
        Me.GroupBox1.Controls.Add(Me.cmdChangeColour)
        Me.GroupBox1.Controls.Add(Me.lblCurrentColour)
        Me.GroupBox1.Controls.Add(Me.lblColour)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 128)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Appearance"
        '
        'chkNoLineShading
        '
        Me.chkNoLineShading.AutoSize = True
        Me.chkNoLineShading.Location = New System.Drawing.Point(16, 96)
        Me.chkNoLineShading.Name = "chkNoLineShading"
        Me.chkNoLineShading.Size = New System.Drawing.Size(99, 17)
        Me.chkNoLineShading.TabIndex = 5
        Me.chkNoLineShading.Text = "No line shading"
        Me.chkNoLineShading.UseVisualStyleBackColor = True
        '
        'cboAlign
        '
        Me.cboAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlign.FormattingEnabled = True
        Me.cboAlign.Items.AddRange(New Object() {"(none)", "Left", "Center", "Right"})
        Me.cboAlign.Location = New System.Drawing.Point(80, 64)
        Me.cboAlign.Name = "cboAlign"
        Me.cboAlign.Size = New System.Drawing.Size(121, 21)
        Me.cboAlign.TabIndex = 4
        '
        'lblAlignment
        '
        Me.lblAlignment.AutoSize = True
        Me.lblAlignment.Location = New System.Drawing.Point(16, 64)
        Me.lblAlignment.Name = "lblAlignment"
        Me.lblAlignment.Size = New System.Drawing.Size(56, 13)
        Me.lblAlignment.TabIndex = 3
        Me.lblAlignment.Text = "Alignment:"
        '
        'cmdChangeColour
        '
        Me.cmdChangeColour.Location = New System.Drawing.Point(112, 24)
        Me.cmdChangeColour.Name = "cmdChangeColour"
        Me.cmdChangeColour.Size = New System.Drawing.Size(96, 23)
        Me.cmdChangeColour.TabIndex = 2
        Me.cmdChangeColour.Text = "Change Colour"
        Me.cmdChangeColour.UseVisualStyleBackColor = True
        '
        'lblCurrentColour
        '
        Me.lblCurrentColour.AccessibleDescription = "Horizontal rule colour"
        Me.lblCurrentColour.AccessibleName = "Horizontal rule colour"
        Me.lblCurrentColour.AccessibleRole = System.Windows.Forms.AccessibleRole.Graphic
        Me.lblCurrentColour.BackColor = System.Drawing.Color.White
        Me.lblCurrentColour.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentColour.Location = New System.Drawing.Point(80, 24)
        Me.lblCurrentColour.Name = "lblCurrentColour"
        Me.lblCurrentColour.Size = New System.Drawing.Size(27, 27)
        Me.lblCurrentColour.TabIndex = 1
        Me.lblCurrentColour.Text = "N/A"
        Me.lblCurrentColour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColour
        '
        Me.lblColour.AutoSize = True
        Me.lblColour.Location = New System.Drawing.Point(16, 24)
        Me.lblColour.Name = "lblColour"
        Me.lblColour.Size = New System.Drawing.Size(40, 13)
        Me.lblColour.TabIndex = 0
        Me.lblColour.Text = "Colour:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optSizePercent)
        Me.GroupBox2.Controls.Add(Me.optSizePixels)
        Me.GroupBox2.Controls.Add(Me.lblSize)
        Me.GroupBox2.Controls.Add(Me.txtSize)
        Me.GroupBox2.Controls.Add(Me.txtWidth)
        Me.GroupBox2.Controls.Add(Me.lblWidth)
        Me.GroupBox2.Controls.Add(Me.chkSize)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(224, 88)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'optSizePercent
        '
        Me.optSizePercent.AutoSize = True
        Me.optSizePercent.Enabled = False
        Me.optSizePercent.Location = New System.Drawing.Point(128, 56)
        Me.optSizePercent.Name = "optSizePercent"
        Me.optSizePercent.Size = New System.Drawing.Size(91, 17)
        Me.optSizePercent.TabIndex = 6
        Me.optSizePercent.Text = "Set in percent"
        Me.optSizePercent.UseVisualStyleBackColor = True
        '
        'optSizePixels
        '
        Me.optSizePixels.AutoSize = True
        Me.optSizePixels.Checked = True
        Me.optSizePixels.Enabled = False
        Me.optSizePixels.Location = New System.Drawing.Point(128, 32)
        Me.optSizePixels.Name = "optSizePixels"
        Me.optSizePixels.Size = New System.Drawing.Size(81, 17)
        Me.optSizePixels.TabIndex = 5
        Me.optSizePixels.TabStop = True
        Me.optSizePixels.Text = "Set in pixels"
        Me.optSizePixels.UseVisualStyleBackColor = True
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.Enabled = False
        Me.lblSize.Location = New System.Drawing.Point(16, 56)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(30, 13)
        Me.lblSize.TabIndex = 3
        Me.lblSize.Text = "Size:"
        '
        'txtSize
        '
        Me.txtSize.Enabled = False
        Me.txtSize.Location = New System.Drawing.Point(56, 56)
        Me.txtSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(48, 20)
        Me.txtSize.TabIndex = 4
        Me.txtSize.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtWidth
        '
        Me.txtWidth.Enabled = False
        Me.txtWidth.Location = New System.Drawing.Point(56, 24)
        Me.txtWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(48, 20)
        Me.txtWidth.TabIndex = 2
        Me.txtWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Enabled = False
        Me.lblWidth.Location = New System.Drawing.Point(16, 24)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(38, 13)
        Me.lblWidth.TabIndex = 1
        Me.lblWidth.Text = "Width:"
        '
        'chkSize
        '
        Me.chkSize.AutoSize = True
        Me.chkSize.Location = New System.Drawing.Point(8, 0)
        Me.chkSize.Name = "chkSize"
        Me.chkSize.Size = New System.Drawing.Size(119, 17)
        Me.chkSize.TabIndex = 0
        Me.chkSize.Text = "Specify dimensions:"
        Me.chkSize.UseVisualStyleBackColor = True
        '
        'cdlChangeColour
        '
        Me.cdlChangeColour.AnyColor = True
        Me.cdlChangeColour.FullOpen = True
        '
        'frmInsHorizontalRule
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(330, 241)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsHorizontalRule"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Horizontal Rule"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrentColour As System.Windows.Forms.Label
    Friend WithEvents lblColour As System.Windows.Forms.Label
    Friend WithEvents chkNoLineShading As System.Windows.Forms.CheckBox
    Friend WithEvents cboAlign As System.Windows.Forms.ComboBox
    Friend WithEvents lblAlignment As System.Windows.Forms.Label
    Friend WithEvents cmdChangeColour As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSize As System.Windows.Forms.CheckBox
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents txtSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents cdlChangeColour As System.Windows.Forms.ColorDialog
    Friend WithEvents optSizePercent As System.Windows.Forms.RadioButton
    Friend WithEvents optSizePixels As System.Windows.Forms.RadioButton
End Class
