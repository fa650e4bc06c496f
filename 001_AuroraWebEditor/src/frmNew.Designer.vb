<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNew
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNew))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lstNew = New System.Windows.Forms.ListView
        Me.colTemplateName = New System.Windows.Forms.ColumnHeader
        Me.imlTemplates = New System.Windows.Forms.ImageList(Me.components)
        Me.fmePreview = New System.Windows.Forms.GroupBox
        Me.picPreview = New System.Windows.Forms.PictureBox
        Me.picClear = New System.Windows.Forms.PictureBox
        Me.fmePreview.SuspendLayout()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(408, 200)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 18
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(320, 200)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 17
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'lstNew
        '
        Me.lstNew.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTemplateName})
        Me.lstNew.FullRowSelect = True
        Me.lstNew.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstNew.HideSelection = False
        Me.lstNew.Location = New System.Drawing.Point(8, 8)
        Me.lstNew.MultiSelect = False
        Me.lstNew.Name = "lstNew"
        Me.lstNew.Size = New System.Drawing.Size(232, 184)
        Me.lstNew.SmallImageList = Me.imlTemplates
        Me.lstNew.TabIndex = 19
        Me.lstNew.UseCompatibleStateImageBehavior = False
        Me.lstNew.View = System.Windows.Forms.View.Details
        '
        'colTemplateName
        '
        Me.colTemplateName.Text = "Template Name"
        Me.colTemplateName.Width = 200
        '
        'imlTemplates
        '
        Me.imlTemplates.ImageStream = CType(resources.GetObject("imlTemplates.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTemplates.TransparentColor = System.Drawing.Color.Fuchsia
        Me.imlTemplates.Images.SetKeyName(0, "HTMLPage.bmp")
        '
        'fmePreview
        '
        Me.fmePreview.Controls.Add(Me.picPreview)
        Me.fmePreview.Location = New System.Drawing.Point(248, 8)
        Me.fmePreview.Name = "fmePreview"
        Me.fmePreview.Size = New System.Drawing.Size(232, 184)
        Me.fmePreview.TabIndex = 20
        Me.fmePreview.TabStop = False
        Me.fmePreview.Text = "Preview template"
        '
        'picPreview
        '
        Me.picPreview.BackColor = System.Drawing.Color.White
        Me.picPreview.Location = New System.Drawing.Point(16, 24)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(200, 150)
        Me.picPreview.TabIndex = 0
        Me.picPreview.TabStop = False
        '
        'picClear
        '
        Me.picClear.BackColor = System.Drawing.Color.White
        Me.picClear.Location = New System.Drawing.Point(16, 216)
        Me.picClear.Name = "picClear"
        Me.picClear.Size = New System.Drawing.Size(200, 150)
        Me.picClear.TabIndex = 21
        Me.picClear.TabStop = False
        Me.picClear.Visible = False
        '
        'frmNew
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(492, 233)
        Me.Controls.Add(Me.picClear)
        Me.Controls.Add(Me.fmePreview)
        Me.Controls.Add(Me.lstNew)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNew"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Document from a Template"
        Me.fmePreview.ResumeLayout(False)
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lstNew As System.Windows.Forms.ListView
    Friend WithEvents colTemplateName As System.Windows.Forms.ColumnHeader
    Friend WithEvents imlTemplates As System.Windows.Forms.ImageList
    Friend WithEvents fmePreview As System.Windows.Forms.GroupBox
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents picClear As System.Windows.Forms.PictureBox

End Class
