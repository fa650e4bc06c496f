#Region "Imports Directives"
Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.Threading
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports Microsoft.Win32
Imports Aurora_Web_Editor.Default_Browser
Imports Aurora_Web_Editor.Aurora_WEsupportiveOperationsClass
Imports Aurora_Web_Editor.Language_Operator
#End Region

#Region "Partial Main Form Class"
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "frmMain.vb ContextMenuStrip Events"
    Private Sub mnuZoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuZoom.Click
        ' MainMenu Document - Zoom
        On Error Resume Next
        Dim newchild As Form
        Dim actchild As frmWrite
        ' ActiveMdiChild is Nothing when no document window is open, and CType of Nothing to
        ' frmWrite is also Nothing, so each member access after it then raises an error that is
        ' skipped.
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        ' In visual mode the editor is passed through SaveWYSIWYG(True) before the zoom dialog
        ' reads the source text box, so the zoom is read and applied to txtEdit after that step.
        If actchild.VisualEditing Then actchild.SaveWYSIWYG(True)
        Dim newzoomlevel As New frmZoomLevel
        ' The dialog is seeded with the text box's current ZoomFactor so it opens on the level
        ' already in use.
        newzoomlevel.SetInitialValue(actchild.txtEdit.ZoomFactor)
        newzoomlevel.ShowDialog(Me)
        ' ShowDialog blocks until the dialog closes, so RequestedZoomLevel read here is the user's
        ' final choice and is written straight back to the text box.
        actchild.txtEdit.ZoomFactor = newzoomlevel.RequestedZoomLevel
    End Sub

#Region "Tab Based Interface Controls"
    ''' <summary>
    ''' Every change of the active document window rebuilds the tab strip through
    ''' RefreshTabDocuments, so the tabs follow activation no matter what caused it.
    ''' </summary>
    Private Sub frmMain_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MdiChildActivate
        On Error Resume Next
        Me.RefreshTabDocuments()
    End Sub
    ''' <summary>
    ''' Tab positions are used directly as indexes into MdiChildren, so the tab order must match the
    ''' order of the MDI child collection for the right window to come forward.
    ''' </summary>
    Private Sub tabDocuments_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tabDocuments.Click
        On Error Resume Next
        ' The clicked index is saved first because bringing a child forward can activate it, which
        ' raises MdiChildActivate and runs RefreshTabDocuments while this handler is still
        ' executing.
        Dim oldindex As Integer = tabDocuments.SelectedIndex
        Me.MdiChildren(tabDocuments.SelectedIndex).BringToFront()
        ' Writing the saved index back keeps the tab the user clicked selected after that refresh.
        tabDocuments.SelectedIndex = oldindex
    End Sub
