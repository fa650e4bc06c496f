<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsList
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsList))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.fmeListType = New System.Windows.Forms.GroupBox
        Me.optListRomanUpper = New System.Windows.Forms.RadioButton
        Me.pnlListRomanUpper = New System.Windows.Forms.Panel
        Me.picListRomanUpper = New System.Windows.Forms.PictureBox
        Me.optListRomanLower = New System.Windows.Forms.RadioButton
        Me.pnlListRomanLower = New System.Windows.Forms.Panel
        Me.picListRomanLower = New System.Windows.Forms.PictureBox
        Me.optListAlphaUpper = New System.Windows.Forms.RadioButton
        Me.pnlListAlphaUpper = New System.Windows.Forms.Panel
        Me.picListAlphaUpper = New System.Windows.Forms.PictureBox
        Me.optListAlphaLower = New System.Windows.Forms.RadioButton
        Me.pnlListAlphaLower = New System.Windows.Forms.Panel
        Me.picListAlphaLower = New System.Windows.Forms.PictureBox
        Me.optListNumberedNumeric = New System.Windows.Forms.RadioButton
        Me.pnlListNumberedNumeric = New System.Windows.Forms.Panel
        Me.picListNumberedNumeric = New System.Windows.Forms.PictureBox
        Me.optListBulletSquare = New System.Windows.Forms.RadioButton
        Me.pnlListBulletSquare = New System.Windows.Forms.Panel
        Me.picListBulletSquare = New System.Windows.Forms.PictureBox
        Me.optListBulletCircle = New System.Windows.Forms.RadioButton
        Me.pnlListBulletCircle = New System.Windows.Forms.Panel
        Me.picListBulletCircle = New System.Windows.Forms.PictureBox
        Me.optListBulletDisc = New System.Windows.Forms.RadioButton
        Me.pnlListBulletDisc = New System.Windows.Forms.Panel
        Me.picListBulletDisc = New System.Windows.Forms.PictureBox
        Me.txtListSize = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtStartorValue = New System.Windows.Forms.NumericUpDown
        Me.chkCompact = New System.Windows.Forms.CheckBox
        Me.fmeListType.SuspendLayout()
        Me.pnlListRomanUpper.SuspendLayout()
        CType(Me.picListRomanUpper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListRomanLower.SuspendLayout()
        CType(Me.picListRomanLower, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListAlphaUpper.SuspendLayout()
        CType(Me.picListAlphaUpper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListAlphaLower.SuspendLayout()
        CType(Me.picListAlphaLower, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListNumberedNumeric.SuspendLayout()
        CType(Me.picListNumberedNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListBulletSquare.SuspendLayout()
        CType(Me.picListBulletSquare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListBulletCircle.SuspendLayout()
        CType(Me.picListBulletCircle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListBulletDisc.SuspendLayout()
        CType(Me.picListBulletDisc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtListSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartorValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(632, 56)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 18
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(632, 24)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 17
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'fmeListType
        '
        Me.fmeListType.Controls.Add(Me.optListRomanUpper)
        Me.fmeListType.Controls.Add(Me.pnlListRomanUpper)
        Me.fmeListType.Controls.Add(Me.optListRomanLower)
        Me.fmeListType.Controls.Add(Me.pnlListRomanLower)
        Me.fmeListType.Controls.Add(Me.optListAlphaUpper)
        Me.fmeListType.Controls.Add(Me.pnlListAlphaUpper)
        Me.fmeListType.Controls.Add(Me.optListAlphaLower)
        Me.fmeListType.Controls.Add(Me.pnlListAlphaLower)
        Me.fmeListType.Controls.Add(Me.optListNumberedNumeric)
        Me.fmeListType.Controls.Add(Me.pnlListNumberedNumeric)
        Me.fmeListType.Controls.Add(Me.optListBulletSquare)
        Me.fmeListType.Controls.Add(Me.pnlListBulletSquare)
        Me.fmeListType.Controls.Add(Me.optListBulletCircle)
        Me.fmeListType.Controls.Add(Me.pnlListBulletCircle)
        Me.fmeListType.Controls.Add(Me.optListBulletDisc)
        Me.fmeListType.Controls.Add(Me.pnlListBulletDisc)
        Me.fmeListType.Location = New System.Drawing.Point(8, 8)
        Me.fmeListType.Name = "fmeListType"
        Me.fmeListType.Size = New System.Drawing.Size(608, 256)
        Me.fmeListType.TabIndex = 19
        Me.fmeListType.TabStop = False
        Me.fmeListType.Text = "List Type"
        '
        'optListRomanUpper
        '
        Me.optListRomanUpper.AutoSize = True
        Me.optListRomanUpper.Location = New System.Drawing.Point(472, 184)
        Me.optListRomanUpper.Name = "optListRomanUpper"
        Me.optListRomanUpper.Size = New System.Drawing.Size(14, 13)
        Me.optListRomanUpper.TabIndex = 15
        Me.optListRomanUpper.UseVisualStyleBackColor = True
        '
        'pnlListRomanUpper
        '
        Me.pnlListRomanUpper.Controls.Add(Me.picListRomanUpper)
        Me.pnlListRomanUpper.Location = New System.Drawing.Point(496, 140)
        Me.pnlListRomanUpper.Name = "pnlListRomanUpper"
        Me.pnlListRomanUpper.Size = New System.Drawing.Size(100, 100)
        Me.pnlListRomanUpper.TabIndex = 14
        '
        'picListRomanUpper
        '
        Me.picListRomanUpper.Image = CType(resources.GetObject("picListRomanUpper.Image"), System.Drawing.Image)
        Me.picListRomanUpper.Location = New System.Drawing.Point(5, 5)
        Me.picListRomanUpper.Name = "picListRomanUpper"
        Me.picListRomanUpper.Size = New System.Drawing.Size(90, 90)
        Me.picListRomanUpper.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picListRomanUpper.TabIndex = 0
        Me.picListRomanUpper.TabStop = False
        '
        'optListRomanLower
        '
        Me.optListRomanLower.AutoSize = True
        Me.optListRomanLower.Location = New System.Drawing.Point(320, 184)
        Me.optListRomanLower.Name = "optListRomanLower"
        Me.optListRomanLower.Size = New System.Drawing.Size(14, 13)
        Me.optListRomanLower.TabIndex = 13
        Me.optListRomanLower.UseVisualStyleBackColor = True
        '
        'pnlListRomanLower
        '
        Me.pnlListRomanLower.Controls.Add(Me.picListRomanLower)
        Me.pnlListRomanLower.Location = New System.Drawing.Point(344, 140)
        Me.pnlListRomanLower.Name = "pnlListRomanLower"
        Me.pnlListRomanLower.Size = New System.Drawing.Size(100, 100)
        Me.pnlListRomanLower.TabIndex = 12
        '
        'picListRomanLower
        '
        Me.picListRomanLower.Image = CType(resources.GetObject("picListRomanLower.Image"), System.Drawing.Image)
        Me.picListRomanLower.Location = New System.Drawing.Point(5, 5)
        Me.picListRomanLower.Name = "picListRomanLower"
        Me.picListRomanLower.Size = New System.Drawing.Size(90, 90)
        Me.picListRomanLower.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picListRomanLower.TabIndex = 0
        Me.picListRomanLower.TabStop = False
        '
        'optListAlphaUpper
        '
        Me.optListAlphaUpper.AutoSize = True
        Me.optListAlphaUpper.Location = New System.Drawing.Point(168, 184)
        Me.optListAlphaUpper.Name = "optListAlphaUpper"
        Me.optListAlphaUpper.Size = New System.Drawing.Size(14, 13)
        Me.optListAlphaUpper.TabIndex = 11
        Me.optListAlphaUpper.UseVisualStyleBackColor = True
        '
        'pnlListAlphaUpper
        '
        Me.pnlListAlphaUpper.Controls.Add(Me.picListAlphaUpper)
        Me.pnlListAlphaUpper.Location = New System.Drawing.Point(192, 140)
        Me.pnlListAlphaUpper.Name = "pnlListAlphaUpper"
        Me.pnlListAlphaUpper.Size = New System.Drawing.Size(100, 100)
        Me.pnlListAlphaUpper.TabIndex = 10
        '
        'picListAlphaUpper
        '
        Me.picListAlphaUpper.Image = CType(resources.GetObject("picListAlphaUpper.Image"), System.Drawing.Image)
        Me.picListAlphaUpper.Location = New System.Drawing.Point(5, 5)
        Me.picListAlphaUpper.Name = "picListAlphaUpper"
        Me.picListAlphaUpper.Size = New System.Drawing.Size(90, 90)
        Me.picListAlphaUpper.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picListAlphaUpper.TabIndex = 0
        Me.picListAlphaUpper.TabStop = False
        '
        'optListAlphaLower
        '
        Me.optListAlphaLower.AutoSize = True
        Me.optListAlphaLower.Location = New System.Drawing.Point(16, 184)
        Me.optListAlphaLower.Name = "optListAlphaLower"
        Me.optListAlphaLower.Size = New System.Drawing.Size(14, 13)
        Me.optListAlphaLower.TabIndex = 9
        Me.optListAlphaLower.UseVisualStyleBackColor = True
        '
        'pnlListAlphaLower
        '
        Me.pnlListAlphaLower.Controls.Add(Me.picListAlphaLower)
        Me.pnlListAlphaLower.Location = New System.Drawing.Point(40, 140)
        Me.pnlListAlphaLower.Name = "pnlListAlphaLower"
        Me.pnlListAlphaLower.Size = New System.Drawing.Size(100, 100)
        Me.pnlListAlphaLower.TabIndex = 8
        '
        'picListAlphaLower
        '
        Me.picListAlphaLower.Image = CType(resources.GetObject("picListAlphaLower.Image"), System.Drawing.Image)
        Me.picListAlphaLower.Location = New System.Drawing.Point(5, 5)
        Me.picListAlphaLower.Name = "picListAlphaLower"
        Me.picListAlphaLower.Size = New System.Drawing.Size(90, 90)
        Me.picListAlphaLower.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picListAlphaLower.TabIndex = 0
        Me.picListAlphaLower.TabStop = False
        '
        'optListNumberedNumeric
        '
        Me.optListNumberedNumeric.AutoSize = True
        Me.optListNumberedNumeric.Location = New System.Drawing.Point(472, 68)
        Me.optListNumberedNumeric.Name = "optListNumberedNumeric"
        Me.optListNumberedNumeric.Size = New System.Drawing.Size(14, 13)
        Me.optListNumberedNumeric.TabIndex = 7
        Me.optListNumberedNumeric.UseVisualStyleBackColor = True
        '
        'pnlListNumberedNumeric
        '
        Me.pnlListNumberedNumeric.Controls.Add(Me.picListNumberedNumeric)
        Me.pnlListNumberedNumeric.Location = New System.Drawing.Point(496, 24)
        Me.pnlListNumberedNumeric.Name = "pnlListNumberedNumeric"
        Me.pnlListNumberedNumeric.Size = New System.Drawing.Size(100, 100)
        Me.pnlListNumberedNumeric.TabIndex = 6
        '
        'picListNumberedNumeric
        '
        Me.picListNumberedNumeric.Image = CType(resources.GetObject("picListNumberedNumeric.Image"), System.Drawing.Image)
        Me.picListNumberedNumeric.Location = New System.Drawing.Point(5, 5)
        Me.picListNumberedNumeric.Name = "picListNumberedNumeric"
        Me.picListNumberedNumeric.Size = New System.Drawing.Size(90, 90)
        Me.picListNumberedNumeric.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picListNumberedNumeric.TabIndex = 0
        Me.picListNumberedNumeric.TabStop = False
        '
        'optListBulletSquare
        '
        Me.optListBulletSquare.AutoSize = True
        Me.optListBulletSquare.Location = New System.Drawing.Point(320, 68)
        Me.optListBulletSquare.Name = "optListBulletSquare"
        Me.optListBulletSquare.Size = New System.Drawing.Size(14, 13)
        Me.optListBulletSquare.TabIndex = 5
        Me.optListBulletSquare.UseVisualStyleBackColor = True
        '
        'pnlListBulletSquare
        '
        Me.pnlListBulletSquare.Controls.Add(Me.picListBulletSquare)
        Me.pnlListBulletSquare.Location = New System.Drawing.Point(344, 24)
        Me.pnlListBulletSquare.Name = "pnlListBulletSquare"
        Me.pnlListBulletSquare.Size = New System.Drawing.Size(100, 100)
        Me.pnlListBulletSquare.TabIndex = 4
        '
        'picListBulletSquare
        '
        Me.picListBulletSquare.Image = CType(resources.GetObject("picListBulletSquare.Image"), System.Drawing.Image)
        Me.picListBulletSquare.Location = New System.Drawing.Point(5, 5)
        Me.picListBulletSquare.Name = "picListBulletSquare"
        Me.picListBulletSquare.Size = New System.Drawing.Size(90, 90)
        Me.picListBulletSquare.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picListBulletSquare.TabIndex = 0
        Me.picListBulletSquare.TabStop = False
        '
        'optListBulletCircle
        '
        Me.optListBulletCircle.AutoSize = True
        Me.optListBulletCircle.Location = New System.Drawing.Point(168, 68)
        Me.optListBulletCircle.Name = "optListBulletCircle"
        Me.optListBulletCircle.Size = New System.Drawing.Size(14, 13)
        Me.optListBulletCircle.TabIndex = 3
        Me.optListBulletCircle.UseVisualStyleBackColor = True
        '
        'pnlListBulletCircle
        '
        Me.pnlListBulletCircle.Controls.Add(Me.picListBulletCircle)
        Me.pnlListBulletCircle.Location = New System.Drawing.Point(192, 24)
        Me.pnlListBulletCircle.Name = "pnlListBulletCircle"
        Me.pnlListBulletCircle.Size = New System.Drawing.Size(100, 100)
        Me.pnlListBulletCircle.TabIndex = 2
        '
        'picListBulletCircle
        '
        Me.picListBulletCircle.Image = CType(resources.GetObject("picListBulletCircle.Image"), System.Drawing.Image)
        Me.picListBulletCircle.Location = New System.Drawing.Point(5, 5)
        Me.picListBulletCircle.Name = "picListBulletCircle"
        Me.picListBulletCircle.Size = New System.Drawing.Size(90, 90)
        Me.picListBulletCircle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picListBulletCircle.TabIndex = 0
        Me.picListBulletCircle.TabStop = False
        '
        'optListBulletDisc
        '
        Me.optListBulletDisc.AutoSize = True
        Me.optListBulletDisc.Checked = True
        Me.optListBulletDisc.Location = New System.Drawing.Point(16, 68)
        Me.optListBulletDisc.Name = "optListBulletDisc"
        Me.optListBulletDisc.Size = New System.Drawing.Size(14, 13)
        Me.optListBulletDisc.TabIndex = 1
        Me.optListBulletDisc.TabStop = True
        Me.optListBulletDisc.UseVisualStyleBackColor = True
        '
        'pnlListBulletDisc
        '
        Me.pnlListBulletDisc.BackColor = System.Drawing.Color.RoyalBlue
        Me.pnlListBulletDisc.Controls.Add(Me.picListBulletDisc)
        Me.pnlListBulletDisc.Location = New System.Drawing.Point(40, 24)
        Me.pnlListBulletDisc.Name = "pnlListBulletDisc"
        Me.pnlListBulletDisc.Size = New System.Drawing.Size(100, 100)
        Me.pnlListBulletDisc.TabIndex = 0
        '
        'picListBulletDisc
        '
        Me.picListBulletDisc.Image = CType(resources.GetObject("picListBulletDisc.Image"), System.Drawing.Image)
        Me.picListBulletDisc.Location = New System.Drawing.Point(5, 5)
        Me.picListBulletDisc.Name = "picListBulletDisc"
        Me.picListBulletDisc.Size = New System.Drawing.Size(90, 90)
        Me.picListBulletDisc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picListBulletDisc.TabIndex = 0
        Me.picListBulletDisc.TabStop = False
        '
        'txtListSize
        '
        Me.txtListSize.Location = New System.Drawing.Point(64, 280)
        Me.txtListSize.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtListSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtListSize.Name = "txtListSize"
        Me.txtListSize.Size = New System.Drawing.Size(56, 20)
        Me.txtListSize.TabIndex = 20
        Me.txtListSize.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 280)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "List items:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(160, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Value:"
        '
        'txtStartorValue
        '
        Me.txtStartorValue.Location = New System.Drawing.Point(200, 280)
        Me.txtStartorValue.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.txtStartorValue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtStartorValue.Name = "txtStartorValue"
        Me.txtStartorValue.Size = New System.Drawing.Size(56, 20)
        Me.txtStartorValue.TabIndex = 22
        Me.txtStartorValue.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkCompact
        '
        Me.chkCompact.AutoSize = True
        Me.chkCompact.Location = New System.Drawing.Point(296, 280)
        Me.chkCompact.Name = "chkCompact"
        Me.chkCompact.Size = New System.Drawing.Size(100, 17)
        Me.chkCompact.TabIndex = 24
        Me.chkCompact.Text = "Compact format"
        Me.chkCompact.UseVisualStyleBackColor = True
        '
        'frmInsList
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(719, 310)
        Me.Controls.Add(Me.chkCompact)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtStartorValue)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtListSize)
        Me.Controls.Add(Me.fmeListType)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Bullets and Numbering"
        Me.fmeListType.ResumeLayout(False)
        Me.fmeListType.PerformLayout()
        Me.pnlListRomanUpper.ResumeLayout(False)
        Me.pnlListRomanUpper.PerformLayout()
        CType(Me.picListRomanUpper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListRomanLower.ResumeLayout(False)
        Me.pnlListRomanLower.PerformLayout()
        CType(Me.picListRomanLower, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListAlphaUpper.ResumeLayout(False)
        Me.pnlListAlphaUpper.PerformLayout()
        CType(Me.picListAlphaUpper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListAlphaLower.ResumeLayout(False)
        Me.pnlListAlphaLower.PerformLayout()
        CType(Me.picListAlphaLower, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListNumberedNumeric.ResumeLayout(False)
        Me.pnlListNumberedNumeric.PerformLayout()
        CType(Me.picListNumberedNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListBulletSquare.ResumeLayout(False)
        Me.pnlListBulletSquare.PerformLayout()
        CType(Me.picListBulletSquare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListBulletCircle.ResumeLayout(False)
        Me.pnlListBulletCircle.PerformLayout()
        CType(Me.picListBulletCircle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListBulletDisc.ResumeLayout(False)
        Me.pnlListBulletDisc.PerformLayout()
        CType(Me.picListBulletDisc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtListSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartorValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents fmeListType As System.Windows.Forms.GroupBox
    Friend WithEvents optListBulletCircle As System.Windows.Forms.RadioButton
    Friend WithEvents pnlListBulletCircle As System.Windows.Forms.Panel
    Friend WithEvents picListBulletCircle As System.Windows.Forms.PictureBox
    Friend WithEvents optListBulletDisc As System.Windows.Forms.RadioButton
    Friend WithEvents pnlListBulletDisc As System.Windows.Forms.Panel
    Friend WithEvents picListBulletDisc As System.Windows.Forms.PictureBox
    Friend WithEvents optListRomanUpper As System.Windows.Forms.RadioButton
    Friend WithEvents pnlListRomanUpper As System.Windows.Forms.Panel
    Friend WithEvents picListRomanUpper As System.Windows.Forms.PictureBox
    Friend WithEvents optListRomanLower As System.Windows.Forms.RadioButton
    Friend WithEvents pnlListRomanLower As System.Windows.Forms.Panel
    Friend WithEvents picListRomanLower As System.Windows.Forms.PictureBox
    Friend WithEvents optListAlphaUpper As System.Windows.Forms.RadioButton
    Friend WithEvents pnlListAlphaUpper As System.Windows.Forms.Panel
    Friend WithEvents picListAlphaUpper As System.Windows.Forms.PictureBox
    Friend WithEvents optListAlphaLower As System.Windows.Forms.RadioButton
    Friend WithEvents pnlListAlphaLower As System.Windows.Forms.Panel
    Friend WithEvents picListAlphaLower As System.Windows.Forms.PictureBox
    Friend WithEvents optListNumberedNumeric As System.Windows.Forms.RadioButton
    Friend WithEvents pnlListNumberedNumeric As System.Windows.Forms.Panel
    Friend WithEvents picListNumberedNumeric As System.Windows.Forms.PictureBox
    Friend WithEvents optListBulletSquare As System.Windows.Forms.RadioButton
    Friend WithEvents pnlListBulletSquare As System.Windows.Forms.Panel
    Friend WithEvents picListBulletSquare As System.Windows.Forms.PictureBox
    Friend WithEvents txtListSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtStartorValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkCompact As System.Windows.Forms.CheckBox
End Class
