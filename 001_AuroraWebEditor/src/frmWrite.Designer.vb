Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWrite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWrite))
        Me.tabEditingMode = New System.Windows.Forms.TabControl
        Me.tabCodeEditing = New System.Windows.Forms.TabPage
        Me.txtEdit = New System.Windows.Forms.RichTextBox
        Me.cmnuDHTML = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashBackground = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBackgroundImage = New System.Windows.Forms.ToolStripMenuItem
        Me.tabVisualEditing = New System.Windows.Forms.TabPage
        Me.DHTMLEdit = New AxDHTMLEDLib.AxDHTMLEdit
        Me.imlEditingMode = New System.Windows.Forms.ImageList(Me.components)
        Me.cdlFont = New System.Windows.Forms.FontDialog
        Me.cdlSave = New System.Windows.Forms.SaveFileDialog
        Me.tmrEnsureColourCoding = New System.Windows.Forms.Timer(Me.components)
        Me.txtColourCode = New System.Windows.Forms.RichTextBox
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.cmnuPopupVisual = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRedo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashUndoRedo = New System.Windows.Forms.ToolStripSeparator
        Me.tabEditingMode.SuspendLayout()
        Me.tabCodeEditing.SuspendLayout()
        Me.cmnuDHTML.SuspendLayout()
        Me.tabVisualEditing.SuspendLayout()
        CType(Me.DHTMLEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabEditingMode
        '
        Me.tabEditingMode.Controls.Add(Me.tabCodeEditing)
        Me.tabEditingMode.Controls.Add(Me.tabVisualEditing)
        Me.tabEditingMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabEditingMode.ImageList = Me.imlEditingMode
        Me.tabEditingMode.Location = New System.Drawing.Point(0, 0)
        Me.tabEditingMode.Name = "tabEditingMode"
        Me.tabEditingMode.SelectedIndex = 0
        Me.tabEditingMode.Size = New System.Drawing.Size(432, 266)
        Me.tabEditingMode.TabIndex = 0
        '
        'tabCodeEditing
        '
        Me.tabCodeEditing.Controls.Add(Me.txtEdit)
        Me.tabCodeEditing.ImageIndex = 1
        Me.tabCodeEditing.Location = New System.Drawing.Point(4, 23)
        Me.tabCodeEditing.Name = "tabCodeEditing"
        Me.tabCodeEditing.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCodeEditing.Size = New System.Drawing.Size(424, 239)
        Me.tabCodeEditing.TabIndex = 0
        Me.tabCodeEditing.Text = "Code Editing View"
        Me.tabCodeEditing.ToolTipText = "Code editing mode"
        Me.tabCodeEditing.UseVisualStyleBackColor = True
        '
        'txtEdit
        '
        Me.txtEdit.AcceptsTab = True
        Me.txtEdit.AllowDrop = True
        Me.txtEdit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEdit.ContextMenuStrip = Me.cmnuDHTML
        Me.txtEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEdit.HideSelection = False
        Me.txtEdit.Location = New System.Drawing.Point(3, 3)
        Me.txtEdit.Name = "txtEdit"
        Me.txtEdit.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.txtEdit.ShowSelectionMargin = True
        Me.txtEdit.Size = New System.Drawing.Size(418, 233)
        Me.txtEdit.TabIndex = 0
        Me.txtEdit.Text = ""
        '
        'cmnuDHTML
        '
        Me.cmnuDHTML.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUndo, Me.mnuRedo, Me.mnuDashUndoRedo, Me.mnuCut, Me.mnuCopy, Me.mnuPaste, Me.mnuDashBackground, Me.mnuBackgroundImage})
        Me.cmnuDHTML.Name = "cmnuDHTML"
        Me.cmnuDHTML.Size = New System.Drawing.Size(242, 170)
        '
        'mnuCut
        '
        Me.mnuCut.Image = CType(resources.GetObject("mnuCut.Image"), System.Drawing.Image)
        Me.mnuCut.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuCut.Name = "mnuCut"
        Me.mnuCut.Size = New System.Drawing.Size(241, 22)
        Me.mnuCut.Text = "Cut"
        '
        'mnuCopy
        '
        Me.mnuCopy.Image = CType(resources.GetObject("mnuCopy.Image"), System.Drawing.Image)
        Me.mnuCopy.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(241, 22)
        Me.mnuCopy.Text = "Copy"
        '
        'mnuPaste
        '
        Me.mnuPaste.Image = CType(resources.GetObject("mnuPaste.Image"), System.Drawing.Image)
        Me.mnuPaste.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.Size = New System.Drawing.Size(241, 22)
        Me.mnuPaste.Text = "Paste"
        '
        'mnuDashBackground
        '
        Me.mnuDashBackground.Name = "mnuDashBackground"
        Me.mnuDashBackground.Size = New System.Drawing.Size(238, 6)
        '
        'mnuBackgroundImage
        '
        Me.mnuBackgroundImage.Name = "mnuBackgroundImage"
        Me.mnuBackgroundImage.Size = New System.Drawing.Size(241, 22)
        Me.mnuBackgroundImage.Text = "Page Background and Margins..."
        '
        'tabVisualEditing
        '
        Me.tabVisualEditing.Controls.Add(Me.DHTMLEdit)
        Me.tabVisualEditing.ImageIndex = 0
        Me.tabVisualEditing.Location = New System.Drawing.Point(4, 23)
        Me.tabVisualEditing.Name = "tabVisualEditing"
        Me.tabVisualEditing.Padding = New System.Windows.Forms.Padding(3)
        Me.tabVisualEditing.Size = New System.Drawing.Size(424, 239)
        Me.tabVisualEditing.TabIndex = 1
        Me.tabVisualEditing.Text = "Visual Editing View"
        Me.tabVisualEditing.ToolTipText = "Visual webpage editing mode"
        Me.tabVisualEditing.UseVisualStyleBackColor = True
        '
        'DHTMLEdit
        '
        Me.DHTMLEdit.AllowDrop = True
        Me.DHTMLEdit.ContextMenuStrip = Me.cmnuDHTML
        Me.DHTMLEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DHTMLEdit.Enabled = True
        Me.DHTMLEdit.Location = New System.Drawing.Point(3, 3)
        Me.DHTMLEdit.Name = "DHTMLEdit"
        Me.DHTMLEdit.OcxState = CType(resources.GetObject("DHTMLEdit.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DHTMLEdit.Size = New System.Drawing.Size(418, 233)
        Me.DHTMLEdit.TabIndex = 1
        '
        'imlEditingMode
        '
        Me.imlEditingMode.ImageStream = CType(resources.GetObject("imlEditingMode.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlEditingMode.TransparentColor = System.Drawing.Color.Silver
        Me.imlEditingMode.Images.SetKeyName(0, "Visual Editing.bmp")
        Me.imlEditingMode.Images.SetKeyName(1, "Code Editing.bmp")
        '
        'cdlFont
        '
        Me.cdlFont.ShowColor = True
        '
        'cdlSave
        '
        Me.cdlSave.Filter = resources.GetString("cdlSave.Filter")
        Me.cdlSave.FilterIndex = 3
        Me.cdlSave.Title = "Save"
        '
        'tmrEnsureColourCoding
        '
        Me.tmrEnsureColourCoding.Interval = 10000
        '
        'txtColourCode
        '
        Me.txtColourCode.Location = New System.Drawing.Point(248, 88)
        Me.txtColourCode.Name = "txtColourCode"
        Me.txtColourCode.Size = New System.Drawing.Size(100, 96)
        Me.txtColourCode.TabIndex = 2
        Me.txtColourCode.Text = ""
        Me.txtColourCode.Visible = False
        '
        'cmnuPopupVisual
        '
        Me.cmnuPopupVisual.Name = "cmnuPopupVisual"
        Me.cmnuPopupVisual.Size = New System.Drawing.Size(61, 4)
        '
        'mnuUndo
        '
        Me.mnuUndo.Image = CType(resources.GetObject("mnuUndo.Image"), System.Drawing.Image)
        Me.mnuUndo.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuUndo.Name = "mnuUndo"
        Me.mnuUndo.Size = New System.Drawing.Size(241, 22)
        Me.mnuUndo.Text = "Undo"
        '
        'mnuRedo
        '
        Me.mnuRedo.Image = CType(resources.GetObject("mnuRedo.Image"), System.Drawing.Image)
        Me.mnuRedo.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuRedo.Name = "mnuRedo"
        Me.mnuRedo.Size = New System.Drawing.Size(241, 22)
        Me.mnuRedo.Text = "Redo"
        '
        'mnuDashUndoRedo
        '
        Me.mnuDashUndoRedo.Name = "mnuDashUndoRedo"
        Me.mnuDashUndoRedo.Size = New System.Drawing.Size(238, 6)
        '
        'frmWrite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 266)
        Me.Controls.Add(Me.tabEditingMode)
        Me.Controls.Add(Me.txtColourCode)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWrite"
        Me.ShowInTaskbar = False
        Me.Text = "Untitled"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tabEditingMode.ResumeLayout(False)
        Me.tabCodeEditing.ResumeLayout(False)
        Me.cmnuDHTML.ResumeLayout(False)
        Me.tabVisualEditing.ResumeLayout(False)
        CType(Me.DHTMLEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabEditingMode As System.Windows.Forms.TabControl
    Friend WithEvents tabCodeEditing As System.Windows.Forms.TabPage
    Friend WithEvents tabVisualEditing As System.Windows.Forms.TabPage
    Friend WithEvents cdlFont As System.Windows.Forms.FontDialog
    Friend WithEvents cdlSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DHTMLEdit As AxDHTMLEDLib.AxDHTMLEdit
    Friend WithEvents imlEditingMode As System.Windows.Forms.ImageList
    Friend WithEvents tmrEnsureColourCoding As System.Windows.Forms.Timer
    Friend WithEvents txtEdit As System.Windows.Forms.RichTextBox
    Friend WithEvents txtColourCode As System.Windows.Forms.RichTextBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmnuDHTML As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuPopupVisual As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDashBackground As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuBackgroundImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashUndoRedo As System.Windows.Forms.ToolStripSeparator
End Class