#End Region

    Private Sub mnuHelpContents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHelpContents.Click
        On Error Resume Next
        ' The Help menu, the quick-start help label and both help toolbar buttons all call
        ' LaunchHelp.
        LaunchHelp()
    End Sub
    Private Sub mnuWebMMASite_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuWebMMASite.Click
        On Error Resume Next
        ' Process.Start with a web address hands it to the Windows shell, which opens it in the
        ' default browser; if that fails the error is skipped.
        System.Diagnostics.Process.Start("http://www.producthome.example/")
    End Sub
    Private Sub mnuTechSupport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTechSupport.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.helpdesk.example/")
    End Sub
    Private Sub mnuCloseDocument_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCloseDocument.Click
        ' mainMenu Document - Close
        On Error Resume Next
        ' The cast to frmWrite assumes every MDI child is an editor window; the same pattern
        ' recurs in the handlers below.
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        ' Closing goes through the child's own Close, so whatever closing logic the editor window
        ' has runs as for any other close.
        actchild.Close()
    End Sub
    Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSave.Click
        ' Main Menu Document - Save
        On Error Resume Next
        ' The toolbar Save button calls the same routine, so both paths save in the same way.
        CallSaveCurrentDocument()
    End Sub
    Private Sub mnuSaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSaveAs.Click
        On Error Resume Next
        CallSaveCurrentDocumentAs()
    End Sub
    Private Sub mnuOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOptions.Click
        On Error Resume Next
        ' The options dialog is shown modally and then dropped; nothing is read back from it in
        ' this handler.
        Dim attemptedsave As New frmOptions
        attemptedsave.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Polls on each timer tick to keep paste availability, the page-title box and the font combos
    ''' in step with whichever document is active, since none of these are updated by events.
    ''' </summary>
    Private Sub tmrClipboardCheck_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrClipboardCheck.Tick
        ' Checks to see if data is in the clipboard so that the user can paste only if there is any data in the clipboard
        On Error Resume Next
        ' With no document open there is nothing to paste into or title, so paste and the title
        ' controls are disabled and the title cleared, and the early exit keeps the code below
        ' from touching a missing child.
        If Document_Statistics.ReturnOpenDocuments <= 0 Then
            btnPaste.Enabled = False
            mnuPaste.Enabled = False

            Me.toollblDocTitle.Enabled = False
            Me.tooltxtWebpageTitle.Enabled = False
            Me.tooltxtWebpageTitle.Text = ""
            Exit Sub
        End If
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        ' Source mode: paste is offered only when the clipboard holds text and Copy is enabled;
        ' for example, text on the clipboard but btnCopy disabled still leaves paste disabled.
        ' VB's And evaluates both sides.
        If actchild.VisualEditing = False Then
            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) And btnCopy.Enabled = True Then
                btnPaste.Enabled = True
                mnuPaste.Enabled = True
            Else
                btnPaste.Enabled = False
                mnuPaste.Enabled = False
            End If
            ' The title box works only in visual mode, so in source mode it is disabled and
            ' emptied on every tick.
            Me.toollblDocTitle.Enabled = False
            Me.tooltxtWebpageTitle.Enabled = False
            Me.tooltxtWebpageTitle.Text = ""
        Else
            Me.toollblDocTitle.Enabled = True
            Me.tooltxtWebpageTitle.Enabled = True
            ' DocumentTitleLocked is a string flag read through CBool; once the title box gets
            ' focus it holds "True" and the timer stops overwriting the text, so the user's typing
            ' is not replaced every tick.
            If Not CBool(DocumentTitleLocked) Then
                Me.tooltxtWebpageTitle.Text = actchild.GetDocumentTitle
            End If
            ' In visual mode paste is enabled on every tick whatever the clipboard holds; only
            ' source mode checks for text.
            btnPaste.Enabled = True
            mnuPaste.Enabled = True
            ' Category_Main_Window_WYSIWYG_Font_Checking
            If actchild.boolCheckedFont Then
                CheckCurrentDHTMLFonts()
                actchild.boolCheckedFont = False
            End If
        End If
    End Sub
    Private Sub mnuCut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCut.Click
        ' True selects cut and False copy in ClipboardAddData; the toolbar Cut and Copy buttons
        ' pass the same values.
        ClipboardAddData(True)
    End Sub
    Private Sub mnuCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCopy.Click
        ClipboardAddData(False)
    End Sub
    Private Sub mnuPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPaste.Click
        ' Menu and toolbar paste both go through ClipboardPaste; whether they are enabled is
        ' decided by the clipboard timer above.
        ClipboardPaste()
    End Sub
    ''' <summary>
    ''' Toggles word wrap using the menu's Checked state as the current setting: the new state is
    ''' its inverse, written to the menu and passed to the editor, e.g. checked becomes unchecked
    ''' and ChangeWordWrapTextSetting(False) is called.
    ''' </summary>
    Private Sub mnuWordWrap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuWordWrap.Click
        ' MainMenu Edit - Word Wrap
        On Error Resume Next
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        ' As in the other source-text commands, visual mode is passed through SaveWYSIWYG(True)
        ' before the text box setting changes.
        If actchild.VisualEditing Then actchild.SaveWYSIWYG(True)
        If mnuWordWrap.Checked Then
            mnuWordWrap.Checked = False
            actchild.ChangeWordWrapTextSetting(False)
        Else
            mnuWordWrap.Checked = True
            actchild.ChangeWordWrapTextSetting(True)
        End If
    End Sub
    ''' <summary>
    ''' No On Error Resume Next here, so an exception raised by the colour-coding update is not
    ''' suppressed; the toolbar refresh button behaves the same.
    ''' </summary>
    Private Sub mnuRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRefresh.Click
        ' Main Menu Edit - Refresh
        UpdateDocumentColourCodingExternally()
    End Sub
    Private Sub mnuFind_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFind.Click
        FindTextInCurrentDocument()
    End Sub


    ''' <summary>
    ''' Replace opens the child's own find routine with True, while Find goes through
    ''' FindTextInCurrentDocument; the visual editor is passed through SaveWYSIWYG(True) first.
    ''' </summary>
    Private Sub mnuReplace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuReplace.Click
        ' Main Menu Edit - Replace
        On Error Resume Next
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        If actchild.VisualEditing Then actchild.SaveWYSIWYG(True)
        actchild.FindTextInDocument(True)
    End Sub
    ''' <summary>
    ''' Deletes the current selection in whichever editor is active: in source mode by assigning an
    ''' empty SelectedText, which does nothing when no text is selected, and in visual mode by
    ''' sending the editing control's delete command.
    ''' </summary>
    Private Sub mnuClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuClear.Click
        ' MainMenu Edit - Clear
        On Error Resume Next
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        If Not actchild.VisualEditing Then
            actchild.txtEdit.SelectedText = ""
        Else
            actchild.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETE)
        End If
    End Sub
    ''' <summary>
    ''' In source mode selects from position 0 through the text length; an empty document gives Len
    ''' of 0, an empty selection, and no error.
    ''' </summary>
    Private Sub mnuSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSelectAll.Click
        ' MainMenu Edit - Select All
        On Error Resume Next
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        If Not actchild.VisualEditing Then
            actchild.txtEdit.SelectionStart = 0
            ' Len counts every character including line breaks, so the whole text box content is
            ' selected.
            actchild.txtEdit.SelectionLength = Len(actchild.txtEdit.Text)
        Else
            ' In visual mode the editing control's own select-all command is used, since the text
            ' box is not what the user sees.
            actchild.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SELECTALL)
        End If
    End Sub
    Private Sub mnuRedo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRedo.Click
        ' MainMenu Edit - Redo
        On Error Resume Next
        PerformRedo()
    End Sub
    Private Sub mnuUndo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuUndo.Click
        ' MainMenu Edit - undo
        On Error Resume Next
        PerformUndo()
    End Sub
    ''' <summary>
    ''' Runs when the Edit menu is clicked, so undo and redo availability is recalculated each time
    ''' the menu is opened rather than tracked as edits happen.
    ''' </summary>
    Private Sub mnuEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEdit.Click
        ' Edits main Edit menu icons
        On Error Resume Next
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        If actchild.VisualEditing Then
            ' Visual mode mirrors the editing control: each item is enabled only while the control
            ' reports that command as available.
            If actchild.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO) Then mnuRedo.Enabled = True Else mnuRedo.Enabled = False
            If actchild.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO) Then mnuUndo.Enabled = True Else mnuUndo.Enabled = False
        Else
            ' In source mode both items are always enabled.
            mnuRedo.Enabled = True
            mnuUndo.Enabled = True
        End If
    End Sub
    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPrint.Click
        ' Mnemonic for print command
        On Error Resume Next
        ' The print command and the print toolbar button share PrintCurrentDocument.
        PrintCurrentDocument()
    End Sub

    Private Sub mnuPageSetup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPageSetup.Click
        On Error Resume Next
        ' Page setup, print preview and browser preview each go through a single shared routine
        ' also used by the matching toolbar buttons.
        PrintPageSetup()
    End Sub
    Private Sub mnuPrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPrintPreview.Click
        ' Mnemonic for print preview option
        On Error Resume Next
        PrintPreview()
    End Sub
    Private Sub mnuPreviewInBrowser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPreviewInBrowser.Click
        On Error Resume Next
        ' Preview in the default web browser; the toolbar's browser-preview button calls the same
        ' routine.
        PreviewInDefaultWebBrowser()
    End Sub
    Private Sub mnuTutorials_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTutorials.Click
        On Error Resume Next
        ' Tutorials are also reachable from the quick-start bar and the help toolbar drop-down,
        ' all through LaunchHelpTutorials.
        LaunchHelpTutorials()
    End Sub
