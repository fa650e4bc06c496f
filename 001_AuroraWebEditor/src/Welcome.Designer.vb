<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Welcome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Welcome))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblStartNewFromTemplate = New System.Windows.Forms.Label
        Me.picStartNewFromTemplate = New System.Windows.Forms.PictureBox
        Me.lblStartNewFromTemplateCaption = New System.Windows.Forms.Label
        Me.lblStartNewBlankCaption = New System.Windows.Forms.Label
        Me.picStartNewBlank = New System.Windows.Forms.PictureBox
        Me.lblStartNewBlank = New System.Windows.Forms.Label
        Me.lblStartOpenCaption = New System.Windows.Forms.Label
        Me.picStartOpen = New System.Windows.Forms.PictureBox
        Me.lblStartOpen = New System.Windows.Forms.Label
        Me.chkShowWelcomeScreen = New System.Windows.Forms.CheckBox
        CType(Me.picStartNewFromTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStartNewBlank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStartOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(104, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(502, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to the Aurora Web Editor. To begin, please choose a task from the list be" & _
            "low:"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(528, 304)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Close"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblStartNewFromTemplate
        '
        Me.lblStartNewFromTemplate.AutoSize = True
        Me.lblStartNewFromTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStartNewFromTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartNewFromTemplate.ForeColor = System.Drawing.Color.Blue
        Me.lblStartNewFromTemplate.Location = New System.Drawing.Point(168, 56)
        Me.lblStartNewFromTemplate.Name = "lblStartNewFromTemplate"
        Me.lblStartNewFromTemplate.Size = New System.Drawing.Size(228, 13)
        Me.lblStartNewFromTemplate.TabIndex = 1
        Me.lblStartNewFromTemplate.Text = "Create a new webpage from a template"
        '
        'picStartNewFromTemplate
        '
        Me.picStartNewFromTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picStartNewFromTemplate.Image = CType(resources.GetObject("picStartNewFromTemplate.Image"), System.Drawing.Image)
        Me.picStartNewFromTemplate.Location = New System.Drawing.Point(104, 56)
        Me.picStartNewFromTemplate.Name = "picStartNewFromTemplate"
        Me.picStartNewFromTemplate.Size = New System.Drawing.Size(60, 60)
        Me.picStartNewFromTemplate.TabIndex = 3
        Me.picStartNewFromTemplate.TabStop = False
        '
        'lblStartNewFromTemplateCaption
        '
        Me.lblStartNewFromTemplateCaption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStartNewFromTemplateCaption.ForeColor = System.Drawing.Color.Gray
        Me.lblStartNewFromTemplateCaption.Location = New System.Drawing.Point(168, 72)
        Me.lblStartNewFromTemplateCaption.Name = "lblStartNewFromTemplateCaption"
        Me.lblStartNewFromTemplateCaption.Size = New System.Drawing.Size(432, 40)
        Me.lblStartNewFromTemplateCaption.TabIndex = 2
        Me.lblStartNewFromTemplateCaption.Text = "Create a professional-looking webpage quickly using a pre-designed template."
        '
        'lblStartNewBlankCaption
        '
        Me.lblStartNewBlankCaption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStartNewBlankCaption.ForeColor = System.Drawing.Color.Gray
        Me.lblStartNewBlankCaption.Location = New System.Drawing.Point(168, 144)
        Me.lblStartNewBlankCaption.Name = "lblStartNewBlankCaption"
        Me.lblStartNewBlankCaption.Size = New System.Drawing.Size(432, 40)
        Me.lblStartNewBlankCaption.TabIndex = 4
        Me.lblStartNewBlankCaption.Text = "Create a blank webpage without an existing design."
        '
        'picStartNewBlank
        '
        Me.picStartNewBlank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picStartNewBlank.Image = CType(resources.GetObject("picStartNewBlank.Image"), System.Drawing.Image)
        Me.picStartNewBlank.Location = New System.Drawing.Point(104, 128)
        Me.picStartNewBlank.Name = "picStartNewBlank"
        Me.picStartNewBlank.Size = New System.Drawing.Size(60, 60)
        Me.picStartNewBlank.TabIndex = 6
        Me.picStartNewBlank.TabStop = False
        '
        'lblStartNewBlank
        '
        Me.lblStartNewBlank.AutoSize = True
        Me.lblStartNewBlank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStartNewBlank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartNewBlank.ForeColor = System.Drawing.Color.Blue
        Me.lblStartNewBlank.Location = New System.Drawing.Point(168, 128)
        Me.lblStartNewBlank.Name = "lblStartNewBlank"
        Me.lblStartNewBlank.Size = New System.Drawing.Size(176, 13)
        Me.lblStartNewBlank.TabIndex = 3
        Me.lblStartNewBlank.Text = "Create a new, blank webpage"
        '
        'lblStartOpenCaption
        '
        Me.lblStartOpenCaption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStartOpenCaption.ForeColor = System.Drawing.Color.Gray
        Me.lblStartOpenCaption.Location = New System.Drawing.Point(168, 216)
        Me.lblStartOpenCaption.Name = "lblStartOpenCaption"
        Me.lblStartOpenCaption.Size = New System.Drawing.Size(432, 40)
        Me.lblStartOpenCaption.TabIndex = 6
        Me.lblStartOpenCaption.Text = "Open a HTML webpage that has already been created."
        '
        'picStartOpen
        '
        Me.picStartOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picStartOpen.Image = CType(resources.GetObject("picStartOpen.Image"), System.Drawing.Image)
        Me.picStartOpen.Location = New System.Drawing.Point(104, 200)
        Me.picStartOpen.Name = "picStartOpen"
        Me.picStartOpen.Size = New System.Drawing.Size(60, 60)
        Me.picStartOpen.TabIndex = 9
        Me.picStartOpen.TabStop = False
        '
        'lblStartOpen
        '
        Me.lblStartOpen.AutoSize = True
        Me.lblStartOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStartOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartOpen.ForeColor = System.Drawing.Color.Blue
        Me.lblStartOpen.Location = New System.Drawing.Point(168, 200)
        Me.lblStartOpen.Name = "lblStartOpen"
        Me.lblStartOpen.Size = New System.Drawing.Size(157, 13)
        Me.lblStartOpen.TabIndex = 5
        Me.lblStartOpen.Text = "Open an existing webpage"
        '
        'chkShowWelcomeScreen
        '
        Me.chkShowWelcomeScreen.AutoSize = True
        Me.chkShowWelcomeScreen.Checked = True
        Me.chkShowWelcomeScreen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowWelcomeScreen.Location = New System.Drawing.Point(104, 312)
        Me.chkShowWelcomeScreen.Name = "chkShowWelcomeScreen"
        Me.chkShowWelcomeScreen.Size = New System.Drawing.Size(192, 17)
        Me.chkShowWelcomeScreen.TabIndex = 10
        Me.chkShowWelcomeScreen.Text = "Always show this window at startup"
        Me.chkShowWelcomeScreen.UseVisualStyleBackColor = True
        '
        'Welcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(616, 336)
        Me.Controls.Add(Me.chkShowWelcomeScreen)
        Me.Controls.Add(Me.lblStartOpenCaption)
        Me.Controls.Add(Me.picStartOpen)
        Me.Controls.Add(Me.lblStartOpen)
        Me.Controls.Add(Me.lblStartNewBlankCaption)
        Me.Controls.Add(Me.picStartNewBlank)
        Me.Controls.Add(Me.lblStartNewBlank)
        Me.Controls.Add(Me.lblStartNewFromTemplateCaption)
        Me.Controls.Add(Me.picStartNewFromTemplate)
        Me.Controls.Add(Me.lblStartNewFromTemplate)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Welcome"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Welcome to the Aurora Web Editor"
        CType(Me.picStartNewFromTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStartNewBlank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStartOpen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblStartNewFromTemplate As System.Windows.Forms.Label
    Friend WithEvents picStartNewFromTemplate As System.Windows.Forms.PictureBox
    Friend WithEvents lblStartNewFromTemplateCaption As System.Windows.Forms.Label
    Friend WithEvents lblStartNewBlankCaption As System.Windows.Forms.Label
    Friend WithEvents picStartNewBlank As System.Windows.Forms.PictureBox
    Friend WithEvents lblStartNewBlank As System.Windows.Forms.Label
    Friend WithEvents lblStartOpenCaption As System.Windows.Forms.Label
    Friend WithEvents picStartOpen As System.Windows.Forms.PictureBox
    Friend WithEvents lblStartOpen As System.Windows.Forms.Label
    Friend WithEvents chkShowWelcomeScreen As System.Windows.Forms.CheckBox
End Class
