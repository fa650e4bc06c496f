Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.menuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashOpen = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashPreviewInBrowser = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPreviewInBrowser = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashPageBackground = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPageBackground = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashPrint = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPageSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashCloseDocument = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCloseDocument = New System.Windows.Forms.ToolStripMenuItem
        Me.mnnuDashUpdates = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCheckForUpdates = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashExit = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuWebHosting = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashUpgrade = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBuyFullVersion = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRedo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashUndoRedo = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClear = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashFind = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFind = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReplace = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashGotoLine = New System.Windows.Forms.ToolStripSeparator
        Me.mnuGoToCharacter = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGoToLine = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashWordWrap = New System.Windows.Forms.ToolStripSeparator
        Me.mnuWordWrap = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashRefresh = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashQuickStartBar = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewInsertToolbar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuickStartBar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTaskManagerBar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsert = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertHyperlink = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertImage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertTable = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertHorizontalRule = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashSecondaryInsertFunctions = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInsDateTime = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashInsertDateTime = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInsertBackgroundSound = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertCodeComment = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashFormElements = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInsFormField = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsFormButton = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsFormCheckBox = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsFormComboBox = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsFormHiddenField = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsFormListBox = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsFormRadioButton = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsFormTextArea = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsFormTextBox = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashColourCode = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInsertColourCode = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormatFont = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashFont = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBold = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuItalic = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUnderline = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashUnderline = New System.Windows.Forms.ToolStripSeparator
        Me.mnuIndent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOutdent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTable = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertTable2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashInsertTable2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTableInsertRow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTableInsertColumn = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTableInsertCell = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashTableInsertCell = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTableDeleteRows = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTableDeleteColumns = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTableDeleteCells = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashTableMergeCells = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTableMergeCells = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTableSplitCell = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpelling = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTileHorizontally = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTileVertically = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCascade = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuArrangeIcons = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpContents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTutorials = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashHelpContentsandIndex = New System.Windows.Forms.ToolStripSeparator
        Me.mnuWebMMASite = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTechSupport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashOnlineAssistance = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tbrMain = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripDropDownButton
        Me.mnuNewDropBlank = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewDropTemplate = New System.Windows.Forms.ToolStripMenuItem
        Me.btnOpen = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tbrSepSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnPrint = New System.Windows.Forms.ToolStripButton
        Me.btnPrintPreview = New System.Windows.Forms.ToolStripButton
        Me.btnPreviewInBrowser = New System.Windows.Forms.ToolStripButton
        Me.btnSepPreviewWebpage = New System.Windows.Forms.ToolStripSeparator
        Me.btnSpelling = New System.Windows.Forms.ToolStripButton
        Me.btnSepSpelling = New System.Windows.Forms.ToolStripSeparator
        Me.btnCut = New System.Windows.Forms.ToolStripButton
        Me.btnCopy = New System.Windows.Forms.ToolStripButton
        Me.btnPaste = New System.Windows.Forms.ToolStripButton
        Me.btnSepPaste = New System.Windows.Forms.ToolStripSeparator
        Me.btnUndo = New System.Windows.Forms.ToolStripButton
        Me.btnRedo = New System.Windows.Forms.ToolStripButton
        Me.btnSepRefresh = New System.Windows.Forms.ToolStripSeparator
        Me.btnRefreshCode = New System.Windows.Forms.ToolStripButton
        Me.sepRedo = New System.Windows.Forms.ToolStripSeparator
        Me.btnFind = New System.Windows.Forms.ToolStripButton
        Me.btnSepFind = New System.Windows.Forms.ToolStripSeparator
        Me.btnBold = New System.Windows.Forms.ToolStripButton
        Me.btnItalic = New System.Windows.Forms.ToolStripButton
        Me.btnUnderline = New System.Windows.Forms.ToolStripButton
        Me.btnSepTextFormatting = New System.Windows.Forms.ToolStripSeparator
        Me.btnAlignLeft = New System.Windows.Forms.ToolStripButton
        Me.btnCentre = New System.Windows.Forms.ToolStripButton
        Me.btnRight = New System.Windows.Forms.ToolStripButton
        Me.btnSepTextAlign = New System.Windows.Forms.ToolStripSeparator
        Me.btnIndent = New System.Windows.Forms.ToolStripButton
        Me.btnOutdent = New System.Windows.Forms.ToolStripButton
        Me.sbrMain = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tabDocuments = New System.Windows.Forms.TabControl
        Me.imlDocumentBar = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlQuickStartContents = New System.Windows.Forms.Panel
        Me.lblQuickStartCreateNewFromTemplate = New System.Windows.Forms.Label
        Me.tbrQuickStartBar = New System.Windows.Forms.ToolStrip
        Me.lblQuickStartBar = New System.Windows.Forms.ToolStripLabel
        Me.btnCloseQuickStart = New System.Windows.Forms.ToolStripButton
        Me.lblQuickStartWWWNewsletter = New System.Windows.Forms.Label
        Me.lblQuickStartWWWArticles = New System.Windows.Forms.Label
        Me.lblQuickStartWWWCodeguide = New System.Windows.Forms.Label
        Me.lblQuickStartFTPSoftware = New System.Windows.Forms.Label
        Me.lblQuickStartHosting = New System.Windows.Forms.Label
        Me.lblUsefulWebsites = New System.Windows.Forms.Label
        Me.lblQuickStartMMASite = New System.Windows.Forms.Label
        Me.lblQuickStartHelp = New System.Windows.Forms.Label
        Me.lblQuickStartTitleKoalaEdit = New System.Windows.Forms.Label
        Me.lblQuickStartOpenWebpage = New System.Windows.Forms.Label
        Me.lblQuickStartCreateNewWebpage = New System.Windows.Forms.Label
        Me.lblQuickStartTutorials = New System.Windows.Forms.Label
        Me.lblQuickStartTitleWebpageCreation = New System.Windows.Forms.Label
        Me.cdlOpen = New System.Windows.Forms.OpenFileDialog
        Me.tmrClipboardCheck = New System.Windows.Forms.Timer(Me.components)
        Me.cdlTemplateSave = New System.Windows.Forms.SaveFileDialog
        Me.btnInsert = New System.Windows.Forms.ToolStrip
        Me.btnInsertHyperlink = New System.Windows.Forms.ToolStripButton
        Me.btnInsertImage = New System.Windows.Forms.ToolStripButton
        Me.btnInsertTable = New System.Windows.Forms.ToolStripButton
        Me.btnSepInsFormObjects = New System.Windows.Forms.ToolStripSeparator
        Me.btnInsertFormField = New System.Windows.Forms.ToolStripButton
        Me.btnInsertFormButton = New System.Windows.Forms.ToolStripButton
        Me.btnInsertFormCheckBox = New System.Windows.Forms.ToolStripButton
        Me.btnInsertFormComboBox = New System.Windows.Forms.ToolStripButton
        Me.btnInsertFormHiddenField = New System.Windows.Forms.ToolStripButton
        Me.btnInsertFormListBox = New System.Windows.Forms.ToolStripButton
        Me.btnInsertFormRadioButton = New System.Windows.Forms.ToolStripButton
        Me.btnInsertFormTextArea = New System.Windows.Forms.ToolStripButton
        Me.btnInsertFormTextBox = New System.Windows.Forms.ToolStripButton
        Me.btnSepColourSelector = New System.Windows.Forms.ToolStripSeparator
        Me.btnColourSelector = New System.Windows.Forms.ToolStripButton
        Me.pnlQuickStart = New System.Windows.Forms.Panel
        Me.splitInfoBar = New System.Windows.Forms.Splitter
        Me.pnlTaskManager = New System.Windows.Forms.Panel
        Me.tabTaskManager = New System.Windows.Forms.TabControl
        Me.tabGallery = New System.Windows.Forms.TabPage
        Me.pnlGalleryPhotos = New System.Windows.Forms.Panel
        Me.pnlGalleryContents = New System.Windows.Forms.Panel
        Me.pnlGalleryToolbar = New System.Windows.Forms.Panel
        Me.tbrGallery = New System.Windows.Forms.ToolStrip
        Me.btnGalleryAddGraphic = New System.Windows.Forms.ToolStripButton
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.pnlGalleryCategories = New System.Windows.Forms.Panel
        Me.tbrTaskManagerBar = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.btnCloseTaskManager = New System.Windows.Forms.ToolStripButton
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.panePhotos = New Aurora_Web_Editor.PhotosPane
        Me.panelGalleryAlbums = New Aurora_Web_Editor.AlbumsPane
        Me.menuMain.SuspendLayout()
        Me.tbrMain.SuspendLayout()
        Me.sbrMain.SuspendLayout()
        Me.pnlQuickStartContents.SuspendLayout()
        Me.tbrQuickStartBar.SuspendLayout()
        Me.btnInsert.SuspendLayout()
        Me.pnlQuickStart.SuspendLayout()
        Me.pnlTaskManager.SuspendLayout()
        Me.tabTaskManager.SuspendLayout()
        Me.tabGallery.SuspendLayout()
        Me.pnlGalleryPhotos.SuspendLayout()
        Me.pnlGalleryContents.SuspendLayout()
        Me.pnlGalleryToolbar.SuspendLayout()
        Me.tbrGallery.SuspendLayout()
        Me.pnlGalleryCategories.SuspendLayout()
        Me.tbrTaskManagerBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'menuMain
        '
        Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuView, Me.mnuInsert, Me.mnuFormat, Me.mnuTable, Me.mnuTools, Me.mnuWindow, Me.mnuHelp})
        Me.menuMain.Location = New System.Drawing.Point(0, 0)
        Me.menuMain.Name = "menuMain"
        Me.menuMain.Size = New System.Drawing.Size(742, 24)
        Me.menuMain.TabIndex = 1
        Me.menuMain.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuDashOpen, Me.mnuSave, Me.mnuSaveAs, Me.mnuDashPreviewInBrowser, Me.mnuPreviewInBrowser, Me.mnuDashPageBackground, Me.mnuPageBackground, Me.mnuDashPrint, Me.mnuPageSetup, Me.mnuPrintPreview, Me.mnuPrint, Me.mnuDashCloseDocument, Me.mnuCloseDocument, Me.mnnuDashUpdates, Me.mnuCheckForUpdates, Me.mnuDashExit, Me.mnuExit, Me.ToolStripSeparator1, Me.mnuWebHosting, Me.ToolStripMenuItem1, Me.mnuDashUpgrade, Me.mnuBuyFullVersion})
        Me.mnuFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Image = CType(resources.GetObject("mnuNew.Image"), System.Drawing.Image)
        Me.mnuNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(316, 22)
        Me.mnuNew.Text = "&New"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(316, 22)
        Me.mnuOpen.Text = "&Open..."
        '
        'mnuDashOpen
        '
        Me.mnuDashOpen.Name = "mnuDashOpen"
        Me.mnuDashOpen.Size = New System.Drawing.Size(313, 6)
        '
        'mnuSave
        '
        Me.mnuSave.Enabled = False
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(316, 22)
        Me.mnuSave.Text = "&Save"
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Enabled = False
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Size = New System.Drawing.Size(316, 22)
        Me.mnuSaveAs.Text = "Save &As..."
        '
        'mnuDashPreviewInBrowser
        '
        Me.mnuDashPreviewInBrowser.Name = "mnuDashPreviewInBrowser"
        Me.mnuDashPreviewInBrowser.Size = New System.Drawing.Size(313, 6)
        '
        'mnuPreviewInBrowser
        '
        Me.mnuPreviewInBrowser.Enabled = False
        Me.mnuPreviewInBrowser.Image = CType(resources.GetObject("mnuPreviewInBrowser.Image"), System.Drawing.Image)
        Me.mnuPreviewInBrowser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuPreviewInBrowser.Name = "mnuPreviewInBrowser"
        Me.mnuPreviewInBrowser.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuPreviewInBrowser.Size = New System.Drawing.Size(316, 22)
        Me.mnuPreviewInBrowser.Text = "Preview &webpage in default Web browser..."
        '
        'mnuDashPageBackground
        '
        Me.mnuDashPageBackground.Name = "mnuDashPageBackground"
        Me.mnuDashPageBackground.Size = New System.Drawing.Size(313, 6)
        '
        'mnuPageBackground
        '
        Me.mnuPageBackground.Enabled = False
        Me.mnuPageBackground.Name = "mnuPageBackground"
        Me.mnuPageBackground.Size = New System.Drawing.Size(316, 22)
        Me.mnuPageBackground.Text = "Page Background and Margins..."
        '
        'mnuDashPrint
        '
        Me.mnuDashPrint.Name = "mnuDashPrint"
        Me.mnuDashPrint.Size = New System.Drawing.Size(313, 6)
        '
        'mnuPageSetup
        '
        Me.mnuPageSetup.Enabled = False
        Me.mnuPageSetup.Image = CType(resources.GetObject("mnuPageSetup.Image"), System.Drawing.Image)
        Me.mnuPageSetup.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPageSetup.Name = "mnuPageSetup"
        Me.mnuPageSetup.Size = New System.Drawing.Size(316, 22)
        Me.mnuPageSetup.Text = "Page Print Set&up..."
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.Enabled = False
        Me.mnuPrintPreview.Image = CType(resources.GetObject("mnuPrintPreview.Image"), System.Drawing.Image)
        Me.mnuPrintPreview.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuPrintPreview.Name = "mnuPrintPreview"
        Me.mnuPrintPreview.Size = New System.Drawing.Size(316, 22)
        Me.mnuPrintPreview.Text = "Print Pre&view..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Enabled = False
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(316, 22)
        Me.mnuPrint.Text = "&Print..."
        '
        'mnuDashCloseDocument
        '
        Me.mnuDashCloseDocument.Name = "mnuDashCloseDocument"
        Me.mnuDashCloseDocument.Size = New System.Drawing.Size(313, 6)
        '
        'mnuCloseDocument
        '
        Me.mnuCloseDocument.Name = "mnuCloseDocument"
        Me.mnuCloseDocument.Size = New System.Drawing.Size(316, 22)
        Me.mnuCloseDocument.Text = "&Close Document"
        '
        'mnnuDashUpdates
        '
        Me.mnnuDashUpdates.Name = "mnnuDashUpdates"
        Me.mnnuDashUpdates.Size = New System.Drawing.Size(313, 6)
        '
        'mnuCheckForUpdates
        '
        Me.mnuCheckForUpdates.Image = CType(resources.GetObject("mnuCheckForUpdates.Image"), System.Drawing.Image)
        Me.mnuCheckForUpdates.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuCheckForUpdates.Name = "mnuCheckForUpdates"
        Me.mnuCheckForUpdates.Size = New System.Drawing.Size(316, 22)
        Me.mnuCheckForUpdates.Text = "Check for Software &Updates..."
        '
        'mnuDashExit
        '
        Me.mnuDashExit.Name = "mnuDashExit"
        Me.mnuDashExit.Size = New System.Drawing.Size(313, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(316, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(313, 6)
        '
        'mnuWebHosting
        '
        Me.mnuWebHosting.Name = "mnuWebHosting"
        Me.mnuWebHosting.Size = New System.Drawing.Size(316, 22)
        Me.mnuWebHosting.Text = "&Host my website on the Internet..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(316, 22)
        Me.ToolStripMenuItem1.Text = "Register a domain name..."
        '
        'mnuDashUpgrade
        '
        Me.mnuDashUpgrade.Name = "mnuDashUpgrade"
        Me.mnuDashUpgrade.Size = New System.Drawing.Size(313, 6)
        '
        'mnuBuyFullVersion
        '
        Me.mnuBuyFullVersion.Name = "mnuBuyFullVersion"
        Me.mnuBuyFullVersion.Size = New System.Drawing.Size(316, 22)
        Me.mnuBuyFullVersion.Text = "&Buy the full version of the Aurora Web Editor..."
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUndo, Me.mnuRedo, Me.mnuDashUndoRedo, Me.mnuCut, Me.mnuCopy, Me.mnuPaste, Me.mnuClear, Me.mnuSelectAll, Me.mnuDashFind, Me.mnuFind, Me.mnuReplace, Me.mnuDashGotoLine, Me.mnuGoToCharacter, Me.mnuGoToLine})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuUndo
        '
        Me.mnuUndo.Image = CType(resources.GetObject("mnuUndo.Image"), System.Drawing.Image)
        Me.mnuUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuUndo.Name = "mnuUndo"
        Me.mnuUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuUndo.Size = New System.Drawing.Size(212, 22)
        Me.mnuUndo.Text = "&Undo"
        '
        'mnuRedo
        '
        Me.mnuRedo.Image = CType(resources.GetObject("mnuRedo.Image"), System.Drawing.Image)
        Me.mnuRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuRedo.Name = "mnuRedo"
        Me.mnuRedo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.mnuRedo.Size = New System.Drawing.Size(212, 22)
        Me.mnuRedo.Text = "&Redo"
        '
        'mnuDashUndoRedo
        '
        Me.mnuDashUndoRedo.Name = "mnuDashUndoRedo"
        Me.mnuDashUndoRedo.Size = New System.Drawing.Size(209, 6)
        '
        'mnuCut
        '
        Me.mnuCut.Image = CType(resources.GetObject("mnuCut.Image"), System.Drawing.Image)
        Me.mnuCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuCut.Name = "mnuCut"
        Me.mnuCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuCut.Size = New System.Drawing.Size(212, 22)
        Me.mnuCut.Text = "Cu&t"
        '
        'mnuCopy
        '
        Me.mnuCopy.Image = CType(resources.GetObject("mnuCopy.Image"), System.Drawing.Image)
        Me.mnuCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuCopy.Size = New System.Drawing.Size(212, 22)
        Me.mnuCopy.Text = "&Copy"
        '
        'mnuPaste
        '
        Me.mnuPaste.Enabled = False
        Me.mnuPaste.Image = CType(resources.GetObject("mnuPaste.Image"), System.Drawing.Image)
        Me.mnuPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuPaste.Size = New System.Drawing.Size(212, 22)
        Me.mnuPaste.Text = "&Paste"
        '
        'mnuClear
        '
        Me.mnuClear.Name = "mnuClear"
        Me.mnuClear.Size = New System.Drawing.Size(212, 22)
        Me.mnuClear.Text = "Cle&ar"
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Name = "mnuSelectAll"
        Me.mnuSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuSelectAll.Size = New System.Drawing.Size(212, 22)
        Me.mnuSelectAll.Text = "Select A&ll"
        '
        'mnuDashFind
        '
        Me.mnuDashFind.Name = "mnuDashFind"
        Me.mnuDashFind.Size = New System.Drawing.Size(209, 6)
        '
        'mnuFind
        '
        Me.mnuFind.Image = CType(resources.GetObject("mnuFind.Image"), System.Drawing.Image)
        Me.mnuFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuFind.Name = "mnuFind"
        Me.mnuFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnuFind.Size = New System.Drawing.Size(212, 22)
        Me.mnuFind.Text = "&Find..."
        '
        'mnuReplace
        '
        Me.mnuReplace.Name = "mnuReplace"
        Me.mnuReplace.Size = New System.Drawing.Size(212, 22)
        Me.mnuReplace.Text = "R&eplace in Code..."
        '
        'mnuDashGotoLine
        '
        Me.mnuDashGotoLine.Name = "mnuDashGotoLine"
        Me.mnuDashGotoLine.Size = New System.Drawing.Size(209, 6)
        '
        'mnuGoToCharacter
        '
        Me.mnuGoToCharacter.Name = "mnuGoToCharacter"
        Me.mnuGoToCharacter.Size = New System.Drawing.Size(212, 22)
        Me.mnuGoToCharacter.Text = "&Go to Code Character..."
        '
        'mnuGoToLine
        '
        Me.mnuGoToLine.Name = "mnuGoToLine"
        Me.mnuGoToLine.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.mnuGoToLine.Size = New System.Drawing.Size(212, 22)
        Me.mnuGoToLine.Text = "Go to Code L&ine..."
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuZoom, Me.mnuDashWordWrap, Me.mnuWordWrap, Me.mnuDashRefresh, Me.mnuRefresh, Me.mnuDashQuickStartBar, Me.mnuViewInsertToolbar, Me.mnuQuickStartBar, Me.mnuTaskManagerBar})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuZoom
        '
        Me.mnuZoom.Image = CType(resources.GetObject("mnuZoom.Image"), System.Drawing.Image)
        Me.mnuZoom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuZoom.Name = "mnuZoom"
        Me.mnuZoom.Size = New System.Drawing.Size(198, 22)
        Me.mnuZoom.Text = "&Set Code Zoom Level..."
        '
        'mnuDashWordWrap
        '
        Me.mnuDashWordWrap.Name = "mnuDashWordWrap"
        Me.mnuDashWordWrap.Size = New System.Drawing.Size(195, 6)
        '
        'mnuWordWrap
        '
        Me.mnuWordWrap.Name = "mnuWordWrap"
        Me.mnuWordWrap.Size = New System.Drawing.Size(198, 22)
        Me.mnuWordWrap.Text = "Word &Wrap Code"
        '
        'mnuDashRefresh
        '
        Me.mnuDashRefresh.Name = "mnuDashRefresh"
        Me.mnuDashRefresh.Size = New System.Drawing.Size(195, 6)
        '
        'mnuRefresh
        '
        Me.mnuRefresh.Image = CType(resources.GetObject("mnuRefresh.Image"), System.Drawing.Image)
        Me.mnuRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuRefresh.Name = "mnuRefresh"
        Me.mnuRefresh.Size = New System.Drawing.Size(198, 22)
        Me.mnuRefresh.Text = "&Refresh"
        '
        'mnuDashQuickStartBar
        '
        Me.mnuDashQuickStartBar.Name = "mnuDashQuickStartBar"
        Me.mnuDashQuickStartBar.Size = New System.Drawing.Size(195, 6)
        '
        'mnuViewInsertToolbar
        '
        Me.mnuViewInsertToolbar.Name = "mnuViewInsertToolbar"
        Me.mnuViewInsertToolbar.Size = New System.Drawing.Size(198, 22)
        Me.mnuViewInsertToolbar.Text = "Insert Toolbar"
        '
        'mnuQuickStartBar
        '
        Me.mnuQuickStartBar.Name = "mnuQuickStartBar"
        Me.mnuQuickStartBar.Size = New System.Drawing.Size(198, 22)
        Me.mnuQuickStartBar.Text = "Quick Start Bar"
        '
        'mnuTaskManagerBar
        '
        Me.mnuTaskManagerBar.Name = "mnuTaskManagerBar"
        Me.mnuTaskManagerBar.Size = New System.Drawing.Size(198, 22)
        Me.mnuTaskManagerBar.Text = "Task Manager Bar"
        '
        'mnuInsert
        '
        Me.mnuInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInsertHyperlink, Me.mnuInsertImage, Me.mnuInsertTable, Me.mnuInsertHorizontalRule, Me.mnuDashSecondaryInsertFunctions, Me.mnuInsDateTime, Me.mnuDashInsertDateTime, Me.mnuInsertBackgroundSound, Me.mnuInsertCodeComment, Me.mnuDashFormElements, Me.mnuInsFormField, Me.mnuInsFormButton, Me.mnuInsFormCheckBox, Me.mnuInsFormComboBox, Me.mnuInsFormHiddenField, Me.mnuInsFormListBox, Me.mnuInsFormRadioButton, Me.mnuInsFormTextArea, Me.mnuInsFormTextBox, Me.mnuDashColourCode, Me.mnuInsertColourCode})
        Me.mnuInsert.Name = "mnuInsert"
        Me.mnuInsert.Size = New System.Drawing.Size(48, 20)
        Me.mnuInsert.Text = "&Insert"
        '
        'mnuInsertHyperlink
        '
        Me.mnuInsertHyperlink.Image = CType(resources.GetObject("mnuInsertHyperlink.Image"), System.Drawing.Image)
        Me.mnuInsertHyperlink.Name = "mnuInsertHyperlink"
        Me.mnuInsertHyperlink.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsertHyperlink.Text = "&Hyperlink..."
        '
        'mnuInsertImage
        '
        Me.mnuInsertImage.Image = CType(resources.GetObject("mnuInsertImage.Image"), System.Drawing.Image)
        Me.mnuInsertImage.Name = "mnuInsertImage"
        Me.mnuInsertImage.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsertImage.Text = "&Image..."
        '
        'mnuInsertTable
        '
        Me.mnuInsertTable.Image = CType(resources.GetObject("mnuInsertTable.Image"), System.Drawing.Image)
        Me.mnuInsertTable.Name = "mnuInsertTable"
        Me.mnuInsertTable.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsertTable.Text = "&Table..."
        '
        'mnuInsertHorizontalRule
        '
        Me.mnuInsertHorizontalRule.Image = CType(resources.GetObject("mnuInsertHorizontalRule.Image"), System.Drawing.Image)
        Me.mnuInsertHorizontalRule.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsertHorizontalRule.Name = "mnuInsertHorizontalRule"
        Me.mnuInsertHorizontalRule.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsertHorizontalRule.Text = "Horizontal &Rule..."
        '
        'mnuDashSecondaryInsertFunctions
        '
        Me.mnuDashSecondaryInsertFunctions.Name = "mnuDashSecondaryInsertFunctions"
        Me.mnuDashSecondaryInsertFunctions.Size = New System.Drawing.Size(183, 6)
        '
        'mnuInsDateTime
        '
        Me.mnuInsDateTime.Image = CType(resources.GetObject("mnuInsDateTime.Image"), System.Drawing.Image)
        Me.mnuInsDateTime.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsDateTime.Name = "mnuInsDateTime"
        Me.mnuInsDateTime.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsDateTime.Text = "&Date and Time"
        '
        'mnuDashInsertDateTime
        '
        Me.mnuDashInsertDateTime.Name = "mnuDashInsertDateTime"
        Me.mnuDashInsertDateTime.Size = New System.Drawing.Size(183, 6)
        '
        'mnuInsertBackgroundSound
        '
        Me.mnuInsertBackgroundSound.Image = CType(resources.GetObject("mnuInsertBackgroundSound.Image"), System.Drawing.Image)
        Me.mnuInsertBackgroundSound.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsertBackgroundSound.Name = "mnuInsertBackgroundSound"
        Me.mnuInsertBackgroundSound.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsertBackgroundSound.Text = "Background Sound..."
        '
        'mnuInsertCodeComment
        '
        Me.mnuInsertCodeComment.Image = CType(resources.GetObject("mnuInsertCodeComment.Image"), System.Drawing.Image)
        Me.mnuInsertCodeComment.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuInsertCodeComment.Name = "mnuInsertCodeComment"
        Me.mnuInsertCodeComment.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsertCodeComment.Text = "Code Comment..."
        '
        'mnuDashFormElements
        '
        Me.mnuDashFormElements.Name = "mnuDashFormElements"
        Me.mnuDashFormElements.Size = New System.Drawing.Size(183, 6)
        '
        'mnuInsFormField
        '
        Me.mnuInsFormField.Image = CType(resources.GetObject("mnuInsFormField.Image"), System.Drawing.Image)
        Me.mnuInsFormField.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsFormField.Name = "mnuInsFormField"
        Me.mnuInsFormField.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsFormField.Text = "Form Field..."
        '
        'mnuInsFormButton
        '
        Me.mnuInsFormButton.Image = CType(resources.GetObject("mnuInsFormButton.Image"), System.Drawing.Image)
        Me.mnuInsFormButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsFormButton.Name = "mnuInsFormButton"
        Me.mnuInsFormButton.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsFormButton.Text = "Form Button..."
        '
        'mnuInsFormCheckBox
        '
        Me.mnuInsFormCheckBox.Image = CType(resources.GetObject("mnuInsFormCheckBox.Image"), System.Drawing.Image)
        Me.mnuInsFormCheckBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsFormCheckBox.Name = "mnuInsFormCheckBox"
        Me.mnuInsFormCheckBox.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsFormCheckBox.Text = "Form Check Box..."
        '
        'mnuInsFormComboBox
        '
        Me.mnuInsFormComboBox.Image = CType(resources.GetObject("mnuInsFormComboBox.Image"), System.Drawing.Image)
        Me.mnuInsFormComboBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsFormComboBox.Name = "mnuInsFormComboBox"
        Me.mnuInsFormComboBox.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsFormComboBox.Text = "Form Combo Box..."
        '
        'mnuInsFormHiddenField
        '
        Me.mnuInsFormHiddenField.Image = CType(resources.GetObject("mnuInsFormHiddenField.Image"), System.Drawing.Image)
        Me.mnuInsFormHiddenField.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsFormHiddenField.Name = "mnuInsFormHiddenField"
        Me.mnuInsFormHiddenField.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsFormHiddenField.Text = "Form Hidden Field..."
        '
        'mnuInsFormListBox
        '
        Me.mnuInsFormListBox.Image = CType(resources.GetObject("mnuInsFormListBox.Image"), System.Drawing.Image)
        Me.mnuInsFormListBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsFormListBox.Name = "mnuInsFormListBox"
        Me.mnuInsFormListBox.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsFormListBox.Text = "Form List Box..."
        '
        'mnuInsFormRadioButton
        '
        Me.mnuInsFormRadioButton.Image = CType(resources.GetObject("mnuInsFormRadioButton.Image"), System.Drawing.Image)
        Me.mnuInsFormRadioButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsFormRadioButton.Name = "mnuInsFormRadioButton"
        Me.mnuInsFormRadioButton.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsFormRadioButton.Text = "Form Radio Button..."
        '
        'mnuInsFormTextArea
        '
        Me.mnuInsFormTextArea.Image = CType(resources.GetObject("mnuInsFormTextArea.Image"), System.Drawing.Image)
        Me.mnuInsFormTextArea.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsFormTextArea.Name = "mnuInsFormTextArea"
        Me.mnuInsFormTextArea.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsFormTextArea.Text = "Form Text Area..."
        '
        'mnuInsFormTextBox
        '
        Me.mnuInsFormTextBox.Image = CType(resources.GetObject("mnuInsFormTextBox.Image"), System.Drawing.Image)
        Me.mnuInsFormTextBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsFormTextBox.Name = "mnuInsFormTextBox"
        Me.mnuInsFormTextBox.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsFormTextBox.Text = "Form Text Box..."
        '
        'mnuDashColourCode
        '
        Me.mnuDashColourCode.Name = "mnuDashColourCode"
        Me.mnuDashColourCode.Size = New System.Drawing.Size(183, 6)
        '
        'mnuInsertColourCode
        '
        Me.mnuInsertColourCode.Image = CType(resources.GetObject("mnuInsertColourCode.Image"), System.Drawing.Image)
        Me.mnuInsertColourCode.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuInsertColourCode.Name = "mnuInsertColourCode"
        Me.mnuInsertColourCode.Size = New System.Drawing.Size(186, 22)
        Me.mnuInsertColourCode.Text = "Colour Code..."
        '
        'mnuFormat
        '
        Me.mnuFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFormatFont, Me.mnuDashFont, Me.mnuBold, Me.mnuItalic, Me.mnuUnderline, Me.mnuDashUnderline, Me.mnuIndent, Me.mnuOutdent})
        Me.mnuFormat.Name = "mnuFormat"
        Me.mnuFormat.Size = New System.Drawing.Size(53, 20)
        Me.mnuFormat.Text = "&Format"
        '
        'mnuFormatFont
        '
        Me.mnuFormatFont.Image = CType(resources.GetObject("mnuFormatFont.Image"), System.Drawing.Image)
        Me.mnuFormatFont.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuFormatFont.Name = "mnuFormatFont"
        Me.mnuFormatFont.Size = New System.Drawing.Size(200, 22)
        Me.mnuFormatFont.Text = "&Font..."
        '
        'mnuDashFont
        '
        Me.mnuDashFont.Name = "mnuDashFont"
        Me.mnuDashFont.Size = New System.Drawing.Size(197, 6)
        '
        'mnuBold
        '
        Me.mnuBold.Image = CType(resources.GetObject("mnuBold.Image"), System.Drawing.Image)
        Me.mnuBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuBold.Name = "mnuBold"
        Me.mnuBold.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuBold.Size = New System.Drawing.Size(200, 22)
        Me.mnuBold.Text = "&Bold Text"
        '
        'mnuItalic
        '
        Me.mnuItalic.Image = CType(resources.GetObject("mnuItalic.Image"), System.Drawing.Image)
        Me.mnuItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuItalic.Name = "mnuItalic"
        Me.mnuItalic.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mnuItalic.Size = New System.Drawing.Size(200, 22)
        Me.mnuItalic.Text = "&Italic Text"
        '
        'mnuUnderline
        '
        Me.mnuUnderline.Image = CType(resources.GetObject("mnuUnderline.Image"), System.Drawing.Image)
        Me.mnuUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuUnderline.Name = "mnuUnderline"
        Me.mnuUnderline.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.mnuUnderline.Size = New System.Drawing.Size(200, 22)
        Me.mnuUnderline.Text = "&Underlined Text"
        '
        'mnuDashUnderline
        '
        Me.mnuDashUnderline.Name = "mnuDashUnderline"
        Me.mnuDashUnderline.Size = New System.Drawing.Size(197, 6)
        '
        'mnuIndent
        '
        Me.mnuIndent.Image = CType(resources.GetObject("mnuIndent.Image"), System.Drawing.Image)
        Me.mnuIndent.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuIndent.Name = "mnuIndent"
        Me.mnuIndent.Size = New System.Drawing.Size(200, 22)
        Me.mnuIndent.Text = "Indent"
        '
        'mnuOutdent
        '
        Me.mnuOutdent.Image = CType(resources.GetObject("mnuOutdent.Image"), System.Drawing.Image)
        Me.mnuOutdent.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuOutdent.Name = "mnuOutdent"
        Me.mnuOutdent.Size = New System.Drawing.Size(200, 22)
        Me.mnuOutdent.Text = "Outdent"
        '
        'mnuTable
        '
        Me.mnuTable.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInsertTable2, Me.mnuDashInsertTable2, Me.mnuTableInsertRow, Me.mnuTableInsertColumn, Me.mnuTableInsertCell, Me.mnuDashTableInsertCell, Me.mnuTableDeleteRows, Me.mnuTableDeleteColumns, Me.mnuTableDeleteCells, Me.mnuDashTableMergeCells, Me.mnuTableMergeCells, Me.mnuTableSplitCell})
        Me.mnuTable.Name = "mnuTable"
        Me.mnuTable.Size = New System.Drawing.Size(45, 20)
        Me.mnuTable.Text = "&Table"
        '
        'mnuInsertTable2
        '
        Me.mnuInsertTable2.Image = CType(resources.GetObject("mnuInsertTable2.Image"), System.Drawing.Image)
        Me.mnuInsertTable2.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuInsertTable2.Name = "mnuInsertTable2"
        Me.mnuInsertTable2.Size = New System.Drawing.Size(159, 22)
        Me.mnuInsertTable2.Text = "Insert Table..."
        '
        'mnuDashInsertTable2
        '
        Me.mnuDashInsertTable2.Name = "mnuDashInsertTable2"
        Me.mnuDashInsertTable2.Size = New System.Drawing.Size(156, 6)
        '
        'mnuTableInsertRow
        '
        Me.mnuTableInsertRow.Enabled = False
        Me.mnuTableInsertRow.Name = "mnuTableInsertRow"
        Me.mnuTableInsertRow.Size = New System.Drawing.Size(159, 22)
        Me.mnuTableInsertRow.Text = "Insert Row"
        '
        'mnuTableInsertColumn
        '
        Me.mnuTableInsertColumn.Enabled = False
        Me.mnuTableInsertColumn.Name = "mnuTableInsertColumn"
        Me.mnuTableInsertColumn.Size = New System.Drawing.Size(159, 22)
        Me.mnuTableInsertColumn.Text = "Insert Column"
        '
        'mnuTableInsertCell
        '
        Me.mnuTableInsertCell.Enabled = False
        Me.mnuTableInsertCell.Name = "mnuTableInsertCell"
        Me.mnuTableInsertCell.Size = New System.Drawing.Size(159, 22)
        Me.mnuTableInsertCell.Text = "Insert Cell"
        '
        'mnuDashTableInsertCell
        '
        Me.mnuDashTableInsertCell.Name = "mnuDashTableInsertCell"
        Me.mnuDashTableInsertCell.Size = New System.Drawing.Size(156, 6)
        '
        'mnuTableDeleteRows
        '
        Me.mnuTableDeleteRows.Enabled = False
        Me.mnuTableDeleteRows.Name = "mnuTableDeleteRows"
        Me.mnuTableDeleteRows.Size = New System.Drawing.Size(159, 22)
        Me.mnuTableDeleteRows.Text = "Delete Rows"
        '
        'mnuTableDeleteColumns
        '
        Me.mnuTableDeleteColumns.Enabled = False
        Me.mnuTableDeleteColumns.Name = "mnuTableDeleteColumns"
        Me.mnuTableDeleteColumns.Size = New System.Drawing.Size(159, 22)
        Me.mnuTableDeleteColumns.Text = "Delete Columns"
        '
        'mnuTableDeleteCells
        '
        Me.mnuTableDeleteCells.Enabled = False
        Me.mnuTableDeleteCells.Name = "mnuTableDeleteCells"
        Me.mnuTableDeleteCells.Size = New System.Drawing.Size(159, 22)
        Me.mnuTableDeleteCells.Text = "Delete Cells"
        '
        'mnuDashTableMergeCells
        '
        Me.mnuDashTableMergeCells.Name = "mnuDashTableMergeCells"
        Me.mnuDashTableMergeCells.Size = New System.Drawing.Size(156, 6)
        '
        'mnuTableMergeCells
        '
        Me.mnuTableMergeCells.Enabled = False
        Me.mnuTableMergeCells.Name = "mnuTableMergeCells"
        Me.mnuTableMergeCells.Size = New System.Drawing.Size(159, 22)
        Me.mnuTableMergeCells.Text = "Merge Cells"
        '
        'mnuTableSplitCell
        '
        Me.mnuTableSplitCell.Enabled = False
        Me.mnuTableSplitCell.Name = "mnuTableSplitCell"
        Me.mnuTableSplitCell.Size = New System.Drawing.Size(159, 22)
        Me.mnuTableSplitCell.Text = "Split Cell"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpelling, Me.mnuOptions})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(44, 20)
        Me.mnuTools.Text = "&Tools"
        '
        'mnuSpelling
        '
        Me.mnuSpelling.Image = CType(resources.GetObject("mnuSpelling.Image"), System.Drawing.Image)
        Me.mnuSpelling.Name = "mnuSpelling"
        Me.mnuSpelling.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuSpelling.Size = New System.Drawing.Size(152, 22)
        Me.mnuSpelling.Text = "&Spelling..."
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(152, 22)
        Me.mnuOptions.Text = "&Options..."
        '
        'mnuWindow
        '
        Me.mnuWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTileHorizontally, Me.mnuTileVertically, Me.mnuCascade, Me.mnuArrangeIcons})
        Me.mnuWindow.Name = "mnuWindow"
        Me.mnuWindow.Size = New System.Drawing.Size(57, 20)
        Me.mnuWindow.Text = "&Window"
        '
        'mnuTileHorizontally
        '
        Me.mnuTileHorizontally.Image = CType(resources.GetObject("mnuTileHorizontally.Image"), System.Drawing.Image)
        Me.mnuTileHorizontally.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuTileHorizontally.Name = "mnuTileHorizontally"
        Me.mnuTileHorizontally.Size = New System.Drawing.Size(160, 22)
        Me.mnuTileHorizontally.Text = "Tile &Horizontally"
        '
        'mnuTileVertically
        '
        Me.mnuTileVertically.Name = "mnuTileVertically"
        Me.mnuTileVertically.Size = New System.Drawing.Size(160, 22)
        Me.mnuTileVertically.Text = "Tile &Vertically"
        '
        'mnuCascade
        '
        Me.mnuCascade.Name = "mnuCascade"
        Me.mnuCascade.Size = New System.Drawing.Size(160, 22)
        Me.mnuCascade.Text = "&Cascade"
        '
        'mnuArrangeIcons
        '
        Me.mnuArrangeIcons.Name = "mnuArrangeIcons"
        Me.mnuArrangeIcons.Size = New System.Drawing.Size(160, 22)
        Me.mnuArrangeIcons.Text = "&Arrange Icons"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContents, Me.mnuTutorials, Me.mnuDashHelpContentsandIndex, Me.mnuWebMMASite, Me.mnuTechSupport, Me.mnuDashOnlineAssistance, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.Image = CType(resources.GetObject("mnuHelpContents.Image"), System.Drawing.Image)
        Me.mnuHelpContents.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuHelpContents.Name = "mnuHelpContents"
        Me.mnuHelpContents.Size = New System.Drawing.Size(275, 22)
        Me.mnuHelpContents.Text = "&Contents and Index..."
        '
        'mnuTutorials
        '
        Me.mnuTutorials.Name = "mnuTutorials"
        Me.mnuTutorials.Size = New System.Drawing.Size(275, 22)
        Me.mnuTutorials.Text = "Tutorials on HTML Webpage Creation..."
        '
        'mnuDashHelpContentsandIndex
        '
        Me.mnuDashHelpContentsandIndex.Name = "mnuDashHelpContentsandIndex"
        Me.mnuDashHelpContentsandIndex.Size = New System.Drawing.Size(272, 6)
        '
        'mnuWebMMASite
        '
        Me.mnuWebMMASite.Name = "mnuWebMMASite"
        Me.mnuWebMMASite.Size = New System.Drawing.Size(275, 22)
        Me.mnuWebMMASite.Text = "Visit the Aurora Web Editor Website..."
        '
        'mnuTechSupport
        '
        Me.mnuTechSupport.Name = "mnuTechSupport"
        Me.mnuTechSupport.Size = New System.Drawing.Size(275, 22)
        Me.mnuTechSupport.Text = "Contact Technical Support..."
        '
        'mnuDashOnlineAssistance
        '
        Me.mnuDashOnlineAssistance.Name = "mnuDashOnlineAssistance"
        Me.mnuDashOnlineAssistance.Size = New System.Drawing.Size(272, 6)
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(275, 22)
        Me.mnuAbout.Text = "&About..."
        '
        'tbrMain
        '
        Me.tbrMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnOpen, Me.btnSave, Me.tbrSepSave, Me.btnPrint, Me.btnPrintPreview, Me.btnPreviewInBrowser, Me.btnSepPreviewWebpage, Me.btnSpelling, Me.btnSepSpelling, Me.btnCut, Me.btnCopy, Me.btnPaste, Me.btnSepPaste, Me.btnUndo, Me.btnRedo, Me.btnSepRefresh, Me.btnRefreshCode, Me.sepRedo, Me.btnFind, Me.btnSepFind, Me.btnBold, Me.btnItalic, Me.btnUnderline, Me.btnSepTextFormatting, Me.btnAlignLeft, Me.btnCentre, Me.btnRight, Me.btnSepTextAlign, Me.btnIndent, Me.btnOutdent})
        Me.tbrMain.Location = New System.Drawing.Point(0, 24)
        Me.tbrMain.Name = "tbrMain"
        Me.tbrMain.Size = New System.Drawing.Size(742, 25)
        Me.tbrMain.TabIndex = 2
        Me.tbrMain.Text = "ToolStrip1"
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewDropBlank, Me.mnuNewDropTemplate})
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(29, 22)
        Me.btnNew.Text = "ToolStripDropDownButton1"
        Me.btnNew.ToolTipText = "New Document"
        '
        'mnuNewDropBlank
        '
        Me.mnuNewDropBlank.Name = "mnuNewDropBlank"
        Me.mnuNewDropBlank.Size = New System.Drawing.Size(185, 22)
        Me.mnuNewDropBlank.Text = "New &Blank Document"
        '
        'mnuNewDropTemplate
        '
        Me.mnuNewDropTemplate.Name = "mnuNewDropTemplate"
        Me.mnuNewDropTemplate.Size = New System.Drawing.Size(185, 22)
        Me.mnuNewDropTemplate.Text = "New from &Template"
        '
        'btnOpen
        '
        Me.btnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(23, 22)
        Me.btnOpen.ToolTipText = "Open Document"
        '
        'btnSave
        '
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Enabled = False
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 22)
        Me.btnSave.ToolTipText = "Save"
        '
        'tbrSepSave
        '
        Me.tbrSepSave.Name = "tbrSepSave"
        Me.tbrSepSave.Size = New System.Drawing.Size(6, 25)
        '
        'btnPrint
        '
        Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint.Enabled = False
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(23, 22)
        Me.btnPrint.ToolTipText = "Print"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrintPreview.Enabled = False
        Me.btnPrintPreview.Image = CType(resources.GetObject("btnPrintPreview.Image"), System.Drawing.Image)
        Me.btnPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(23, 22)
        Me.btnPrintPreview.ToolTipText = "Print Preview"
        '
        'btnPreviewInBrowser
        '
        Me.btnPreviewInBrowser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreviewInBrowser.Enabled = False
        Me.btnPreviewInBrowser.Image = CType(resources.GetObject("btnPreviewInBrowser.Image"), System.Drawing.Image)
        Me.btnPreviewInBrowser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreviewInBrowser.Name = "btnPreviewInBrowser"
        Me.btnPreviewInBrowser.Size = New System.Drawing.Size(23, 22)
        Me.btnPreviewInBrowser.ToolTipText = "Preview in Default Web Browser"
        '
        'btnSepPreviewWebpage
        '
        Me.btnSepPreviewWebpage.Name = "btnSepPreviewWebpage"
        Me.btnSepPreviewWebpage.Size = New System.Drawing.Size(6, 25)
        '
        'btnSpelling
        '
        Me.btnSpelling.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSpelling.Enabled = False
        Me.btnSpelling.Image = CType(resources.GetObject("btnSpelling.Image"), System.Drawing.Image)
        Me.btnSpelling.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSpelling.Name = "btnSpelling"
        Me.btnSpelling.Size = New System.Drawing.Size(23, 22)
        Me.btnSpelling.ToolTipText = "Spell Check"
        '
        'btnSepSpelling
        '
        Me.btnSepSpelling.Name = "btnSepSpelling"
        Me.btnSepSpelling.Size = New System.Drawing.Size(6, 25)
        '
        'btnCut
        '
        Me.btnCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCut.Enabled = False
        Me.btnCut.Image = CType(resources.GetObject("btnCut.Image"), System.Drawing.Image)
        Me.btnCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCut.Name = "btnCut"
        Me.btnCut.Size = New System.Drawing.Size(23, 22)
        Me.btnCut.ToolTipText = "Cut"
        '
        'btnCopy
        '
        Me.btnCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCopy.Enabled = False
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(23, 22)
        Me.btnCopy.ToolTipText = "Copy"
        '
        'btnPaste
        '
        Me.btnPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPaste.Enabled = False
        Me.btnPaste.Image = CType(resources.GetObject("btnPaste.Image"), System.Drawing.Image)
        Me.btnPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(23, 22)
        Me.btnPaste.ToolTipText = "Paste"
        '
        'btnSepPaste
        '
        Me.btnSepPaste.Name = "btnSepPaste"
        Me.btnSepPaste.Size = New System.Drawing.Size(6, 25)
        '
        'btnUndo
        '
        Me.btnUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUndo.Enabled = False
        Me.btnUndo.Image = CType(resources.GetObject("btnUndo.Image"), System.Drawing.Image)
        Me.btnUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(23, 22)
        Me.btnUndo.ToolTipText = "Undo"
        '
        'btnRedo
        '
        Me.btnRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRedo.Enabled = False
        Me.btnRedo.Image = CType(resources.GetObject("btnRedo.Image"), System.Drawing.Image)
        Me.btnRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRedo.Name = "btnRedo"
        Me.btnRedo.Size = New System.Drawing.Size(23, 22)
        Me.btnRedo.ToolTipText = "Redo"
        '
        'btnSepRefresh
        '
        Me.btnSepRefresh.Name = "btnSepRefresh"
        Me.btnSepRefresh.Size = New System.Drawing.Size(6, 25)
        '
        'btnRefreshCode
        '
        Me.btnRefreshCode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefreshCode.Enabled = False
        Me.btnRefreshCode.Image = CType(resources.GetObject("btnRefreshCode.Image"), System.Drawing.Image)
        Me.btnRefreshCode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefreshCode.Name = "btnRefreshCode"
        Me.btnRefreshCode.Size = New System.Drawing.Size(23, 22)
        Me.btnRefreshCode.Text = "ToolStripButton1"
        Me.btnRefreshCode.ToolTipText = "Refresh Code Editing Mode"
        '
        'sepRedo
        '
        Me.sepRedo.Name = "sepRedo"
        Me.sepRedo.Size = New System.Drawing.Size(6, 25)
        '
        'btnFind
        '
        Me.btnFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnFind.Enabled = False
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(23, 22)
        Me.btnFind.ToolTipText = "Find/Replace"
        '
        'btnSepFind
        '
        Me.btnSepFind.Name = "btnSepFind"
        Me.btnSepFind.Size = New System.Drawing.Size(6, 25)
        '
        'btnBold
        '
        Me.btnBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBold.Enabled = False
        Me.btnBold.Image = CType(resources.GetObject("btnBold.Image"), System.Drawing.Image)
        Me.btnBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(23, 22)
        Me.btnBold.ToolTipText = "Bold"
        '
        'btnItalic
        '
        Me.btnItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnItalic.Enabled = False
        Me.btnItalic.Image = CType(resources.GetObject("btnItalic.Image"), System.Drawing.Image)
        Me.btnItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Size = New System.Drawing.Size(23, 22)
        Me.btnItalic.ToolTipText = "Italic"
        '
        'btnUnderline
        '
        Me.btnUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnderline.Enabled = False
        Me.btnUnderline.Image = CType(resources.GetObject("btnUnderline.Image"), System.Drawing.Image)
        Me.btnUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(23, 22)
        Me.btnUnderline.ToolTipText = "Underline"
        '
        'btnSepTextFormatting
        '
        Me.btnSepTextFormatting.Name = "btnSepTextFormatting"
        Me.btnSepTextFormatting.Size = New System.Drawing.Size(6, 25)
        '
        'btnAlignLeft
        '
        Me.btnAlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAlignLeft.Enabled = False
        Me.btnAlignLeft.Image = CType(resources.GetObject("btnAlignLeft.Image"), System.Drawing.Image)
        Me.btnAlignLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlignLeft.Name = "btnAlignLeft"
        Me.btnAlignLeft.Size = New System.Drawing.Size(23, 22)
        Me.btnAlignLeft.ToolTipText = "Align Left"
        '
        'btnCentre
        '
        Me.btnCentre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCentre.Enabled = False
        Me.btnCentre.Image = CType(resources.GetObject("btnCentre.Image"), System.Drawing.Image)
        Me.btnCentre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCentre.Name = "btnCentre"
        Me.btnCentre.Size = New System.Drawing.Size(23, 22)
        Me.btnCentre.ToolTipText = "Centre"
        '
        'btnRight
        '
        Me.btnRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRight.Enabled = False
        Me.btnRight.Image = CType(resources.GetObject("btnRight.Image"), System.Drawing.Image)
        Me.btnRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(23, 22)
        Me.btnRight.ToolTipText = "Align Right"
        '
        'btnSepTextAlign
        '
        Me.btnSepTextAlign.Name = "btnSepTextAlign"
        Me.btnSepTextAlign.Size = New System.Drawing.Size(6, 25)
        '
        'btnIndent
        '
        Me.btnIndent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnIndent.Enabled = False
        Me.btnIndent.Image = CType(resources.GetObject("btnIndent.Image"), System.Drawing.Image)
        Me.btnIndent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnIndent.Name = "btnIndent"
        Me.btnIndent.Size = New System.Drawing.Size(23, 22)
        Me.btnIndent.Text = "ToolStripButton1"
        Me.btnIndent.ToolTipText = "Indent"
        '
        'btnOutdent
        '
        Me.btnOutdent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOutdent.Enabled = False
        Me.btnOutdent.Image = CType(resources.GetObject("btnOutdent.Image"), System.Drawing.Image)
        Me.btnOutdent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOutdent.Name = "btnOutdent"
        Me.btnOutdent.Size = New System.Drawing.Size(23, 22)
        Me.btnOutdent.Text = "ToolStripButton1"
        Me.btnOutdent.ToolTipText = "Outdent"
        '
        'sbrMain
        '
        Me.sbrMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.sbrMain.Location = New System.Drawing.Point(0, 494)
        Me.sbrMain.Name = "sbrMain"
        Me.sbrMain.Size = New System.Drawing.Size(742, 22)
        Me.sbrMain.TabIndex = 4
        Me.sbrMain.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'tabDocuments
        '
        Me.tabDocuments.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabDocuments.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabDocuments.ImageList = Me.imlDocumentBar
        Me.tabDocuments.Location = New System.Drawing.Point(0, 470)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.SelectedIndex = 0
        Me.tabDocuments.Size = New System.Drawing.Size(742, 24)
        Me.tabDocuments.TabIndex = 5
        '
        'imlDocumentBar
        '
        Me.imlDocumentBar.ImageStream = CType(resources.GetObject("imlDocumentBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlDocumentBar.TransparentColor = System.Drawing.Color.Transparent
        Me.imlDocumentBar.Images.SetKeyName(0, "Web_HTML.ico")
        '
        'pnlQuickStartContents
        '
        Me.pnlQuickStartContents.BackColor = System.Drawing.Color.Black
        Me.pnlQuickStartContents.BackgroundImage = CType(resources.GetObject("pnlQuickStartContents.BackgroundImage"), System.Drawing.Image)
        Me.pnlQuickStartContents.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartCreateNewFromTemplate)
        Me.pnlQuickStartContents.Controls.Add(Me.tbrQuickStartBar)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartWWWNewsletter)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartWWWArticles)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartWWWCodeguide)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartFTPSoftware)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartHosting)
        Me.pnlQuickStartContents.Controls.Add(Me.lblUsefulWebsites)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartMMASite)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartHelp)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartTitleKoalaEdit)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartOpenWebpage)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartCreateNewWebpage)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartTutorials)
        Me.pnlQuickStartContents.Controls.Add(Me.lblQuickStartTitleWebpageCreation)
        Me.pnlQuickStartContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlQuickStartContents.ForeColor = System.Drawing.Color.White
        Me.pnlQuickStartContents.Location = New System.Drawing.Point(0, 0)
        Me.pnlQuickStartContents.Name = "pnlQuickStartContents"
        Me.pnlQuickStartContents.Size = New System.Drawing.Size(180, 396)
        Me.pnlQuickStartContents.TabIndex = 0
        '
        'lblQuickStartCreateNewFromTemplate
        '
        Me.lblQuickStartCreateNewFromTemplate.AutoSize = True
        Me.lblQuickStartCreateNewFromTemplate.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartCreateNewFromTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartCreateNewFromTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartCreateNewFromTemplate.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartCreateNewFromTemplate.Location = New System.Drawing.Point(16, 48)
        Me.lblQuickStartCreateNewFromTemplate.Name = "lblQuickStartCreateNewFromTemplate"
        Me.lblQuickStartCreateNewFromTemplate.Size = New System.Drawing.Size(151, 13)
        Me.lblQuickStartCreateNewFromTemplate.TabIndex = 1
        Me.lblQuickStartCreateNewFromTemplate.Text = "New webpage from template..."
        '
        'tbrQuickStartBar
        '
        Me.tbrQuickStartBar.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.tbrQuickStartBar.AllowMerge = False
        Me.tbrQuickStartBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tbrQuickStartBar.ImageScalingSize = New System.Drawing.Size(15, 15)
        Me.tbrQuickStartBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblQuickStartBar, Me.btnCloseQuickStart})
        Me.tbrQuickStartBar.Location = New System.Drawing.Point(0, 0)
        Me.tbrQuickStartBar.Name = "tbrQuickStartBar"
        Me.tbrQuickStartBar.Size = New System.Drawing.Size(180, 25)
        Me.tbrQuickStartBar.Stretch = True
        Me.tbrQuickStartBar.TabIndex = 20
        '
        'lblQuickStartBar
        '
        Me.lblQuickStartBar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartBar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQuickStartBar.Name = "lblQuickStartBar"
        Me.lblQuickStartBar.Size = New System.Drawing.Size(70, 22)
        Me.lblQuickStartBar.Text = "Quick Start"
        '
        'btnCloseQuickStart
        '
        Me.btnCloseQuickStart.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCloseQuickStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCloseQuickStart.Image = CType(resources.GetObject("btnCloseQuickStart.Image"), System.Drawing.Image)
        Me.btnCloseQuickStart.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnCloseQuickStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCloseQuickStart.Name = "btnCloseQuickStart"
        Me.btnCloseQuickStart.Size = New System.Drawing.Size(23, 22)
        Me.btnCloseQuickStart.ToolTipText = "Close the Quick Start bar"
        '
        'lblQuickStartWWWNewsletter
        '
        Me.lblQuickStartWWWNewsletter.AutoSize = True
        Me.lblQuickStartWWWNewsletter.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartWWWNewsletter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartWWWNewsletter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartWWWNewsletter.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartWWWNewsletter.Location = New System.Drawing.Point(16, 280)
        Me.lblQuickStartWWWNewsletter.Name = "lblQuickStartWWWNewsletter"
        Me.lblQuickStartWWWNewsletter.Size = New System.Drawing.Size(145, 13)
        Me.lblQuickStartWWWNewsletter.TabIndex = 13
        Me.lblQuickStartWWWNewsletter.Text = "Web development newsletter"
        '
        'lblQuickStartWWWArticles
        '
        Me.lblQuickStartWWWArticles.AutoSize = True
        Me.lblQuickStartWWWArticles.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartWWWArticles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartWWWArticles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartWWWArticles.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartWWWArticles.Location = New System.Drawing.Point(16, 264)
        Me.lblQuickStartWWWArticles.Name = "lblQuickStartWWWArticles"
        Me.lblQuickStartWWWArticles.Size = New System.Drawing.Size(130, 13)
        Me.lblQuickStartWWWArticles.TabIndex = 12
        Me.lblQuickStartWWWArticles.Text = "Web development articles"
        '
        'lblQuickStartWWWCodeguide
        '
        Me.lblQuickStartWWWCodeguide.AutoSize = True
        Me.lblQuickStartWWWCodeguide.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartWWWCodeguide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartWWWCodeguide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartWWWCodeguide.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartWWWCodeguide.Location = New System.Drawing.Point(16, 248)
        Me.lblQuickStartWWWCodeguide.Name = "lblQuickStartWWWCodeguide"
        Me.lblQuickStartWWWCodeguide.Size = New System.Drawing.Size(111, 13)
        Me.lblQuickStartWWWCodeguide.TabIndex = 11
        Me.lblQuickStartWWWCodeguide.Text = "HTML/CSS reference"
        '
        'lblQuickStartFTPSoftware
        '
        Me.lblQuickStartFTPSoftware.AutoSize = True
        Me.lblQuickStartFTPSoftware.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartFTPSoftware.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartFTPSoftware.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartFTPSoftware.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartFTPSoftware.Location = New System.Drawing.Point(16, 232)
        Me.lblQuickStartFTPSoftware.Name = "lblQuickStartFTPSoftware"
        Me.lblQuickStartFTPSoftware.Size = New System.Drawing.Size(124, 13)
        Me.lblQuickStartFTPSoftware.TabIndex = 10
        Me.lblQuickStartFTPSoftware.Text = "FTP software downloads"
        '
        'lblQuickStartHosting
        '
        Me.lblQuickStartHosting.AutoSize = True
        Me.lblQuickStartHosting.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartHosting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartHosting.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartHosting.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartHosting.Location = New System.Drawing.Point(16, 216)
        Me.lblQuickStartHosting.Name = "lblQuickStartHosting"
        Me.lblQuickStartHosting.Size = New System.Drawing.Size(91, 13)
        Me.lblQuickStartHosting.TabIndex = 9
        Me.lblQuickStartHosting.Text = "Host your website"
        '
        'lblUsefulWebsites
        '
        Me.lblUsefulWebsites.AutoSize = True
        Me.lblUsefulWebsites.BackColor = System.Drawing.Color.Transparent
        Me.lblUsefulWebsites.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsefulWebsites.Location = New System.Drawing.Point(8, 200)
        Me.lblUsefulWebsites.Name = "lblUsefulWebsites"
        Me.lblUsefulWebsites.Size = New System.Drawing.Size(99, 13)
        Me.lblUsefulWebsites.TabIndex = 8
        Me.lblUsefulWebsites.Text = "Useful Websites"
        '
        'lblQuickStartMMASite
        '
        Me.lblQuickStartMMASite.AutoSize = True
        Me.lblQuickStartMMASite.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartMMASite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartMMASite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartMMASite.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartMMASite.Location = New System.Drawing.Point(16, 152)
        Me.lblQuickStartMMASite.Name = "lblQuickStartMMASite"
        Me.lblQuickStartMMASite.Size = New System.Drawing.Size(133, 13)
        Me.lblQuickStartMMASite.TabIndex = 6
        Me.lblQuickStartMMASite.Text = "Aurora Web Editor website"
        '
        'lblQuickStartHelp
        '
        Me.lblQuickStartHelp.AutoSize = True
        Me.lblQuickStartHelp.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartHelp.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartHelp.Location = New System.Drawing.Point(16, 136)
        Me.lblQuickStartHelp.Name = "lblQuickStartHelp"
        Me.lblQuickStartHelp.Size = New System.Drawing.Size(117, 13)
        Me.lblQuickStartHelp.TabIndex = 5
        Me.lblQuickStartHelp.Text = "Aurora Web Editor help"
        '
        'lblQuickStartTitleKoalaEdit
        '
        Me.lblQuickStartTitleKoalaEdit.AutoSize = True
        Me.lblQuickStartTitleKoalaEdit.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartTitleKoalaEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartTitleKoalaEdit.Location = New System.Drawing.Point(8, 120)
        Me.lblQuickStartTitleKoalaEdit.Name = "lblQuickStartTitleKoalaEdit"
        Me.lblQuickStartTitleKoalaEdit.Size = New System.Drawing.Size(111, 13)
        Me.lblQuickStartTitleKoalaEdit.TabIndex = 4
        Me.lblQuickStartTitleKoalaEdit.Text = "Aurora Web Editor"
        '
        'lblQuickStartOpenWebpage
        '
        Me.lblQuickStartOpenWebpage.AutoSize = True
        Me.lblQuickStartOpenWebpage.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartOpenWebpage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartOpenWebpage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartOpenWebpage.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartOpenWebpage.Location = New System.Drawing.Point(16, 80)
        Me.lblQuickStartOpenWebpage.Name = "lblQuickStartOpenWebpage"
        Me.lblQuickStartOpenWebpage.Size = New System.Drawing.Size(142, 13)
        Me.lblQuickStartOpenWebpage.TabIndex = 3
        Me.lblQuickStartOpenWebpage.Text = "Open an existing webpage..."
        '
        'lblQuickStartCreateNewWebpage
        '
        Me.lblQuickStartCreateNewWebpage.AutoSize = True
        Me.lblQuickStartCreateNewWebpage.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartCreateNewWebpage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartCreateNewWebpage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartCreateNewWebpage.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartCreateNewWebpage.Location = New System.Drawing.Point(16, 64)
        Me.lblQuickStartCreateNewWebpage.Name = "lblQuickStartCreateNewWebpage"
        Me.lblQuickStartCreateNewWebpage.Size = New System.Drawing.Size(114, 13)
        Me.lblQuickStartCreateNewWebpage.TabIndex = 2
        Me.lblQuickStartCreateNewWebpage.Text = "New blank webpage..."
        '
        'lblQuickStartTutorials
        '
        Me.lblQuickStartTutorials.AutoSize = True
        Me.lblQuickStartTutorials.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartTutorials.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartTutorials.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartTutorials.ForeColor = System.Drawing.Color.White
        Me.lblQuickStartTutorials.Location = New System.Drawing.Point(16, 168)
        Me.lblQuickStartTutorials.Name = "lblQuickStartTutorials"
        Me.lblQuickStartTutorials.Size = New System.Drawing.Size(102, 13)
        Me.lblQuickStartTutorials.TabIndex = 7
        Me.lblQuickStartTutorials.Text = "View HTML tutorials"
        '
        'lblQuickStartTitleWebpageCreation
        '
        Me.lblQuickStartTitleWebpageCreation.AutoSize = True
        Me.lblQuickStartTitleWebpageCreation.BackColor = System.Drawing.Color.Transparent
        Me.lblQuickStartTitleWebpageCreation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartTitleWebpageCreation.Location = New System.Drawing.Point(8, 32)
        Me.lblQuickStartTitleWebpageCreation.Name = "lblQuickStartTitleWebpageCreation"
        Me.lblQuickStartTitleWebpageCreation.Size = New System.Drawing.Size(112, 13)
        Me.lblQuickStartTitleWebpageCreation.TabIndex = 0
        Me.lblQuickStartTitleWebpageCreation.Text = "Webpage Creation"
        '
        'cdlOpen
        '
        Me.cdlOpen.Filter = resources.GetString("cdlOpen.Filter")
        Me.cdlOpen.FilterIndex = 3
        Me.cdlOpen.Title = "Open"
        '
        'tmrClipboardCheck
        '
        Me.tmrClipboardCheck.Enabled = True
        '
        'cdlTemplateSave
        '
        Me.cdlTemplateSave.Filter = "HTML Webpage Document (*.html; *.htm)|*.html;*.htm"
        Me.cdlTemplateSave.FilterIndex = 0
        Me.cdlTemplateSave.OverwritePrompt = False
        Me.cdlTemplateSave.Title = "Save New Webpage As"
        '
        'btnInsert
        '
        Me.btnInsert.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnInsertHyperlink, Me.btnInsertImage, Me.btnInsertTable, Me.btnSepInsFormObjects, Me.btnInsertFormField, Me.btnInsertFormButton, Me.btnInsertFormCheckBox, Me.btnInsertFormComboBox, Me.btnInsertFormHiddenField, Me.btnInsertFormListBox, Me.btnInsertFormRadioButton, Me.btnInsertFormTextArea, Me.btnInsertFormTextBox, Me.btnSepColourSelector, Me.btnColourSelector})
        Me.btnInsert.Location = New System.Drawing.Point(0, 49)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(742, 25)
        Me.btnInsert.TabIndex = 9
        Me.btnInsert.Text = "ToolStrip1"
        '
        'btnInsertHyperlink
        '
        Me.btnInsertHyperlink.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertHyperlink.Enabled = False
        Me.btnInsertHyperlink.Image = CType(resources.GetObject("btnInsertHyperlink.Image"), System.Drawing.Image)
        Me.btnInsertHyperlink.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertHyperlink.Name = "btnInsertHyperlink"
        Me.btnInsertHyperlink.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertHyperlink.ToolTipText = "Insert Hyperlink"
        '
        'btnInsertImage
        '
        Me.btnInsertImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertImage.Enabled = False
        Me.btnInsertImage.Image = CType(resources.GetObject("btnInsertImage.Image"), System.Drawing.Image)
        Me.btnInsertImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertImage.Name = "btnInsertImage"
        Me.btnInsertImage.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertImage.ToolTipText = "Insert Image"
        '
        'btnInsertTable
        '
        Me.btnInsertTable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertTable.Enabled = False
        Me.btnInsertTable.Image = CType(resources.GetObject("btnInsertTable.Image"), System.Drawing.Image)
        Me.btnInsertTable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertTable.Name = "btnInsertTable"
        Me.btnInsertTable.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertTable.ToolTipText = "Insert Table"
        '
        'btnSepInsFormObjects
        '
        Me.btnSepInsFormObjects.Name = "btnSepInsFormObjects"
        Me.btnSepInsFormObjects.Size = New System.Drawing.Size(6, 25)
        '
        'btnInsertFormField
        '
        Me.btnInsertFormField.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertFormField.Enabled = False
        Me.btnInsertFormField.Image = CType(resources.GetObject("btnInsertFormField.Image"), System.Drawing.Image)
        Me.btnInsertFormField.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertFormField.Name = "btnInsertFormField"
        Me.btnInsertFormField.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertFormField.Text = "ToolStripButton1"
        Me.btnInsertFormField.ToolTipText = "Insert Form Field"
        '
        'btnInsertFormButton
        '
        Me.btnInsertFormButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertFormButton.Enabled = False
        Me.btnInsertFormButton.Image = CType(resources.GetObject("btnInsertFormButton.Image"), System.Drawing.Image)
        Me.btnInsertFormButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertFormButton.Name = "btnInsertFormButton"
        Me.btnInsertFormButton.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertFormButton.Text = "ToolStripButton1"
        Me.btnInsertFormButton.ToolTipText = "Insert Form Button"
        '
        'btnInsertFormCheckBox
        '
        Me.btnInsertFormCheckBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertFormCheckBox.Enabled = False
        Me.btnInsertFormCheckBox.Image = CType(resources.GetObject("btnInsertFormCheckBox.Image"), System.Drawing.Image)
        Me.btnInsertFormCheckBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertFormCheckBox.Name = "btnInsertFormCheckBox"
        Me.btnInsertFormCheckBox.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertFormCheckBox.Text = "ToolStripButton1"
        Me.btnInsertFormCheckBox.ToolTipText = "Insert Form Check Box"
        '
        'btnInsertFormComboBox
        '
        Me.btnInsertFormComboBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertFormComboBox.Enabled = False
        Me.btnInsertFormComboBox.Image = CType(resources.GetObject("btnInsertFormComboBox.Image"), System.Drawing.Image)
        Me.btnInsertFormComboBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertFormComboBox.Name = "btnInsertFormComboBox"
        Me.btnInsertFormComboBox.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertFormComboBox.Text = "ToolStripButton1"
        Me.btnInsertFormComboBox.ToolTipText = "Insert Form Combo Box"
        '
        'btnInsertFormHiddenField
        '
        Me.btnInsertFormHiddenField.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertFormHiddenField.Enabled = False
        Me.btnInsertFormHiddenField.Image = CType(resources.GetObject("btnInsertFormHiddenField.Image"), System.Drawing.Image)
        Me.btnInsertFormHiddenField.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertFormHiddenField.Name = "btnInsertFormHiddenField"
        Me.btnInsertFormHiddenField.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertFormHiddenField.Text = "ToolStripButton1"
        Me.btnInsertFormHiddenField.ToolTipText = "Insert Form Hidden Field"
        '
        'btnInsertFormListBox
        '
        Me.btnInsertFormListBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertFormListBox.Enabled = False
        Me.btnInsertFormListBox.Image = CType(resources.GetObject("btnInsertFormListBox.Image"), System.Drawing.Image)
        Me.btnInsertFormListBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertFormListBox.Name = "btnInsertFormListBox"
        Me.btnInsertFormListBox.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertFormListBox.Text = "ToolStripButton1"
        Me.btnInsertFormListBox.ToolTipText = "Insert Form List Box"
        '
        'btnInsertFormRadioButton
        '
        Me.btnInsertFormRadioButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertFormRadioButton.Enabled = False
        Me.btnInsertFormRadioButton.Image = CType(resources.GetObject("btnInsertFormRadioButton.Image"), System.Drawing.Image)
        Me.btnInsertFormRadioButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertFormRadioButton.Name = "btnInsertFormRadioButton"
        Me.btnInsertFormRadioButton.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertFormRadioButton.Text = "ToolStripButton1"
        Me.btnInsertFormRadioButton.ToolTipText = "Insert Form Radio Button"
        '
        'btnInsertFormTextArea
        '
        Me.btnInsertFormTextArea.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertFormTextArea.Enabled = False
        Me.btnInsertFormTextArea.Image = CType(resources.GetObject("btnInsertFormTextArea.Image"), System.Drawing.Image)
        Me.btnInsertFormTextArea.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertFormTextArea.Name = "btnInsertFormTextArea"
        Me.btnInsertFormTextArea.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertFormTextArea.Text = "ToolStripButton1"
        Me.btnInsertFormTextArea.ToolTipText = "Insert Form Text Area"
        '
        'btnInsertFormTextBox
        '
        Me.btnInsertFormTextBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertFormTextBox.Enabled = False
        Me.btnInsertFormTextBox.Image = CType(resources.GetObject("btnInsertFormTextBox.Image"), System.Drawing.Image)
        Me.btnInsertFormTextBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertFormTextBox.Name = "btnInsertFormTextBox"
        Me.btnInsertFormTextBox.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertFormTextBox.Text = "ToolStripButton1"
        Me.btnInsertFormTextBox.ToolTipText = "Insert Form Text Box"
        '
        'btnSepColourSelector
        '
        Me.btnSepColourSelector.Name = "btnSepColourSelector"
        Me.btnSepColourSelector.Size = New System.Drawing.Size(6, 25)
        '
        'btnColourSelector
        '
        Me.btnColourSelector.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnColourSelector.Enabled = False
        Me.btnColourSelector.Image = CType(resources.GetObject("btnColourSelector.Image"), System.Drawing.Image)
        Me.btnColourSelector.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnColourSelector.Name = "btnColourSelector"
        Me.btnColourSelector.Size = New System.Drawing.Size(23, 22)
        Me.btnColourSelector.Text = "ToolStripButton1"
        Me.btnColourSelector.ToolTipText = "Insert Colour Code"
        '
        'pnlQuickStart
        '
        Me.pnlQuickStart.Controls.Add(Me.pnlQuickStartContents)
        Me.pnlQuickStart.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlQuickStart.Location = New System.Drawing.Point(562, 74)
        Me.pnlQuickStart.Name = "pnlQuickStart"
        Me.pnlQuickStart.Size = New System.Drawing.Size(180, 396)
        Me.pnlQuickStart.TabIndex = 10
        '
        'splitInfoBar
        '
        Me.splitInfoBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.splitInfoBar.Location = New System.Drawing.Point(559, 74)
        Me.splitInfoBar.Name = "splitInfoBar"
        Me.splitInfoBar.Size = New System.Drawing.Size(3, 396)
        Me.splitInfoBar.TabIndex = 11
        Me.splitInfoBar.TabStop = False
        '
        'pnlTaskManager
        '
        Me.pnlTaskManager.Controls.Add(Me.tabTaskManager)
        Me.pnlTaskManager.Controls.Add(Me.tbrTaskManagerBar)
        Me.pnlTaskManager.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTaskManager.Location = New System.Drawing.Point(0, 74)
        Me.pnlTaskManager.Name = "pnlTaskManager"
        Me.pnlTaskManager.Size = New System.Drawing.Size(230, 396)
        Me.pnlTaskManager.TabIndex = 13
        '
        'tabTaskManager
        '
        Me.tabTaskManager.Controls.Add(Me.tabGallery)
        Me.tabTaskManager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabTaskManager.Location = New System.Drawing.Point(0, 25)
        Me.tabTaskManager.Name = "tabTaskManager"
        Me.tabTaskManager.SelectedIndex = 0
        Me.tabTaskManager.Size = New System.Drawing.Size(230, 371)
        Me.tabTaskManager.TabIndex = 22
        '
        'tabGallery
        '
        Me.tabGallery.Controls.Add(Me.pnlGalleryPhotos)
        Me.tabGallery.Controls.Add(Me.Splitter2)
        Me.tabGallery.Controls.Add(Me.pnlGalleryCategories)
        Me.tabGallery.Location = New System.Drawing.Point(4, 22)
        Me.tabGallery.Name = "tabGallery"
        Me.tabGallery.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGallery.Size = New System.Drawing.Size(222, 345)
        Me.tabGallery.TabIndex = 0
        Me.tabGallery.Text = "Gallery"
        Me.tabGallery.UseVisualStyleBackColor = True
        '
        'pnlGalleryPhotos
        '
        Me.pnlGalleryPhotos.Controls.Add(Me.pnlGalleryContents)
        Me.pnlGalleryPhotos.Controls.Add(Me.pnlGalleryToolbar)
        Me.pnlGalleryPhotos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGalleryPhotos.Location = New System.Drawing.Point(3, 147)
        Me.pnlGalleryPhotos.Name = "pnlGalleryPhotos"
        Me.pnlGalleryPhotos.Size = New System.Drawing.Size(216, 195)
        Me.pnlGalleryPhotos.TabIndex = 2
        '
        'pnlGalleryContents
        '
        Me.pnlGalleryContents.Controls.Add(Me.panePhotos)
        Me.pnlGalleryContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGalleryContents.Location = New System.Drawing.Point(0, 24)
        Me.pnlGalleryContents.Name = "pnlGalleryContents"
        Me.pnlGalleryContents.Size = New System.Drawing.Size(216, 171)
        Me.pnlGalleryContents.TabIndex = 2
        '
        'pnlGalleryToolbar
        '
        Me.pnlGalleryToolbar.Controls.Add(Me.tbrGallery)
        Me.pnlGalleryToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGalleryToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlGalleryToolbar.Name = "pnlGalleryToolbar"
        Me.pnlGalleryToolbar.Size = New System.Drawing.Size(216, 24)
        Me.pnlGalleryToolbar.TabIndex = 1
        '
        'tbrGallery
        '
        Me.tbrGallery.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnGalleryAddGraphic})
        Me.tbrGallery.Location = New System.Drawing.Point(0, 0)
        Me.tbrGallery.Name = "tbrGallery"
        Me.tbrGallery.Size = New System.Drawing.Size(216, 25)
        Me.tbrGallery.TabIndex = 0
        Me.tbrGallery.Text = "ToolStrip1"
        '
        'btnGalleryAddGraphic
        '
        Me.btnGalleryAddGraphic.Image = CType(resources.GetObject("btnGalleryAddGraphic.Image"), System.Drawing.Image)
        Me.btnGalleryAddGraphic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGalleryAddGraphic.Name = "btnGalleryAddGraphic"
        Me.btnGalleryAddGraphic.Size = New System.Drawing.Size(169, 22)
        Me.btnGalleryAddGraphic.Text = "Add Selected Graphic to Page"
        Me.btnGalleryAddGraphic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGalleryAddGraphic.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(3, 144)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(216, 3)
        Me.Splitter2.TabIndex = 1
        Me.Splitter2.TabStop = False
        '
        'pnlGalleryCategories
        '
        Me.pnlGalleryCategories.Controls.Add(Me.panelGalleryAlbums)
        Me.pnlGalleryCategories.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGalleryCategories.Location = New System.Drawing.Point(3, 3)
        Me.pnlGalleryCategories.Name = "pnlGalleryCategories"
        Me.pnlGalleryCategories.Size = New System.Drawing.Size(216, 141)
        Me.pnlGalleryCategories.TabIndex = 0
        '
        'tbrTaskManagerBar
        '
        Me.tbrTaskManagerBar.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.tbrTaskManagerBar.AllowMerge = False
        Me.tbrTaskManagerBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tbrTaskManagerBar.ImageScalingSize = New System.Drawing.Size(15, 15)
        Me.tbrTaskManagerBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.btnCloseTaskManager})
        Me.tbrTaskManagerBar.Location = New System.Drawing.Point(0, 0)
        Me.tbrTaskManagerBar.Name = "tbrTaskManagerBar"
        Me.tbrTaskManagerBar.Size = New System.Drawing.Size(230, 25)
        Me.tbrTaskManagerBar.Stretch = True
        Me.tbrTaskManagerBar.TabIndex = 21
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(87, 22)
        Me.ToolStripLabel1.Text = "Task Manager"
        '
        'btnCloseTaskManager
        '
        Me.btnCloseTaskManager.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCloseTaskManager.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCloseTaskManager.Image = CType(resources.GetObject("btnCloseTaskManager.Image"), System.Drawing.Image)
        Me.btnCloseTaskManager.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnCloseTaskManager.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCloseTaskManager.Name = "btnCloseTaskManager"
        Me.btnCloseTaskManager.Size = New System.Drawing.Size(23, 22)
        Me.btnCloseTaskManager.ToolTipText = "Close the Quick Start bar"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(230, 74)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 396)
        Me.Splitter1.TabIndex = 14
        Me.Splitter1.TabStop = False
        '
        'panePhotos
        '
        Me.panePhotos.BackColor = System.Drawing.SystemColors.Control
        Me.panePhotos.CaptionText = "Graphics"
        Me.panePhotos.CropMode = False
        Me.panePhotos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panePhotos.FullScreen = False
        Me.panePhotos.Location = New System.Drawing.Point(0, 0)
        Me.panePhotos.Mode = Aurora_Web_Editor.PhotosMode.Thumbnails
        Me.panePhotos.Name = "panePhotos"
        Me.panePhotos.Padding = New System.Windows.Forms.Padding(2)
        Me.panePhotos.Size = New System.Drawing.Size(216, 171)
        Me.panePhotos.TabIndex = 0
        '
        'panelGalleryAlbums
        '
        Me.panelGalleryAlbums.CaptionText = "Categories"
        Me.panelGalleryAlbums.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGalleryAlbums.Location = New System.Drawing.Point(0, 0)
        Me.panelGalleryAlbums.Name = "panelGalleryAlbums"
        Me.panelGalleryAlbums.Padding = New System.Windows.Forms.Padding(2)
        Me.panelGalleryAlbums.SelectedAlbum = ""
        Me.panelGalleryAlbums.Size = New System.Drawing.Size(216, 141)
        Me.panelGalleryAlbums.TabIndex = 0
        '
        'frmMain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 516)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlTaskManager)
        Me.Controls.Add(Me.splitInfoBar)
        Me.Controls.Add(Me.pnlQuickStart)
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.tabDocuments)
        Me.Controls.Add(Me.sbrMain)
        Me.Controls.Add(Me.tbrMain)
        Me.Controls.Add(Me.menuMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.menuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aurora Web Editor 2007 Professional"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.menuMain.ResumeLayout(False)
        Me.menuMain.PerformLayout()
        Me.tbrMain.ResumeLayout(False)
        Me.tbrMain.PerformLayout()
        Me.sbrMain.ResumeLayout(False)
        Me.sbrMain.PerformLayout()
        Me.pnlQuickStartContents.ResumeLayout(False)
        Me.pnlQuickStartContents.PerformLayout()
        Me.tbrQuickStartBar.ResumeLayout(False)
        Me.tbrQuickStartBar.PerformLayout()
        Me.btnInsert.ResumeLayout(False)
        Me.btnInsert.PerformLayout()
        Me.pnlQuickStart.ResumeLayout(False)
        Me.pnlTaskManager.ResumeLayout(False)
        Me.pnlTaskManager.PerformLayout()
        Me.tabTaskManager.ResumeLayout(False)
        Me.tabGallery.ResumeLayout(False)
        Me.pnlGalleryPhotos.ResumeLayout(False)
        Me.pnlGalleryContents.ResumeLayout(False)
        Me.pnlGalleryToolbar.ResumeLayout(False)
        Me.pnlGalleryToolbar.PerformLayout()
        Me.tbrGallery.ResumeLayout(False)
        Me.tbrGallery.PerformLayout()
        Me.pnlGalleryCategories.ResumeLayout(False)
        Me.tbrTaskManagerBar.ResumeLayout(False)
        Me.tbrTaskManagerBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