#End Region

    ''' <summary>
    ''' The quick-start bar labels act as shortcuts to commands found in the main menus and
    ''' toolbars.
    ''' </summary>
    Private Sub lblQuickStartTutorials_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartTutorials.Click
        On Error Resume Next
        LaunchHelpTutorials()
    End Sub
    Private Sub lblQuickStartCreateNewWebpage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartCreateNewWebpage.Click
        On Error Resume Next
        ' Same call as File, New Blank Document, so a blank page is created the same way from both
        ' places.
        NewDocument(True)
    End Sub
    Private Sub lblQuickStartOpenWebpage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartOpenWebpage.Click
        On Error Resume Next
        ' Shares DisplayOpenDialog with the toolbar Open button.
        DisplayOpenDialog()
    End Sub
    Private Sub lblQuickStartMMASite_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartMMASite.Click
        On Error Resume Next
        ' Opens the page in the default browser through the shell, as the Help menu link does.
        Process.Start("http://www.producthome.example")
    End Sub
    Private Sub lblQuickStartHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartHelp.Click
        On Error Resume Next
        LaunchHelp()
    End Sub

    Private Sub lblQuickStartWWWCodeguide_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartWWWCodeguide.Click
        On Error Resume Next
        Process.Start("http://www.articles.example/")
    End Sub
    Private Sub lblQuickStartFTPSoftware_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartFTPSoftware.Click
        On Error Resume Next
        ' The query string selects a category listing on the site; it is passed to the shell
        ' unchanged.
        Process.Start("http://www.downloads.example/viewproductsbycategory.php?CategoryID=7&SubCategoryID=66")
    End Sub
    Private Sub lblQuickStartWWWArticles_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartWWWArticles.Click
        On Error Resume Next
        Process.Start("http://www.articles.example/")
    End Sub

    Private Sub lblQuickStartWWWNewsletter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartWWWNewsletter.Click
        On Error Resume Next
        Process.Start("http://www.vendor.example/newsletter.php")
    End Sub

#Region "Main Window Menu Controls"
    Private Sub mnuInsertImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertImage.Click
        ' MainMenu Insert - Image
        On Error Resume Next
        ' Insert menu items delegate to the same routines as the insert toolbar buttons, so both
        ' paths insert identical markup.
        InsertImage()
    End Sub
    Private Sub mnuInsertHorizontalRule_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertHorizontalRule.Click
        ' MainMenu Insert - Horizontal Rule
        On Error Resume Next
        InsertHorizontalRule()
    End Sub
    Private Sub mnuInsertHyperlink_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertHyperlink.Click
        ' MainMenu Insert - Hyperlink
        On Error Resume Next
        InsertHyperlink()
    End Sub


    ''' <summary>
    ''' Bold, italic and underline each have a menu item and a toolbar button calling the same
    ''' formatting routine.
    ''' </summary>
    Private Sub mnuBold_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuBold.Click
        ' MainMenu Format - Bold
        On Error Resume Next
        DocumentFormatBold()
    End Sub
    Private Sub mnuItalic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuItalic.Click
        ' MainMenu Format - Italic
        On Error Resume Next
        DocumentFormatItalic()
    End Sub

    Private Sub mnuUnderline_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuUnderline.Click
        ' MainMenu Format - Underline
        On Error Resume Next
        DocumentFormatUnderline()
    End Sub

    ''' <summary>
    ''' Insert Table is reachable from this menu, the toolbar and the table menu, all through
    ''' InsertTable.
    ''' </summary>
    Private Sub mnuInsertTable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertTable.Click
        ' MainMenu Insert - Table
        On Error Resume Next
        InsertTable()
    End Sub
    Private Sub mnuSpelling_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSpelling.Click
        ' MainMenu Tools - spell check
        On Error Resume Next
        ' The spelling menu item and toolbar button both run RunSpellCheck.
        RunSpellCheck()
    End Sub

    Private Sub mnuGoToCharacter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuGoToCharacter.Click
        ' MainMenu Edit - Go to Character
        On Error Resume Next
        Dim actchild As frmWrite
        ' ActiveMdiChild is assigned to a frmWrite variable without CType, so VB performs the
        ' narrowing conversion implicitly at run time; a failing conversion is skipped like any
        ' other error here.
        actchild = Me.ActiveMdiChild
        actchild.GoToCharacter()
    End Sub
    Private Sub mnuGoToLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuGoToLine.Click
        ' MainMenu Edit - Goto Line
        On Error Resume Next
        Dim actchild As frmWrite
        actchild = Me.ActiveMdiChild
        ' Go to Line follows the same pattern, calling the child's own routine.
        actchild.GoToLine()
    End Sub
    Private Sub mnuInsDateTime_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsDateTime.Click
        ' MAINMENUINSERTDATETIME
        On Error Resume Next
        ' The menu item and the toolbar date/time button share InsertDateTime.
        InsertDateTime()
    End Sub
    Private Sub lblQuickStartHosting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartHosting.Click
        On Error Resume Next
        Process.Start("http://www.hosting.example")
    End Sub


    Private Sub mnuWebHosting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuWebHosting.Click
        On Error Resume Next
        ' Same address as the hosting link on the quick-start bar.
        Process.Start("http://www.hosting.example")
    End Sub
