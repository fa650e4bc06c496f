<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvaluation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvaluation))
        Me.cmdContinueUnregistered = New System.Windows.Forms.Button
        Me.cmdRegistrationCode = New System.Windows.Forms.Button
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdPurchase = New System.Windows.Forms.Button
        Me.lblTrial = New System.Windows.Forms.Label
        Me.pnlAboutTrial = New System.Windows.Forms.Panel
        Me.pnlActivate = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtRegistrationName = New System.Windows.Forms.TextBox
        Me.txtSet4 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtSet3 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSet2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSet1 = New System.Windows.Forms.TextBox
        Me.cmdVerifyReg = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnlActivationOptions = New System.Windows.Forms.Panel
        Me.pnlToPurchaseProduct = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblAuroraWebsite = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.pnlStandardReg = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlLicense = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmdLicenseDecline = New System.Windows.Forms.Button
        Me.cmdLicenseAccept = New System.Windows.Forms.Button
        Me.txtLicense = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblRenlaNoWebsite = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAboutTrial.SuspendLayout()
        Me.pnlActivate.SuspendLayout()
        Me.pnlActivationOptions.SuspendLayout()
        Me.pnlToPurchaseProduct.SuspendLayout()
        Me.pnlStandardReg.SuspendLayout()
        Me.pnlLicense.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdContinueUnregistered
        '
        Me.cmdContinueUnregistered.Location = New System.Drawing.Point(16, 248)
        Me.cmdContinueUnregistered.Name = "cmdContinueUnregistered"
        Me.cmdContinueUnregistered.Size = New System.Drawing.Size(168, 23)
        Me.cmdContinueUnregistered.TabIndex = 4
        Me.cmdContinueUnregistered.Text = "Continue Unregistered"
        Me.cmdContinueUnregistered.UseVisualStyleBackColor = True
        '
        'cmdRegistrationCode
        '
        Me.cmdRegistrationCode.Location = New System.Drawing.Point(216, 8)
        Me.cmdRegistrationCode.Name = "cmdRegistrationCode"
        Me.cmdRegistrationCode.Size = New System.Drawing.Size(168, 23)
        Me.cmdRegistrationCode.TabIndex = 1
        Me.cmdRegistrationCode.Text = "Enter my registration code..."
        Me.cmdRegistrationCode.UseVisualStyleBackColor = True
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(96, 376)
        Me.LogoPictureBox.TabIndex = 4
        Me.LogoPictureBox.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(275, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Thank you for choosing the Aurora Web Editor."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(376, 40)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "You may use this free, fully-functional trial version for 30 days. To use the pro" & _
            "gram beyond the trial period, you must purchase the full version."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(376, 32)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "When you buy this software online, you will receive a registration code to immedi" & _
            "ately convert this trial to the full version."
        '
        'cmdPurchase
        '
        Me.cmdPurchase.Location = New System.Drawing.Point(8, 8)
        Me.cmdPurchase.Name = "cmdPurchase"
        Me.cmdPurchase.Size = New System.Drawing.Size(168, 23)
        Me.cmdPurchase.TabIndex = 0
        Me.cmdPurchase.Text = "Purchase the full version..."
        Me.cmdPurchase.UseVisualStyleBackColor = True
        '
        'lblTrial
        '
        Me.lblTrial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrial.Location = New System.Drawing.Point(16, 208)
        Me.lblTrial.Name = "lblTrial"
        Me.lblTrial.Size = New System.Drawing.Size(384, 40)
        Me.lblTrial.TabIndex = 3
        Me.lblTrial.Text = "Your trial version expires in 30 days."
        '
        'pnlAboutTrial
        '
        Me.pnlAboutTrial.Controls.Add(Me.Label19)
        Me.pnlAboutTrial.Controls.Add(Me.Label1)
        Me.pnlAboutTrial.Controls.Add(Me.Label2)
        Me.pnlAboutTrial.Controls.Add(Me.Label3)
        Me.pnlAboutTrial.Location = New System.Drawing.Point(8, 8)
        Me.pnlAboutTrial.Name = "pnlAboutTrial"
        Me.pnlAboutTrial.Size = New System.Drawing.Size(392, 144)
        Me.pnlAboutTrial.TabIndex = 0
        '
        'pnlActivate
        '
        Me.pnlActivate.Controls.Add(Me.Label16)
        Me.pnlActivate.Controls.Add(Me.Label15)
        Me.pnlActivate.Controls.Add(Me.txtRegistrationName)
        Me.pnlActivate.Controls.Add(Me.txtSet4)
        Me.pnlActivate.Controls.Add(Me.Label14)
        Me.pnlActivate.Controls.Add(Me.txtSet3)
        Me.pnlActivate.Controls.Add(Me.Label10)
        Me.pnlActivate.Controls.Add(Me.txtSet2)
        Me.pnlActivate.Controls.Add(Me.Label9)
        Me.pnlActivate.Controls.Add(Me.txtSet1)
        Me.pnlActivate.Controls.Add(Me.cmdVerifyReg)
        Me.pnlActivate.Controls.Add(Me.Label8)
        Me.pnlActivate.Location = New System.Drawing.Point(8, 8)
        Me.pnlActivate.Name = "pnlActivate"
        Me.pnlActivate.Size = New System.Drawing.Size(392, 144)
        Me.pnlActivate.TabIndex = 9
        Me.pnlActivate.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Registration code:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(95, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Registration name:"
        '
        'txtRegistrationName
        '
        Me.txtRegistrationName.Location = New System.Drawing.Point(112, 48)
        Me.txtRegistrationName.Name = "txtRegistrationName"
        Me.txtRegistrationName.Size = New System.Drawing.Size(272, 20)
        Me.txtRegistrationName.TabIndex = 2
        '
        'txtSet4
        '
        Me.txtSet4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSet4.Location = New System.Drawing.Point(336, 80)
        Me.txtSet4.MaxLength = 4
        Me.txtSet4.Name = "txtSet4"
        Me.txtSet4.Size = New System.Drawing.Size(48, 20)
        Me.txtSet4.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(320, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 18)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "-"
        '
        'txtSet3
        '
        Me.txtSet3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSet3.Location = New System.Drawing.Point(264, 80)
        Me.txtSet3.MaxLength = 4
        Me.txtSet3.Name = "txtSet3"
        Me.txtSet3.Size = New System.Drawing.Size(48, 20)
        Me.txtSet3.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(248, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 18)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "-"
        '
        'txtSet2
        '
        Me.txtSet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSet2.Location = New System.Drawing.Point(192, 80)
        Me.txtSet2.MaxLength = 4
        Me.txtSet2.Name = "txtSet2"
        Me.txtSet2.Size = New System.Drawing.Size(48, 20)
        Me.txtSet2.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(168, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 18)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "-"
        '
        'txtSet1
        '
        Me.txtSet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSet1.Location = New System.Drawing.Point(112, 80)
        Me.txtSet1.MaxLength = 4
        Me.txtSet1.Name = "txtSet1"
        Me.txtSet1.Size = New System.Drawing.Size(48, 20)
        Me.txtSet1.TabIndex = 4
        '
        'cmdVerifyReg
        '
        Me.cmdVerifyReg.Enabled = False
        Me.cmdVerifyReg.Location = New System.Drawing.Point(312, 104)
        Me.cmdVerifyReg.Name = "cmdVerifyReg"
        Me.cmdVerifyReg.Size = New System.Drawing.Size(75, 23)
        Me.cmdVerifyReg.TabIndex = 11
        Me.cmdVerifyReg.Text = "Register"
        Me.cmdVerifyReg.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(376, 40)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Please enter the registration code you received upon completion of your order the" & _
            "n click the 'Register' button."
        '
        'pnlActivationOptions
        '
        Me.pnlActivationOptions.Controls.Add(Me.cmdPurchase)
        Me.pnlActivationOptions.Controls.Add(Me.cmdRegistrationCode)
        Me.pnlActivationOptions.Location = New System.Drawing.Point(8, 160)
        Me.pnlActivationOptions.Name = "pnlActivationOptions"
        Me.pnlActivationOptions.Size = New System.Drawing.Size(392, 40)
        Me.pnlActivationOptions.TabIndex = 2
        '
        'pnlToPurchaseProduct
        '
        Me.pnlToPurchaseProduct.Controls.Add(Me.Label6)
        Me.pnlToPurchaseProduct.Controls.Add(Me.Label5)
        Me.pnlToPurchaseProduct.Location = New System.Drawing.Point(8, 8)
        Me.pnlToPurchaseProduct.Name = "pnlToPurchaseProduct"
        Me.pnlToPurchaseProduct.Size = New System.Drawing.Size(392, 144)
        Me.pnlToPurchaseProduct.TabIndex = 8
        Me.pnlToPurchaseProduct.Visible = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(376, 40)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Once you've completed your order, click the 'Enter my registration code' button b" & _
            "elow."
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(376, 40)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Your default Web browser has now been launched to the secure online ordering form" & _
            " to obtain the full version."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(152, 352)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(185, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Visit the Aurora Web Editor website at"
        '
        'lblAuroraWebsite
        '
        Me.lblAuroraWebsite.AutoSize = True
        Me.lblAuroraWebsite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAuroraWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuroraWebsite.ForeColor = System.Drawing.Color.Blue
        Me.lblAuroraWebsite.Location = New System.Drawing.Point(336, 352)
        Me.lblAuroraWebsite.Name = "lblAuroraWebsite"
        Me.lblAuroraWebsite.Size = New System.Drawing.Size(169, 13)
        Me.lblAuroraWebsite.TabIndex = 7
        Me.lblAuroraWebsite.Text = "http://www.product-home.example"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(320, 248)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.Visible = False
        '
        'pnlStandardReg
        '
        Me.pnlStandardReg.Controls.Add(Me.Label4)
        Me.pnlStandardReg.Controls.Add(Me.cmdClose)
        Me.pnlStandardReg.Controls.Add(Me.cmdContinueUnregistered)
        Me.pnlStandardReg.Controls.Add(Me.pnlActivationOptions)
        Me.pnlStandardReg.Controls.Add(Me.lblTrial)
        Me.pnlStandardReg.Controls.Add(Me.pnlAboutTrial)
        Me.pnlStandardReg.Controls.Add(Me.pnlActivate)
        Me.pnlStandardReg.Controls.Add(Me.pnlToPurchaseProduct)
        Me.pnlStandardReg.Location = New System.Drawing.Point(96, 0)
        Me.pnlStandardReg.Name = "pnlStandardReg"
        Me.pnlStandardReg.Size = New System.Drawing.Size(408, 312)
        Me.pnlStandardReg.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(392, 32)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Pricing is subject to change. Please refer to the online ordering form for the la" & _
            "test pricing details. Discounts are available if buying multiple licenses."
        '
        'pnlLicense
        '
        Me.pnlLicense.Controls.Add(Me.Label13)
        Me.pnlLicense.Controls.Add(Me.cmdLicenseDecline)
        Me.pnlLicense.Controls.Add(Me.cmdLicenseAccept)
        Me.pnlLicense.Controls.Add(Me.txtLicense)
        Me.pnlLicense.Controls.Add(Me.Label12)
        Me.pnlLicense.Controls.Add(Me.Label11)
        Me.pnlLicense.Location = New System.Drawing.Point(96, 0)
        Me.pnlLicense.Name = "pnlLicense"
        Me.pnlLicense.Size = New System.Drawing.Size(408, 312)
        Me.pnlLicense.TabIndex = 11
        Me.pnlLicense.Visible = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 248)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(392, 32)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "If you choose 'I Decline', the product will not be registered. You must accept th" & _
            "e license agreement before you can register this product."
        '
        'cmdLicenseDecline
        '
        Me.cmdLicenseDecline.Location = New System.Drawing.Point(328, 288)
        Me.cmdLicenseDecline.Name = "cmdLicenseDecline"
        Me.cmdLicenseDecline.Size = New System.Drawing.Size(75, 23)
        Me.cmdLicenseDecline.TabIndex = 4
        Me.cmdLicenseDecline.Text = "I Decline"
        Me.cmdLicenseDecline.UseVisualStyleBackColor = True
        '
        'cmdLicenseAccept
        '
        Me.cmdLicenseAccept.Location = New System.Drawing.Point(248, 288)
        Me.cmdLicenseAccept.Name = "cmdLicenseAccept"
        Me.cmdLicenseAccept.Size = New System.Drawing.Size(75, 23)
        Me.cmdLicenseAccept.TabIndex = 3
        Me.cmdLicenseAccept.Text = "I Accept"
        Me.cmdLicenseAccept.UseVisualStyleBackColor = True
        '
        'txtLicense
        '
        Me.txtLicense.Location = New System.Drawing.Point(8, 64)
        Me.txtLicense.Multiline = True
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.ReadOnly = True
        Me.txtLicense.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLicense.Size = New System.Drawing.Size(392, 176)
        Me.txtLicense.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(285, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Press the PAGE DOWN key to see more of the agreement."
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(392, 32)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "You must accept the following license agreement before you can activate the full " & _
            "version."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(176, 320)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(183, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Aurora Web Editor. Copyright © 2007"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(296, 336)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(203, 13)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Australian Company Number 123 456 789"
        '
        'lblRenlaNoWebsite
        '
        Me.lblRenlaNoWebsite.AutoSize = True
        Me.lblRenlaNoWebsite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRenlaNoWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRenlaNoWebsite.ForeColor = System.Drawing.Color.Blue
        Me.lblRenlaNoWebsite.Location = New System.Drawing.Point(360, 320)
        Me.lblRenlaNoWebsite.Name = "lblRenlaNoWebsite"
        Me.lblRenlaNoWebsite.Size = New System.Drawing.Size(142, 13)
        Me.lblRenlaNoWebsite.TabIndex = 15
        Me.lblRenlaNoWebsite.Text = "Contoso Software Pty. Ltd."
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(376, 16)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "It is recommended that you register the full version before your trial expires."
        '
        'frmEvaluation
        '
        Me.AcceptButton = Me.cmdPurchase
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 375)
        Me.Controls.Add(Me.lblRenlaNoWebsite)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblAuroraWebsite)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.pnlStandardReg)
        Me.Controls.Add(Me.pnlLicense)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEvaluation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aurora Web Editor 30-Day Trial"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAboutTrial.ResumeLayout(False)
        Me.pnlAboutTrial.PerformLayout()
        Me.pnlActivate.ResumeLayout(False)
        Me.pnlActivate.PerformLayout()
        Me.pnlActivationOptions.ResumeLayout(False)
        Me.pnlToPurchaseProduct.ResumeLayout(False)
        Me.pnlStandardReg.ResumeLayout(False)
        Me.pnlLicense.ResumeLayout(False)
        Me.pnlLicense.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdContinueUnregistered As System.Windows.Forms.Button
    Friend WithEvents cmdRegistrationCode As System.Windows.Forms.Button
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdPurchase As System.Windows.Forms.Button
    Friend WithEvents lblTrial As System.Windows.Forms.Label
    Friend WithEvents pnlAboutTrial As System.Windows.Forms.Panel
    Friend WithEvents pnlActivate As System.Windows.Forms.Panel
    Friend WithEvents pnlActivationOptions As System.Windows.Forms.Panel
    Friend WithEvents pnlToPurchaseProduct As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblAuroraWebsite As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdVerifyReg As System.Windows.Forms.Button
    Friend WithEvents pnlStandardReg As System.Windows.Forms.Panel
    Friend WithEvents pnlLicense As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmdLicenseDecline As System.Windows.Forms.Button
    Friend WithEvents cmdLicenseAccept As System.Windows.Forms.Button
    Friend WithEvents txtLicense As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtRegistrationName As System.Windows.Forms.TextBox
    Friend WithEvents txtSet4 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtSet3 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSet2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSet1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblRenlaNoWebsite As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
