<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColourSelector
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
        Me.txtRed = New System.Windows.Forms.NumericUpDown
        Me.txtGreen = New System.Windows.Forms.NumericUpDown
        Me.txtBlue = New System.Windows.Forms.NumericUpDown
        Me.lblPreview = New System.Windows.Forms.Label
        Me.lblColourCode = New System.Windows.Forms.Label
        Me.cmdMoreColours = New System.Windows.Forms.Button
        Me.cdlColour = New System.Windows.Forms.ColorDialog
        CType(Me.txtRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBlue, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Red:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Green:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Blue:"
        '
        'txtRed
        '
        Me.txtRed.Location = New System.Drawing.Point(64, 8)
        Me.txtRed.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txtRed.Name = "txtRed"
        Me.txtRed.Size = New System.Drawing.Size(56, 20)
        Me.txtRed.TabIndex = 1
        '
        'txtGreen
        '
        Me.txtGreen.Location = New System.Drawing.Point(64, 40)
        Me.txtGreen.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txtGreen.Name = "txtGreen"
        Me.txtGreen.Size = New System.Drawing.Size(56, 20)
        Me.txtGreen.TabIndex = 3
        '
        'txtBlue
        '
        Me.txtBlue.Location = New System.Drawing.Point(64, 72)
        Me.txtBlue.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.txtBlue.Name = "txtBlue"
        Me.txtBlue.Size = New System.Drawing.Size(56, 20)
        Me.txtBlue.TabIndex = 5
        '
        'lblPreview
        '
        Me.lblPreview.BackColor = System.Drawing.Color.Black
        Me.lblPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPreview.Location = New System.Drawing.Point(144, 8)
        Me.lblPreview.Name = "lblPreview"
        Me.lblPreview.Size = New System.Drawing.Size(96, 64)
        Me.lblPreview.TabIndex = 9
        '
        'lblColourCode
        '
        Me.lblColourCode.Location = New System.Drawing.Point(144, 76)
        Me.lblColourCode.Name = "lblColourCode"
        Me.lblColourCode.Size = New System.Drawing.Size(96, 16)
        Me.lblColourCode.TabIndex = 10
        Me.lblColourCode.Text = "#000000"
        Me.lblColourCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdMoreColours
        '
        Me.cmdMoreColours.Location = New System.Drawing.Point(8, 104)
        Me.cmdMoreColours.Name = "cmdMoreColours"
        Me.cmdMoreColours.Size = New System.Drawing.Size(112, 23)
        Me.cmdMoreColours.TabIndex = 6
        Me.cmdMoreColours.Text = "More colours..."
        Me.cmdMoreColours.UseVisualStyleBackColor = True
        '
        'cdlColour
        '
        Me.cdlColour.AnyColor = True
        Me.cdlColour.FullOpen = True
        '
        'frmColourSelector
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(403, 141)
        Me.Controls.Add(Me.cmdMoreColours)
        Me.Controls.Add(Me.lblColourCode)
        Me.Controls.Add(Me.lblPreview)
        Me.Controls.Add(Me.txtBlue)
        Me.Controls.Add(Me.txtGreen)
        Me.Controls.Add(Me.txtRed)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmColourSelector"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Colour"
        CType(Me.txtRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBlue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRed As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGreen As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtBlue As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPreview As System.Windows.Forms.Label
    Friend WithEvents lblColourCode As System.Windows.Forms.Label
    Friend WithEvents cmdMoreColours As System.Windows.Forms.Button
    Friend WithEvents cdlColour As System.Windows.Forms.ColorDialog
End Class