#End Region

#Region "Main Window Document Format Bar Controls"
    ''' <summary>
    ''' Unlike the toolbar formatting buttons, this handler has no On Error Resume Next, so an error
    ''' from FormatFont is not suppressed.
    ''' </summary>
    Private Sub mnuFormatFont_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFormatFont.Click
        ' MainMenu Format - Font
        FormatFont()
    End Sub
    Private Sub btnBold_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBold.Click
        ' Bold Toolbar Control
        On Error Resume Next
        DocumentFormatBold()
    End Sub
    Private Sub btnItalic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnItalic.Click
        ' Italic Toolbar Control
        On Error Resume Next
        DocumentFormatItalic()
    End Sub
    Private Sub btnUnderline_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnderline.Click
        ' Underline toolbar control
        On Error Resume Next
        DocumentFormatUnderline()
    End Sub

    ''' <summary>
    ''' The three alignment buttons pass the HTML align values "left", "center" and "right"; the
    ''' centre button sends the spelling "center" used by HTML.
    ''' </summary>
    Private Sub btnAlignLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAlignLeft.Click
        ' Align Left Toolbar Control
        On Error Resume Next
        DocumentFormatAlign("left")
    End Sub
    Private Sub btnCentre_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCentre.Click
        ' Centre Toolbar Control
        On Error Resume Next
        DocumentFormatAlign("center")
    End Sub
    Private Sub btnRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRight.Click
        ' Align Right Toolbar Control
        On Error Resume Next
        DocumentFormatAlign("right")
    End Sub
#End Region

#Region "Toolbar Controls"
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem1.Click
        On Error Resume Next
        ' Opens the domains page of the vendor site through the shell.
        Process.Start("http://www.vendor.example/services/domains/")
    End Sub

    Private Sub mnuCheckForUpdates_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCheckForUpdates.Click
        ' Main-Menu Help - Check for Updates
        On Error Resume Next
        ' Check for Updates just opens the product home page in the browser; no version check is
        ' made in this handler.
        Process.Start("http://www.producthome.example")
    End Sub
    Private Sub btnCloseQuickStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCloseQuickStart.Click
        ' The bar is hidden and the choice persisted with SaveSetting, which writes to the current
        ' user's VB program settings in the registry, so it survives a restart; the View menu
        ' toggle uses the same key.
        ShowQuickStartBar(False)
        SaveSetting("Aurora Web Editor", "Settings", "ShowQuickStartBar", "false")
    End Sub

    Private Sub mnuBuyFullVersion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuBuyFullVersion.Click
        On Error Resume Next
        ' The evaluation form is prepared for registration before being shown modally.
        Dim actchild As New frmEvaluation
        actchild.CommenceRegistrationProcess()
        actchild.ShowDialog(Me)
        ' Registration is checked only after the dialog has closed, so registered settings are
        ' applied once the user has finished with it.
        If RegUser() Then ActivateRegisteredUserSettings()
    End Sub
#End Region

