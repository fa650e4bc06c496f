<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Holds references to every menu item, toolbar button, panel, dialog, timer and splitter of
    ''' the editor's main window, plus the print document and a counter for naming new documents.
    ''' Every control field is declared WithEvents, so a method whose Handles clause names a field
    ''' is attached to that control's events when the field is assigned, and moved to the new object
    ''' if the field is ever reassigned. All fields start as Nothing, so they must be assigned
    ''' before any handler can fire or any code reads them. Friend fields are reachable from
    ''' anywhere in the assembly and Public ones from outside it too, while those declared with no
    ''' modifier or with Dim are private to the form.
    ''' </summary>
    Friend WithEvents menuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbrFormatting As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' btnBold, btnItalic and btnUnderline are separate objects from mnuBold, mnuItalic and
    ''' mnuUnderline, so a handler runs for both the button and the menu item only if its Handles
    ''' clause names both; a change made to one, such as its Checked or Enabled state, is not copied
    ''' to the other.
    ''' </summary>
    Friend WithEvents btnBold As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnItalic As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnderline As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The ToolStripSeparator fields here and below only draw dividers between groups of items;
    ''' being WithEvents has no effect unless some method handles them.
    ''' </summary>
    Friend WithEvents btnSepTextFormatting As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAlignLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCentre As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSepTextAlign As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' mnuNew has toolbar counterparts in btnNew's dropdown items, mnuNewDropBlank and
    ''' mnuNewDropTemplate, and each is a separate field with its own Click event.
    ''' </summary>
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashOpen As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashPreviewInBrowser As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPreviewInBrowser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWebHosting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashPrint As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCloseDocument As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashExit As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashUpgrade As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuBuyFullVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mnuUndo and mnuRedo pair with btnUndo and btnRedo further down, and the same rule applies:
    ''' each is its own object with its own events and state.
    ''' </summary>
    Friend WithEvents mnuUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashUndoRedo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashFind As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReplace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashGotoLine As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGoToCharacter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGoToLine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuZoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashWordWrap As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripMenuItem shows a check mark through its Checked property, which it toggles by
    ''' itself only when CheckOnClick is set; otherwise a handler must set it.
    ''' </summary>
    Friend WithEvents mnuWordWrap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashRefresh As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsDateTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsertHorizontalRule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWebLORLENEXSite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblQuickStartLORLENEXSite As System.Windows.Forms.Label
    ''' <summary>
    ''' panePhotos and splitGallery have no access modifier, so they are private to the form, unlike
    ''' their Friend and Public neighbours.
    ''' </summary>
    WithEvents panePhotos As PhotosPane
    ''' <summary>
    ''' A Windows Forms Splitter resizes the control docked to the same edge just before it in the
    ''' docking order, so changing the order of the controls changes which panel it resizes.
    ''' </summary>
    WithEvents splitGallery As System.Windows.Forms.Splitter
    ''' <summary>
    ''' These gallery and main-toolbar fields are Public, so code outside the assembly can reach and
    ''' change them.
    ''' </summary>
    Public WithEvents pnlGalleryContents As System.Windows.Forms.Panel
    Public WithEvents pnlGalleryToolbar As System.Windows.Forms.Panel
    Public WithEvents tbrGallery As System.Windows.Forms.ToolStrip
    Public WithEvents btnGalleryAddGraphic As System.Windows.Forms.ToolStripButton
    Public WithEvents tbrMain As System.Windows.Forms.ToolStrip
    Public WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Public WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Public WithEvents tbrSepSave As System.Windows.Forms.ToolStripSeparator
    Public WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Public WithEvents btnPrintPreview As System.Windows.Forms.ToolStripButton
    Public WithEvents btnPreviewInBrowser As System.Windows.Forms.ToolStripButton
    Public WithEvents btnSepPreviewWebpage As System.Windows.Forms.ToolStripSeparator
    Public WithEvents btnSpelling As System.Windows.Forms.ToolStripButton
    Public WithEvents btnSepSpelling As System.Windows.Forms.ToolStripSeparator
    Public WithEvents btnCut As System.Windows.Forms.ToolStripButton
    Public WithEvents btnCopy As System.Windows.Forms.ToolStripButton
    Public WithEvents btnPaste As System.Windows.Forms.ToolStripButton
    Public WithEvents btnSepPaste As System.Windows.Forms.ToolStripSeparator
    Public WithEvents btnUndo As System.Windows.Forms.ToolStripButton
    Public WithEvents btnRedo As System.Windows.Forms.ToolStripButton
    Public WithEvents btnSepRefresh As System.Windows.Forms.ToolStripSeparator
    Public WithEvents btnRefreshCode As System.Windows.Forms.ToolStripButton
    Public WithEvents sepRedo As System.Windows.Forms.ToolStripSeparator
    Public WithEvents btnFind As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolStripComboBox keeps SelectedIndex at -1 when the user types text that matches no item,
    ''' so code reading the chosen font should use Text or check for -1.
    ''' </summary>
    Friend WithEvents cboFont As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents sepFont As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' cboFontSize gives its value as a string through Text, so any numeric use needs parsing that
    ''' copes with empty or non-numeric input.
    ''' </summary>
    Friend WithEvents cboFontSize As System.Windows.Forms.ToolStripComboBox
    Public WithEvents sepHelp As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' On a ToolStripSplitButton, clicking the main part raises ButtonClick, while choosing an
    ''' entry raises that menu item's own Click, such as btnHelpMain or btnHelpTutorials.
    ''' </summary>
    Public WithEvents btnHelp As System.Windows.Forms.ToolStripSplitButton
    Public WithEvents btnHelpMain As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents btnHelpTutorials As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelpsepTechSupport As System.Windows.Forms.ToolStripSeparator
    Public WithEvents btnHelpSupportBase As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents btnHelpAuroraWebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSepLists As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuInsertBulletsAndNumbering As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' btnListBullet and btnListNumbered are split buttons as well, so their main parts and their
    ''' Existing and New dropdown entries are separate event sources.
    ''' </summary>
    Friend WithEvents btnListBullet As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents mnuDropdownBulletExisting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDropdownBulletNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnListNumbered As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents mnuDropdownNumberExisting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDropdownNumberedNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents toollblDocTitle As System.Windows.Forms.ToolStripLabel
    Public WithEvents sepDocumentTitle As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ToolStripTextBox raises TextChanged on every keystroke, so a handler that copies the page
    ''' title into the document runs once per character typed.
    ''' </summary>
    Public WithEvents tooltxtWebpageTitle As System.Windows.Forms.ToolStripTextBox
    Public WithEvents btnInsertHorizontalRule As System.Windows.Forms.ToolStripButton
    Public WithEvents btnSepInsDateTime As System.Windows.Forms.ToolStripSeparator
    Public WithEvents btnInsertDateTime As System.Windows.Forms.ToolStripButton
    Public WithEvents btnSepInsMedia As System.Windows.Forms.ToolStripSeparator
    Public WithEvents btnInsertBgSound As System.Windows.Forms.ToolStripButton
    Public WithEvents btnInsertCodeComment As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuInsertLineBreak As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' btnInsertLineBreak pairs with mnuInsertLineBreak above, and each raises its own Click.
    ''' </summary>
    Public WithEvents btnInsertLineBreak As System.Windows.Forms.ToolStripButton

    'Variables
#Region "Variable Declarations"
    ''' <summary>
    ''' It starts at 0 because Visual Basic zero-initializes fields; Visual Basic arithmetic checks
    ''' for overflow unless that checking is turned off, so adding past 2,147,483,647 would raise an
    ''' OverflowException.
    ''' </summary>
    Dim UniqueDocumentNumber As Integer 'The unique identifier for the new document to be appended to new document's title
#End Region
End Class
