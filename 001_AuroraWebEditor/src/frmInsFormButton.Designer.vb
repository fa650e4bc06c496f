<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsFormButton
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
        Me.txtCaption = New System.Windows.Forms.TextBox
        Me.txtTabIndex = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optTypeSubmit = New System.Windows.Forms.RadioButton
        Me.optTypeReset = New System.Windows.Forms.RadioButton
        Me.optTypeButton = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(312, 40)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(312, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 7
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
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Caption:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 72)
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
        'txtCaption
        '
        Me.txtCaption.Location = New System.Drawing.Point(104, 40)
        Me.txtCaption.Name = "txtCaption"
        Me.txtCaption.Size = New System.Drawing.Size(192, 20)
        Me.txtCaption.TabIndex = 3
        '
        'txtTabIndex
        '
        Me.txtTabIndex.Location = New System.Drawing.Point(104, 72)
        Me.txtTabIndex.Name = "txtTabIndex"
        Me.txtTabIndex.Size = New System.Drawing.Size(56, 20)
        Me.txtTabIndex.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optTypeSubmit)
        Me.GroupBox1.Controls.Add(Me.optTypeReset)
        Me.GroupBox1.Controls.Add(Me.optTypeButton)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 96)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Button type"
        '
        'optTypeSubmit
        '
        Me.optTypeSubmit.AutoSize = True
        Me.optTypeSubmit.Checked = True
        Me.optTypeSubmit.Location = New System.Drawing.Point(16, 20)
        Me.optTypeSubmit.Name = "optTypeSubmit"
        Me.optTypeSubmit.Size = New System.Drawing.Size(160, 17)
        Me.optTypeSubmit.TabIndex = 0
        Me.optTypeSubmit.TabStop = True
        Me.optTypeSubmit.Text = "Submit (sends the form)"
        Me.optTypeSubmit.UseVisualStyleBackColor = True
        '
        'optTypeReset
        '
        Me.optTypeReset.AutoSize = True
        Me.optTypeReset.Location = New System.Drawing.Point(16, 44)
        Me.optTypeReset.Name = "optTypeReset"
        Me.optTypeReset.Size = New System.Drawing.Size(160, 17)
        Me.optTypeReset.TabIndex = 1
        Me.optTypeReset.Text = "Reset (clears the form)"
        Me.optTypeReset.UseVisualStyleBackColor = True
        '
        'optTypeButton
        '
        Me.optTypeButton.AutoSize = True
        Me.optTypeButton.Location = New System.Drawing.Point(16, 68)
        Me.optTypeButton.Name = "optTypeButton"
        Me.optTypeButton.Size = New System.Drawing.Size(160, 17)
        Me.optTypeButton.TabIndex = 2
        Me.optTypeButton.Text = "Plain button (for scripts)"
        Me.optTypeButton.UseVisualStyleBackColor = True
        '
        'frmInsFormButton
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(403, 213)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtTabIndex)
        Me.Controls.Add(Me.txtCaption)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsFormButton"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Form Button"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtCaption As System.Windows.Forms.TextBox
    Friend WithEvents txtTabIndex As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optTypeSubmit As System.Windows.Forms.RadioButton
    Friend WithEvents optTypeReset As System.Windows.Forms.RadioButton
    Friend WithEvents optTypeButton As System.Windows.Forms.RadioButton
End Class