#Region "New Menu System Controls"
    Private Sub mnuInsertBackgroundSound_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertBackgroundSound.Click
        ' MainMenu Insert -> Background Sound
        On Error Resume Next
        ' Background sound and code comment inserts are shared with their toolbar buttons.
        InsertBackgroundSound()
    End Sub
    Private Sub mnuInsertCodeComment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertCodeComment.Click
        ' MainMenu Insert -> Code Comment
        On Error Resume Next
        InsertCodeComment()
    End Sub

    Private Sub mnuInsFormButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsFormButton.Click
        On Error Resume Next
        InsertFormButton()
    End Sub
    Private Sub mnuInsFormListBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsFormListBox.Click
        ' mainmenuinsertformlistbox
        On Error Resume Next
        ' InsertFormListSelection takes False for a list box and True for a drop-down; the form
        ' toolbar buttons use the same mapping.
        InsertFormListSelection(False)
    End Sub
    Private Sub mnuInsFormComboBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsFormComboBox.Click
        ' mainmenuinsertformdropdown
        On Error Resume Next
        InsertFormListSelection(True)
    End Sub
    Private Sub mnuInsFormField_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsFormField.Click
        On Error Resume Next
        InsertFormField()
    End Sub
    Private Sub mnuInsFormCheckBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsFormCheckBox.Click
        ' main menu insert - form - checkbox
        On Error Resume Next
        InsertFormCheckBox()
    End Sub
    ''' <summary>
    ''' No On Error Resume Next in this handler, unlike the other form-field menu items.
    ''' </summary>
    Private Sub mnuInsFormHiddenField_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsFormHiddenField.Click
        'Main Menu - mnuInsFormHiddenField
        InsertFormHiddenField()
    End Sub
    Private Sub mnuInsFormRadioButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsFormRadioButton.Click
        ' main menu insert - form - radio button
        On Error Resume Next
        InsertFormRadioButton()
    End Sub
    Private Sub mnuInsFormTextArea_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsFormTextArea.Click
        ' main menu insert - form - textarea
        On Error Resume Next
        InsertFormTextArea()
    End Sub
    Private Sub mnuInsFormTextBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsFormTextBox.Click
        ' main menu insert - form - textbox
        On Error Resume Next
        InsertFormTextBox()
    End Sub


    Private Sub btnInsertImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertImage.Click
        On Error Resume Next
        InsertImage()
    End Sub

    Private Sub btnInsertHyperlink_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertHyperlink.Click
        On Error Resume Next
        InsertHyperlink()
    End Sub
    Private Sub btnInsertTable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertTable.Click
        On Error Resume Next
        InsertTable()
    End Sub
    ''' <summary>
    ''' Toggles the insert toolbar, using the menu's Checked state as the current visibility, and
    ''' stores the new state as the strings "true" or "false" under its own settings key.
    ''' </summary>
    Private Sub mnuViewInsertToolbar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuViewInsertToolbar.Click
        ' MainMenu View - Insert Toolbar
        On Error Resume Next
        If mnuViewInsertToolbar.Checked Then
            ShowInsertToolbar(False)
            SaveSetting("Aurora Web Editor", "Settings", "ShowInsertToolbar", "false")
        Else
            ShowInsertToolbar(True)
            SaveSetting("Aurora Web Editor", "Settings", "ShowInsertToolbar", "true")
        End If
    End Sub
#End Region

#Region "Aurora 4.2 Toolbar Form Controls"
    ''' <summary>
    ''' The form toolbar buttons call the same insert routines as the Insert, Form menu, but without
    ''' On Error Resume Next, so errors from those routines are not suppressed here.
    ''' </summary>
    Private Sub btnInsertFormField_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertFormField.Click
        ' Toolbar Insert form - form
        InsertFormField()
    End Sub
    Private Sub btnInsertFormButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertFormButton.Click
        ' Toolbar Insert form - form
        InsertFormButton()
    End Sub
    Private Sub btnInsertFormCheckBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertFormCheckBox.Click
        ' Toolbar Insert form - checkbox
        InsertFormCheckBox()
    End Sub
    Private Sub btnInsertFormComboBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertFormComboBox.Click
        ' Toolbar Insert form - combobox
        InsertFormListSelection(True)
    End Sub
    Private Sub btnInsertFormHiddenField_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertFormHiddenField.Click
        ' mainmenu insert form hiddenfield
        InsertFormHiddenField()
    End Sub
    Private Sub btnInsertFormListBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertFormListBox.Click
        ' Toolbar Insert form - listselection
        InsertFormListSelection(False)
    End Sub
    Private Sub btnInsertFormRadioButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertFormRadioButton.Click
        ' Toolbar Insert form - radio button
        InsertFormRadioButton()
    End Sub
    Private Sub btnInsertFormTextArea_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertFormTextArea.Click
        ' Toolbar Insert form - textarea
        InsertFormTextArea()
    End Sub
    Private Sub btnInsertFormTextBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertFormTextBox.Click
        ' Toolbar insert form - textbox
        InsertFormTextBox()
    End Sub
    Private Sub lblQuickStartCreateNewFromTemplate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblQuickStartCreateNewFromTemplate.Click
        On Error Resume Next
        ' Same routine as File, New from Template.
        NewDocumentWindow()
    End Sub

#End Region

#Region "Menu Buttons using Toolbar Icons using Image list"
#Region "Insert -> Tables Menu Buttons"
    ''' <summary>
    ''' The table menu is refreshed through UpdateTableMenu both when clicked and while the pointer
    ''' moves over it, so its items reflect the document's current state before the user picks one.
    ''' </summary>
    Private Sub mnuTable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTable.Click
        On Error Resume Next
        UpdateTableMenu()
    End Sub
    Private Sub mnuTable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuTable.MouseMove
        On Error Resume Next
        UpdateTableMenu()
    End Sub

    Private Sub mnuInsertTable2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertTable2.Click
        On Error Resume Next
        InsertTable()
    End Sub
    ''' <summary>
    ''' Each table handler differs only in the editing-control command id it passes to TableModify.
    ''' </summary>
    Private Sub mnuTableInsertRow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTableInsertRow.Click
        ' Table Insert Row
        On Error Resume Next
        ' Row insertion uses the editing control's insert-row command.
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTROW)
    End Sub
    Private Sub mnuTableInsertColumn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTableInsertColumn.Click
        ' Table Insert Column
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTCOL)
    End Sub
    Private Sub mnuTableMergeCells_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTableMergeCells.Click
        ' Table Merge Cells
        On Error Resume Next
        ' Merging uses the merge-cells command and applies to whatever cells the editor has
        ' selected.
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_MERGECELLS)
    End Sub
    Private Sub mnuTableInsertCell_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTableInsertCell.Click
        ' Table insert cell
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTCELL)
    End Sub
    Private Sub mnuTableDeleteRows_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTableDeleteRows.Click
        ' Table delete row
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETEROWS)
    End Sub
    Private Sub mnuTableDeleteColumns_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTableDeleteColumns.Click
        ' Table delete column
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETECOLS)
    End Sub
    Private Sub mnuTableDeleteCells_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTableDeleteCells.Click
        'Table delete cell
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETECELLS)
    End Sub
    Private Sub mnuTableSplitCell_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTableSplitCell.Click
        ' table split cell
        On Error Resume Next
        ' Splitting a cell uses the split-cell command id.
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SPLITCELL)
    End Sub
#End Region

#Region "Indent/Outdent Toolbar Buttons"
    Private Sub btnIndent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnIndent.Click
        ' Indent Toolbar Control
        On Error Resume Next
        ' TextIndentOutDent takes True to indent and False to outdent; the menu items pass the
        ' same values.
        TextIndentOutDent(True)
    End Sub

    Private Sub btnOutdent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOutdent.Click
        ' Outdent Toolbar Control
        On Error Resume Next
        TextIndentOutDent(False)
    End Sub
    Private Sub mnuIndent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuIndent.Click
        On Error Resume Next
        TextIndentOutDent(True)
    End Sub
    Private Sub mnuOutdent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOutdent.Click
        On Error Resume Next
        TextIndentOutDent(False)
    End Sub
#End Region

    Private Sub mnuPageBackground_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPageBackground.Click
        ' No On Error Resume Next here or in the two colour-code handlers below.
        LaunchBackgroundProperties()
    End Sub
    Private Sub mnuInsertColourCode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertColourCode.Click
        ' The colour-code menu item and the colour selector button share InsertColourCode.
        InsertColourCode()
    End Sub
    Private Sub btnColourSelector_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnColourSelector.Click
        InsertColourCode()
    End Sub

    ''' <summary>
    ''' A change of album reloads the photo pane with that album's thumbnails, keeping the two panes
    ''' in step.
    ''' </summary>
    Private Sub panelGalleryAlbums_SelectedAlbumChanged(ByVal sender As Object, ByVal e As EventArgs) Handles panelGalleryAlbums.SelectedAlbumChanged
        Me.panePhotos.UpdateThumbnails(Me.panelGalleryAlbums.SelectedAlbum)
    End Sub

    Private Sub panePhotos_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panePhotos.MouseDown
        On Error Resume Next
        ' Only the left button starts a drag; the data is the selected photo's file path as a
        ' string, offered for copy or move, and DoDragDrop does not return until the drop ends.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.panePhotos.DoDragDrop(Me.panePhotos.SelectedPhoto.PhotoPath, DragDropEffects.Copy Or DragDropEffects.Move)
        End If
    End Sub

    ''' <summary>
    ''' Opening a photo in the pane inserts it the same way as the gallery's add button, passing the
    ''' selected photo's path and True.
    ''' </summary>
    Private Sub panePhotos_OpenPhoto(ByVal sender As Object, ByVal e As EventArgs) Handles panePhotos.OpenPhoto
        'Open the photo
        InsertGalleryPhoto(Me.panePhotos.SelectedPhoto.PhotoPath, True)

    End Sub


#Region "View Menu System Controls"
    Private Sub mnuQuickStartBar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuQuickStartBar.Click
        ' MainMenu View - Quick Start Bar
        On Error Resume Next
        ' The Checked state is taken as the current visibility: a checked item hides the bar and
        ' stores "false", an unchecked one shows it and stores "true".
        If mnuQuickStartBar.Checked = True Then
            ShowQuickStartBar(False)
            SaveSetting("Aurora Web Editor", "Settings", "ShowQuickStartBar", "false")
        Else
            ShowQuickStartBar(True)
            SaveSetting("Aurora Web Editor", "Settings", "ShowQuickStartBar", "true")
        End If
    End Sub
    Private Sub btnCloseTaskManager_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCloseTaskManager.Click
        ' Closing the task manager bar from its own button hides it and persists "false", the same
        ' key the View menu toggles.
        ShowTaskManagerBar(False)
        SaveSetting("Aurora Web Editor", "Settings", "ShowTaskManagerBar", "false")
    End Sub
    Private Sub mnuTaskManagerBar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTaskManagerBar.Click
        ' Main Menu View - Task Manager Bar
        On Error Resume Next
        If mnuTaskManagerBar.Checked = True Then
            ShowTaskManagerBar(False)
            SaveSetting("Aurora Web Editor", "Settings", "ShowTaskManagerBar", "false")
        Else
            ShowTaskManagerBar(True)
            SaveSetting("Aurora Web Editor", "Settings", "ShowTaskManagerBar", "true")
        End If
    End Sub
    Private Sub btnGalleryAddGraphic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGalleryAddGraphic.Click
        'Open the photo
        On Error Resume Next
        ' Inserts the currently selected gallery photo; with no selection the failing access is
        ' skipped.
        InsertGalleryPhoto(Me.panePhotos.SelectedPhoto.PhotoPath, True)

    End Sub
#End Region


#Region "New Drop Down Menu System"
    Private Sub mnuNewDropBlank_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNewDropBlank.Click
        ' MainMenu File - New Blank Document
        On Error Resume Next
        ' File, New Blank passes True to NewDocument, the same value the quick-start link uses.
        NewDocument(True)
    End Sub

    Private Sub mnuNewDropTemplate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNewDropTemplate.Click
        ' MainMenu File - New from Template
        On Error Resume Next
        NewDocumentWindow()
    End Sub
#End Region

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
        On Error Resume Next
        ' Toolbar shortcuts in this block delegate to the same routines as their menu
        ' counterparts.
        DisplayOpenDialog()
    End Sub
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' save current document tool stripbar control
        On Error Resume Next
        CallSaveCurrentDocument()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        ' toolstripbar for print
        On Error Resume Next
        PrintCurrentDocument()
    End Sub
    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintPreview.Click
        ' Print Preview icon
        On Error Resume Next
        PrintPreview()
    End Sub
    Private Sub btnPreviewInBrowser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreviewInBrowser.Click
        ' Preview in Browser Hotkey
        On Error Resume Next
        PreviewInDefaultWebBrowser()
    End Sub
    Private Sub btnSpelling_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpelling.Click
        ' Check spelling icon
        On Error Resume Next
        RunSpellCheck()
    End Sub
    Private Sub btnCut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCut.Click
        ' Cut icon from Toolbar
        On Error Resume Next
        ' Cut and Copy toolbar buttons pass True and False to ClipboardAddData, matching the Edit
        ' menu.
        ClipboardAddData(True)
    End Sub
    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy.Click
        ' Copy icon from Toolbar
        On Error Resume Next
        ClipboardAddData(False)
    End Sub
    Private Sub btnPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPaste.Click
        ' Paste icon from toolbar
        On Error Resume Next
        ' Toolbar paste uses ClipboardPaste; its Enabled state is set by the clipboard timer.
        ClipboardPaste()
    End Sub

    Private Sub btnUndo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUndo.Click
        On Error Resume Next
        ' Undo and redo buttons share PerformUndo and PerformRedo with the Edit menu.
        PerformUndo()
    End Sub
    Private Sub btnRedo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRedo.Click
        On Error Resume Next
        PerformRedo()
    End Sub

    Private Sub btnRefreshCode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefreshCode.Click
        ' No On Error Resume Next, matching the Edit menu refresh item.
        UpdateDocumentColourCodingExternally()
    End Sub
    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFind.Click
        ' Find text in document
        On Error Resume Next
        FindTextInCurrentDocument()
    End Sub

#Region "Main Window WYSIWYG Font Format Combo Boxs"
    ''' <summary>
    ''' Clearing boolCheckedFont while the list is open keeps the clipboard timer from running the
    ''' font sync and rewriting the combo while the user chooses.
    ''' </summary>
    Private Sub cboFont_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cboFont.DropDown
        ' Stops the WYSIWYG Font Updater from updating the Text that the cursor is over
        On Error Resume Next
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        actchild.boolCheckedFont = False

    End Sub
    Private Sub cboFont_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFont.SelectedIndexChanged
        ' Changes the font in the document for the toolbar icon
        On Error Resume Next
        ' The chosen font name is applied to the document as soon as the selection changes.
        SetDocumentFont(cboFont.Text)
    End Sub

    ''' <summary>
    ''' Same reason as the font list: the timer's font sync is held off while the size list is open.
    ''' </summary>
    Private Sub cboFontSize_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cboFontSize.DropDown
        On Error Resume Next
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        actchild.boolCheckedFont = False
    End Sub
    Private Sub cboFontSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFontSize.SelectedIndexChanged
        On Error Resume Next
        ' The size text is converted with CLng, e.g. "12" becomes 12; non-numeric text makes CLng
        ' raise an error, which is skipped, so SetDocumentFontSize is not called.
        SetDocumentFontSize(CLng(cboFontSize.Text))
    End Sub
#End Region

    ''' <summary>
    ''' ButtonClick fires for the main part of the split button; the drop-down items have their own
    ''' handlers below.
    ''' </summary>
    Private Sub btnHelp_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.ButtonClick
        ' And ToolStripbar for help
        On Error Resume Next
        LaunchHelp()
    End Sub
    Private Sub btnHelpMain_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelpMain.Click
        On Error Resume Next
        LaunchHelp()
    End Sub
    Private Sub btnHelpSupportBase_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelpSupportBase.Click
        On Error Resume Next
        ' Support link opened in the default browser through the shell.
        Process.Start("http://www.helpdesk.example")
    End Sub
    Private Sub btnHelpTutorials_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelpTutorials.Click
        On Error Resume Next
        LaunchHelpTutorials()
    End Sub
    Private Sub btnHelpAuroraWebsite_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelpAuroraWebsite.Click
        On Error Resume Next
        Process.Start("http://www.producthome.example")
    End Sub
#End Region

    Private Sub mnuInsertBulletsAndNumbering_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertBulletsAndNumbering.Click
        ' Passes False, the bullet form of DocumentFormatList; the numbered drop-down item passes
        ' True.
        DocumentFormatList(False)
    End Sub

#Region "Insert List Toolbar and store selected bullets/numbers"
#Region "Bullets Toolbar"
    Private Sub btnListBullet_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnListBullet.ButtonClick
        ' Bullets Toolbar
        On Error Resume Next
        ' The main part of the bullet split button and its Existing item both call
        ' InsertListFromToolbar(False); the New item goes through DocumentFormatList instead.
        InsertListFromToolbar(False)
    End Sub
    Private Sub mnuDropdownBulletExisting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDropdownBulletExisting.Click
        On Error Resume Next
        InsertListFromToolbar(False)
    End Sub
    Private Sub mnuDropdownBulletNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDropdownBulletNew.Click
        On Error Resume Next
        DocumentFormatList(False)
    End Sub
    ''' <summary>
    ''' Checked each time the drop-down opens: the Existing item is hidden in source mode and shown
    ''' only when the active document is in visual mode.
    ''' </summary>
    Private Sub btnListBullet_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListBullet.DropDownOpening
        On Error Resume Next
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        If actchild.VisualEditing = False Then
            mnuDropdownBulletExisting.Visible = False
            Exit Sub
        End If
        mnuDropdownBulletExisting.Visible = True
    End Sub
#End Region

#Region "Toolbar number"
    Private Sub btnListNumbered_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnListNumbered.ButtonClick
        ' Numbers Toolbar
        On Error Resume Next
        ' Numbered lists pass True to the same routines the bullet toolbar calls with False.
        InsertListFromToolbar(True)
    End Sub
    Private Sub mnuDropdownNumberExisting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDropdownNumberExisting.Click
        On Error Resume Next
        InsertListFromToolbar(True)
    End Sub
    Private Sub mnuDropdownNumberedNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDropdownNumberedNew.Click
        On Error Resume Next
        DocumentFormatList(True)
    End Sub

    ''' <summary>
    ''' Same visibility rule as the bullet drop-down: the Existing item is shown only in visual
    ''' mode.
    ''' </summary>
    Private Sub btnListNumbered_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListNumbered.DropDownOpening
        On Error Resume Next
        Dim newchild As Form
        Dim actchild As frmWrite
        newchild = Me.ActiveMdiChild
        actchild = CType(newchild, frmWrite)
        If actchild.VisualEditing = False Then
            mnuDropdownNumberExisting.Visible = False
            Exit Sub
        End If
        mnuDropdownNumberExisting.Visible = True
    End Sub
#End Region
#End Region


#Region "Web Page Title"
    ''' <summary>
    ''' The string flag "True" stops the clipboard timer from overwriting the title box while the
    ''' user edits it.
    ''' </summary>
    Private Sub tooltxtWebpageTitle_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tooltxtWebpageTitle.GotFocus
        ' Prevent the form from updating the Document Title control while the user is using it.
        DocumentTitleLocked = CStr(True)
    End Sub
    Private Sub tooltxtWebpageTitle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tooltxtWebpageTitle.KeyDown
        On Error Resume Next
        ' Enter commits the title, then moves focus to the visual editor, which makes the title
        ' box lose focus and raises its LostFocus handler.
        If e.KeyCode = Keys.Enter Then
            UpdateWebpageTitle()
            Dim newchild As Form
            Dim actchild As frmWrite
            newchild = Me.ActiveMdiChild
            actchild = CType(newchild, frmWrite)
            actchild.DHTMLEdit.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Commits the title when focus leaves the box unless DocumentTitleIsEditing, a string flag
    ''' read through CBool, reports an edit in progress; if that flag is not set, the Enter path
    ''' commits the title twice.
    ''' </summary>
    Private Sub tooltxtWebpageTitle_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tooltxtWebpageTitle.LostFocus
        ' Prevents the document from updating the Document Title control if the user pressed enter 
        On Error Resume Next
        If CBool(DocumentTitleIsEditing) Then Exit Sub
        UpdateWebpageTitle()
    End Sub
#End Region

    Private Sub btnInsertHorizontalRule_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertHorizontalRule.Click
        'Toolbar control insert horizontal rule
        On Error Resume Next
        ' Horizontal rule, date/time, background sound, code comment and line break toolbar
        ' buttons each call the same routine as their menu item.
        InsertHorizontalRule()
    End Sub
    Private Sub btnInsertDateTime_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertDateTime.Click
        'Toolbar control insert date/time
        On Error Resume Next
        InsertDateTime()
    End Sub

    Private Sub btnInsertBgSound_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertBgSound.Click
        'Toolbar control insert background sound
        On Error Resume Next
        InsertBackgroundSound()
    End Sub

    Private Sub btnInsertCodeComment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertCodeComment.Click
        'Toolbar control insert code comment
        On Error Resume Next
        InsertCodeComment()
    End Sub

    Private Sub mnuInsertLineBreak_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertLineBreak.Click
        'Mnemonic for insert line break
        On Error Resume Next
        ' The menu item and the toolbar button share InsertLineBreak.
        InsertLineBreak()
    End Sub

    Private Sub btnInsertLineBreak_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertLineBreak.Click
        'Toolbar control insert line break
        On Error Resume Next
        InsertLineBreak()
    End Sub

End Class
#End Region

#Region "Resources"
Namespace My.Resources
''' <summary>
''' Strongly typed access to the assembly's embedded resources, created through the resource builder
''' and exposed as a module so members are used without a qualifier.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module Resources

    ''' <summary>
    ''' Created on first use by the ResourceManager property and reused for every later lookup.
    ''' </summary>
    Private resourceMan As Global.System.Resources.ResourceManager

    ''' <summary>
    ''' Nothing by default, in which case ResourceManager uses the current thread's CurrentUICulture
    ''' for lookups.
    ''' </summary>
    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            ' Lazy creation: the manager is built only when no instance is cached yet, and the
            ' same one is returned afterwards.
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                ' Resources are looked up by base name in the assembly that contains this module.
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Aurora_Web_Editor.Resources", GetType(Resources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Aurora_Registration_Promo() As System.Drawing.Bitmap
        Get
            ' GetObject looks up the bitmap for resourceCulture and returns Nothing if no resource
            ' has that name, in which case the cast also gives Nothing.
            Dim obj As Object = ResourceManager.GetObject("Aurora Registration Promo", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

End Module
End Namespace
#End Region
