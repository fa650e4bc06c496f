' Implements the main window's document commands for an MDI HTML editor: creating documents from a
' blank page or a template, opening files, and routing edit, save, format and insert commands to
' the active child window. Almost every command converts ActiveMdiChild to frmWrite and then
' branches on its VisualEditing flag. In visual mode it sends a DHTML edit command or pastes HTML
' through InsertHTMLCodeToVisualEditor. In code mode it replaces txtEdit.SelectedText and
' recolours the text with UpdateDocumentColourCoding. EnableDisableObjects and RefreshTabDocuments
' keep the toolbars, menus and document tab strip in step with the open child windows.
Imports mshtml

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the template picker modally and acts on its RequestedTemplate. An empty value means
    ''' nothing was chosen, "Blank Document" creates an untitled window, and any other template asks
    ''' for a save path first. Runtime errors are suppressed by On Error Resume Next rather than
    ''' reported.
    ''' </summary>
    Public Sub NewDocumentWindow()
        On Error Resume Next

        Dim NewTemplate As New frmNew

        NewTemplate.ShowDialog(Me)

        If (NewTemplate.RequestedTemplate <> "") Then
            If (NewTemplate.RequestedTemplate = "Blank Document") Then
                NewDocument(True)
            Else
' The label sits just outside the Do, so answering Yes to the overwrite warning jumps back here
' and shows the save dialog again. No or Cancel leaves the loop, and cancelling the save dialog
' exits at once without clearing its FileName.
SkipTemplateAvailableDefinedName:
                Do
                    If (cdlTemplateSave.ShowDialog = Windows.Forms.DialogResult.OK) Then
                        If (CheckIfFileExists(cdlTemplateSave.FileName) = True) Then
                            ' An existing file is never used as the target: the user either picks
                            ' another name or abandons the new document.
                            If (MsgBox("A webpage already exists with that name." & vbNewLine & vbNewLine & "The Aurora Web Editor will not over-write an existing file with a new document created from a template to prevent accidental loss of your work. Please choose an alternative file name or delete the existing file before you try again." & vbNewLine & vbNewLine & "Would you like to choose an alternative file name?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "File Already Exists") = MsgBoxResult.Yes) Then
GoTo SkipTemplateAvailableDefinedName
                            Else
                                Exit Do
                            End If
                        Else
                            ' A free name jumps past the abandon path below straight to Part1.
                            GoTo Part1
                        End If
                    Else
                        Exit Sub
                    End If
                Loop

                ' Reached only when the user declined to choose another name; the dialog's file
                ' name is cleared so the next save dialog starts empty.
                cdlTemplateSave.FileName = ""
                Exit Sub

Part1:
                Dim FileName As String

                ' The path is copied before the shared dialog is cleared, so the next use of
                ' cdlTemplateSave starts with no preset name.
                FileName = cdlTemplateSave.FileName
                cdlTemplateSave.FileName = ""

                ' A document window is opened on FileName only when OpenCombinedTemplateFile
                ' reports success for the chosen template and path; otherwise no window is
                ' created.
                If (OpenCombinedTemplateFile(NewTemplate.RequestedTemplate, FileName) = True) Then
                    OpenDocument(FileName)
                Else
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches all the document-dependent toolbar buttons and File menu items on or off together.
    ''' NewDocument passes True, and RefreshTabDocuments passes False once no document remains open.
    ''' </summary>
    Public Sub EnableDisableObjects(ByVal EnableStatus As Boolean)
        btnGalleryAddGraphic.Enabled = EnableStatus
        btnSave.Enabled = EnableStatus
        btnPrint.Enabled = EnableStatus
        btnPrintPreview.Enabled = EnableStatus
        btnPreviewInBrowser.Enabled = EnableStatus
        btnSpelling.Enabled = EnableStatus
        btnCut.Enabled = EnableStatus
        btnCopy.Enabled = EnableStatus
        btnPaste.Enabled = EnableStatus
        btnUndo.Enabled = EnableStatus
        btnRedo.Enabled = EnableStatus
        btnRefreshCode.Enabled = EnableStatus
        btnFind.Enabled = EnableStatus
        btnBold.Enabled = EnableStatus
        btnItalic.Enabled = EnableStatus
        btnUnderline.Enabled = EnableStatus
        btnAlignLeft.Enabled = EnableStatus
        btnCentre.Enabled = EnableStatus
        btnRight.Enabled = EnableStatus
        btnIndent.Enabled = EnableStatus
        btnOutdent.Enabled = EnableStatus
        btnInsertImage.Enabled = EnableStatus
        btnInsertHyperlink.Enabled = EnableStatus
        btnInsertTable.Enabled = EnableStatus
        btnInsertFormField.Enabled = EnableStatus
        btnInsertFormButton.Enabled = EnableStatus
        btnInsertFormCheckBox.Enabled = EnableStatus
        btnInsertFormComboBox.Enabled = EnableStatus
        btnInsertFormHiddenField.Enabled = EnableStatus
        btnInsertFormListBox.Enabled = EnableStatus
        btnInsertFormRadioButton.Enabled = EnableStatus
        btnInsertFormTextArea.Enabled = EnableStatus
        btnInsertFormTextBox.Enabled = EnableStatus
        btnColourSelector.Enabled = EnableStatus

        mnuSave.Enabled = EnableStatus
        mnuSaveAs.Enabled = EnableStatus
        mnuPreviewInBrowser.Enabled = EnableStatus
        mnuPageBackground.Enabled = EnableStatus
        mnuPageSetup.Enabled = EnableStatus
        mnuPrintPreview.Enabled = EnableStatus
        mnuPrint.Enabled = EnableStatus
        mnuCloseDocument.Enabled = EnableStatus

        ' Visible is used here rather than Enabled, so these top-level menus disappear from the
        ' menu bar instead of being greyed out.
        mnuEdit.Visible = EnableStatus
        mnuView.Visible = EnableStatus
        mnuInsert.Visible = EnableStatus
        mnuFormat.Visible = EnableStatus
        mnuTable.Visible = EnableStatus
        mnuTools.Visible = EnableStatus
        mnuWindow.Visible = EnableStatus
    End Sub

    ''' <summary>
    ''' Each of these Show routines keeps a bar's visibility and its menu check mark in agreement,
    ''' so callers should use them rather than setting either property alone.
    ''' </summary>
    Public Sub ShowTaskManagerBar(ByVal ShowBar As Boolean)
        On Error Resume Next
        pnlTaskManager.Visible = ShowBar
        mnuTaskManagerBar.Checked = ShowBar
    End Sub

    Public Sub ShowQuickStartBar(ByVal ShowBar As Boolean)
        On Error Resume Next
        pnlQuickStart.Visible = ShowBar
        mnuQuickStartBar.Checked = ShowBar
    End Sub

    ''' <summary>
    ''' Here the toggled control is the btnInsert toolbar item rather than a panel.
    ''' </summary>
    Public Sub ShowInsertToolbar(ByVal ShowBar As Boolean)
        On Error Resume Next
        btnInsert.Visible = ShowBar
        mnuViewInsertToolbar.Checked = ShowBar
    End Sub

    ''' <summary>
    ''' Adds one tab labelled with a document title; ImageIndex 0 gives every tab the same image.
    ''' RefreshTabDocuments calls this once per open window in MdiChildren order, so tab positions
    ''' match child indexes.
    ''' </summary>
    Public Sub AddNewItemToDocumentTabList(ByVal RequestedText As String)
        On Error Resume Next

        Dim DocumentTab As New TabPage

        DocumentTab.Text = RequestedText
        DocumentTab.ImageIndex = 0
        tabDocuments.TabPages.Add(DocumentTab)
    End Sub

    ''' <summary>
    ''' Starts the open dialog in the folder stored under the DefaultDir setting, or in My Documents
    ''' when that setting is empty. After OpenDocument returns, the chosen file's folder becomes the
    ''' new default. Cancelling leaves the setting untouched, and any runtime error is passed by
    ''' number to GeneralFileError.
    ''' </summary>
    Public Sub DisplayOpenDialog()
        On Error GoTo ErrorHandler

        ' Clearing the name stops the previous selection from being offered again.
        cdlOpen.FileName = ""

        If (GetSetting("Aurora Web Editor", "Settings", "DefaultDir", "") = "") Then
            cdlOpen.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)
        Else
            cdlOpen.InitialDirectory = GetSetting("Aurora Web Editor", "Settings", "DefaultDir", "")
        End If

        If (cdlOpen.ShowDialog = Windows.Forms.DialogResult.OK) Then
            OpenDocument(cdlOpen.FileName)
        Else
            Exit Sub
        End If

        ' Runs only after OpenDocument returns, so an error raised while opening goes to
        ' ErrorHandler and the folder is not stored.
        SaveSetting("Aurora Web Editor", "Settings", "DefaultDir", ReturnPathFromFile(cdlOpen.FileName))

        Exit Sub

ErrorHandler:
        GeneralFileError(Err.Number)
    End Sub

    ''' <summary>
    ''' Undo and redo act on the active child. Code mode uses the text box's own undo buffer, and
    ''' visual mode sends the DHTML edit control's undo or redo command.
    ''' </summary>
    Public Sub PerformUndo()
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = Me.ActiveMdiChild
        ' Implicit conversion from Form to frmWrite; every command below relies on the active
        ' child being a frmWrite window.
        attachedDocument = ActiveMdiChildObj

        If (attachedDocument.VisualEditing = False) Then
            If (attachedDocument.txtEdit.CanUndo = True) Then
                attachedDocument.txtEdit.Undo()
            End If
        Else
            attachedDocument.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO)
        End If
    End Sub

    Public Sub PerformRedo()
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = Me.ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        If (attachedDocument.VisualEditing = False) Then
            If (attachedDocument.txtEdit.CanRedo = True) Then
                ' A pending redo whose action name is "Delete" is skipped, so in that case redo
                ' does nothing.
                If (attachedDocument.txtEdit.RedoActionName <> "Delete") Then
                    attachedDocument.txtEdit.Redo()
                End If
            End If
        Else
            attachedDocument.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO)
        End If
    End Sub

    ''' <summary>
    ''' Saves to the active document's FilePathLocation; SaveDocument receives whatever that field
    ''' holds, including an empty path for a document that has never been saved.
    ''' </summary>
    Public Sub CallSaveCurrentDocument()
        On Error Resume Next

        Dim attachedDocument As frmWrite
        Dim ActiveMdiChildObj As Form

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        attachedDocument.SaveDocument(attachedDocument.FilePathLocation)
    End Sub

    ''' <summary>
    ''' Delegates to SaveDocumentAs on the active document. InsertGalleryPhoto calls this and then
    ''' reads FilePathLocation to tell whether the user finished the save.
    ''' </summary>
    Public Sub CallSaveCurrentDocumentAs()
        On Error Resume Next

        Dim attachedDocument As frmWrite
        Dim ActiveMdiChildObj As Form

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        attachedDocument.SaveDocumentAs()
    End Sub

    ''' <summary>
    ''' Increments the shared UniqueDocumentNumber and returns the new value, so successive calls
    ''' return 1, 2, 3 when the counter starts at 0. Numbers are not handed out again after windows
    ''' close, because this method only counts upward.
    ''' </summary>
    Public Function ReturnNewAvailableDocumentNumber() As Integer
        On Error Resume Next

        UniqueDocumentNumber = UniqueDocumentNumber + 1
        Return UniqueDocumentNumber
    End Function

    ''' <summary>
    ''' Creates a frmWrite child of this window. A number is taken even when CreateAsBlank is False,
    ''' so a non-blank document still uses one up. With CreateAsBlank True and a returned number of
    ''' 3, the title becomes "Untitled 3".
    ''' </summary>
    Public Sub NewDocument(ByVal CreateAsBlank As Boolean)
        On Error Resume Next

        Dim intNewDocNumber As Integer
        Dim NewForm As frmWrite

        intNewDocNumber = ReturnNewAvailableDocumentNumber()

        NewForm = New frmWrite

        ' MdiParent must be set before Show so the form opens inside this window rather than as a
        ' separate top-level window.
        NewForm.MdiParent = Me

        If (CreateAsBlank = True) Then
            NewForm.Text = "Untitled " & intNewDocNumber
        End If

        NewForm.Show()

        NewForm.UpdateDocumentColourCoding(False)

        ' Any new document makes the document-dependent toolbar and menus available again.
        EnableDisableObjects(True)
    End Sub

    ''' <summary>
    ''' Visual mode opens the DHTML control's own find command; code mode uses the window's
    ''' FindTextInDocument instead.
    ''' </summary>
    Public Sub FindTextInCurrentDocument()
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        If (attachedDocument.VisualEditing = True) Then
            attachedDocument.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_FINDTEXT)
        Else
            attachedDocument.FindTextInDocument(False)
        End If
    End Sub

    ''' <summary>
    ''' DoIndent chooses between indent and outdent. Visual mode sends the matching DHTML command,
    ''' and code mode passes the same flag to IndentCode.
    ''' </summary>
    Public Sub TextIndentOutDent(ByVal DoIndent As Boolean)
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        If (DoIndent = True) Then
            If (attachedDocument.VisualEditing = True) Then
                attachedDocument.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INDENT)
            Else
                attachedDocument.IndentCode(True)
            End If
        Else
            If (attachedDocument.VisualEditing = True) Then
                attachedDocument.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_OUTDENT)
            Else
                attachedDocument.IndentCode(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pastes raw HTML at the visual editor's current selection using late-bound DOM calls.
    ''' document.selection.createRange yields a text range, and pasteHTML replaces its contents, so
    ''' any selected content is overwritten. Every visual-mode insert routine in this file goes
    ''' through here.
    ''' </summary>
    Public Sub InsertHTMLCodeToVisualEditor(ByVal CodeToInsert As String)
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite
        Dim oDocument As System.Object
        Dim oSelection As System.Object
        Dim oTextRange As System.Object

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        oDocument = attachedDocument.DHTMLEdit.DOM
        oSelection = oDocument.selection
        oTextRange = oSelection.createrange
        oTextRange.pasteHTML(CodeToInsert)
    End Sub

    ''' <summary>
    ''' Rebuilds the tab strip from scratch rather than patching it. All pages are cleared, one page
    ''' is added per open child in MdiChildren order, and the tab whose title matches the active
    ''' child's title is selected.
    ''' </summary>
    Public Sub RefreshTabDocuments()
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim LoopCounter As Integer
        Dim CurrenttabDocumentsIndex As Integer

        ' The strip is hidden while pages are cleared and re-added, and is shown again only if at
        ' least one tab and one open document remain.
        tabDocuments.Visible = False
        tabDocuments.TabPages.Clear()

        ActiveMdiChildObj = ActiveMdiChild

        For LoopCounter = 0 To ReturnOpenDocuments() - 1
            AddNewItemToDocumentTabList(MdiChildren(LoopCounter).Text)

            ' Matching is done by title text, so if two windows share a title the later one wins.
            ' With no match the index stays 0 and the first tab is selected.
            If (MdiChildren(LoopCounter).Text = ActiveMdiChildObj.Text) Then
                CurrenttabDocumentsIndex = LoopCounter
            End If
        Next

        If (tabDocuments.TabPages.Count >= 1 And ReturnOpenDocuments() >= 1) Then
            tabDocuments.Visible = True
        Else
            ' With no documents open the strip stays hidden and the document commands are switched
            ' off through EnableDisableObjects(False).
            tabDocuments.Visible = False
            EnableDisableObjects(False)
        End If

        tabDocuments.SelectedIndex = CurrenttabDocumentsIndex
    End Sub

    ''' <summary>
    ''' Sets the enabled state of the eight table-editing menu items. All of them are off in code
    ''' mode. In visual mode, each item follows what the active document's CommandAvailable reports
    ''' for its matching DHTML command.
    ''' </summary>
    Public Sub UpdateTableMenu()
        On Error Resume Next

        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        If (attachedDocument.VisualEditing = False) Then
            mnuTableInsertRow.Enabled = False
            mnuTableInsertColumn.Enabled = False
            mnuTableInsertCell.Enabled = False
            mnuTableDeleteRows.Enabled = False
            mnuTableDeleteColumns.Enabled = False
            mnuTableDeleteCells.Enabled = False
            mnuTableMergeCells.Enabled = False
            mnuTableSplitCell.Enabled = False
        Else
            If (attachedDocument.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTROW) = True) Then
                mnuTableInsertRow.Enabled = True
            Else
                mnuTableInsertRow.Enabled = False
            End If

            If (attachedDocument.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTCOL) = True) Then
                mnuTableInsertColumn.Enabled = True
            Else
                mnuTableInsertColumn.Enabled = False
            End If

            If (attachedDocument.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTCELL) = True) Then
                mnuTableInsertCell.Enabled = True
            Else
                mnuTableInsertCell.Enabled = False
            End If

            If (attachedDocument.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETEROWS) = True) Then
                mnuTableDeleteRows.Enabled = True
            Else
                mnuTableDeleteRows.Enabled = False
            End If

            If (attachedDocument.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETECOLS) = True) Then
                mnuTableDeleteColumns.Enabled = True
            Else
                mnuTableDeleteColumns.Enabled = False
            End If

            If (attachedDocument.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETECELLS) = True) Then
                mnuTableDeleteCells.Enabled = True
            Else
                mnuTableDeleteCells.Enabled = False
            End If

            If (attachedDocument.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_MERGECELLS) = True) Then
                mnuTableMergeCells.Enabled = True
            Else
                mnuTableMergeCells.Enabled = False
            End If

            If (attachedDocument.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SPLITCELL) = True) Then
                mnuTableSplitCell.Enabled = True
            Else
                mnuTableSplitCell.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delegates to the active document's SetPageBackground; no editing-mode check is made here.
    ''' </summary>
    Public Sub LaunchBackgroundProperties()
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        attachedDocument.SetPageBackground()
    End Sub

    ''' <summary>
    ''' In code mode, wraps the text box's selection in a font tag built by hand from the font
    ''' dialog's choices. In visual mode, hands off to the DHTML control's font command.
    ''' </summary>
    Public Sub FormatFont()
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite
        Dim fontTagOpening, fontTagOpeningStyle, fontTagClosingStyle As String

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        fontTagOpening = ""
        fontTagOpeningStyle = ""
        fontTagClosingStyle = ""

        If (attachedDocument.VisualEditing = False) Then
            If (attachedDocument.cdlFont.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                fontTagOpening = "<font"

                ' The opening tag is built attribute by attribute; choosing Arial, for example,
                ' gives <font face="Arial" before the size and colour are appended.
                If (attachedDocument.cdlFont.Font.Name <> "") Then
                    fontTagOpening = fontTagOpening & " face=" & Chr(34) & attachedDocument.cdlFont.Font.Name & Chr(34)
                End If

                If (attachedDocument.cdlFont.Font.Size <> "") Then
                    ' Int truncates the point size, so 10.5 reaches ReturnFontSize as 10, and the
                    ' text it returns is appended unchanged.
                    fontTagOpening = fontTagOpening & Code_Procedures.ReturnFontSize(Int(attachedDocument.cdlFont.Font.Size))
                End If

                If (attachedDocument.cdlFont.Font.Size <> "") Then
                    ' ColorTranslator.ToHtml returns a name for named colours and #RRGGBB
                    ' otherwise; with LCase, a colour built from RGB 255,0,0 is written as
                    ' #ff0000.
                    fontTagOpening = fontTagOpening & " color=" & Chr(34) & LCase(System.Drawing.ColorTranslator.ToHtml(attachedDocument.cdlFont.Color)) & Chr(34)
                End If

                If (attachedDocument.cdlFont.Font.Bold = True) Then
                    ' Style tags build up in a fixed order (bold, italic, underline, strike), so
                    ' bold plus italic opens with <b><i> inside the font tag.
                    fontTagOpeningStyle = fontTagOpeningStyle & "<b>"
                    fontTagClosingStyle = fontTagClosingStyle & "</b>"
                End If

                If (attachedDocument.cdlFont.Font.Italic = True) Then
                    fontTagOpeningStyle = fontTagOpeningStyle & "<i>"
                    fontTagClosingStyle = fontTagClosingStyle & "</i>"
                End If

                If (attachedDocument.cdlFont.Font.Underline = True) Then
                    fontTagOpeningStyle = fontTagOpeningStyle & "<u>"
                    fontTagClosingStyle = fontTagClosingStyle & "</u>"
                End If

                If (attachedDocument.cdlFont.Font.Strikeout = True) Then
                    fontTagOpeningStyle = fontTagOpeningStyle & "<strike>"
                    fontTagClosingStyle = fontTagClosingStyle & "</strike>"
                End If

                ' The selection is replaced by the assembled markup, and the whole document is
                ' recoloured so the new tags pick up syntax colouring.
                attachedDocument.txtEdit.SelectedText = fontTagOpening & ">" & fontTagOpeningStyle & attachedDocument.txtEdit.SelectedText & fontTagClosingStyle & "</font>"
                attachedDocument.UpdateDocumentColourCoding(False)
            End If
        Else
            attachedDocument.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_FONT)
        End If
    End Sub

    ''' <summary>
    ''' Shows the image dialog and inserts its ImageCode into whichever editing mode is active; an
    ''' empty ImageCode inserts nothing.
    ''' </summary>
    Public Sub InsertImage()
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        'if the document has been saved, load the
        'filename of the document into the form object

        Dim NewMedia As New frmInsImage

        If (attachedDocument.FilePathLocation <> "") Then
            NewMedia.ParentDocumentFileName = attachedDocument.FilePathLocation
        End If

        NewMedia.ShowDialog(Me)

        If (NewMedia.ImageCode <> "") Then
            If (attachedDocument.VisualEditing = False) Then
                attachedDocument.txtEdit.SelectedText = NewMedia.ImageCode
                attachedDocument.UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(NewMedia.ImageCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts an img tag for a gallery file. When CopyFileToDocumentLocation is True and the file
    ''' exists, it is copied beside the saved webpage and referenced by its bare name. Otherwise the
    ''' tag points at RequestedFileName as given.
    ''' </summary>
    Public Sub InsertGalleryPhoto(ByVal RequestedFileName As String, ByVal CopyFileToDocumentLocation As Boolean)
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim DocumentLocation, strReference, strInsertCode As String
        Dim attachedDocument As frmWrite, blnDocumentCreated As Boolean

        strReference = RequestedFileName
        blnDocumentCreated = False
        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        If (CopyFileToDocumentLocation = True) Then
            If (CheckIfFileExists(RequestedFileName) = True) Then
                ' An unsaved document has no folder to copy into, so the user is offered Save As
                ' first; declining carries on without saving.
                If (attachedDocument.FilePathLocation = "") Then
                    If (MsgBox("The webpage document you are working on has not yet been saved." & vbNewLine & vbNewLine & "It is recommended that you save your document before inserting an image from the Gallery so that the image can automatically be saved in the same folder as your webpage." & vbNewLine & vbNewLine & "Would you like to save your webpage now?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Aurora Web Editor Gallery") = MsgBoxResult.Yes) Then
                        CallSaveCurrentDocumentAs()

                        ' FilePathLocation is still empty when Save As was cancelled, so the copy
                        ' is skipped and the tag uses the full source path.
                        If (attachedDocument.FilePathLocation = "") Then
                            GoTo SkipDefinedTagDeclaration
                        Else
                            ' Recorded so that, in visual mode, the editor is saved and reloaded
                            ' after the tag is inserted.
                            blnDocumentCreated = True
                        End If
                    End If
                End If
            End If

            DocumentLocation = ReturnPathFromFile(attachedDocument.FilePathLocation)

            If (IO.Directory.Exists(DocumentLocation) = True) Then
                ' The reference becomes a lower-case file name with spaces turned into
                ' underscores; for example, C:\Gallery\My Photo.JPG gives my_photo.jpg. The folder
                ' is joined to this name with no separator added.
                strReference = LCase(Replace(StripFileNamePath(strReference), " ", "_"))

                If (CheckIfFileExists(RequestedFileName) = True) Then
                    ' An existing file with that name in the document folder is kept rather than
                    ' overwritten, and is referenced as it is.
                    If (CheckIfFileExists(DocumentLocation & strReference) = False) Then
                        System.IO.File.Copy(RequestedFileName, DocumentLocation & strReference)
                    End If
                End If

                ' If no file with the new name ended up in the document folder, the tag falls back
                ' to the original full path.
                If (CheckIfFileExists(DocumentLocation & strReference) = False) Then
                    strReference = RequestedFileName
                End If
            End If
        End If

SkipDefinedTagDeclaration:
        'Code to write saved file
        strInsertCode = ""
        strInsertCode = "<img src=" & Chr(34) & strReference & Chr(34) & ">"

        If (attachedDocument.VisualEditing = False) Then
            attachedDocument.txtEdit.SelectedText = strInsertCode
            attachedDocument.UpdateDocumentColourCoding(False)
        Else
            InsertHTMLCodeToVisualEditor(strInsertCode)

            ' Only after a Save As triggered above is the visual editor saved and reopened from
            ' the new path.
            If (blnDocumentCreated = True) Then
                attachedDocument.SaveWYSIWYG(False)
                attachedDocument.OpenWYSIWYG(attachedDocument.FilePathLocation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The colour selector works only in code mode. In visual mode a message points the user to the
    ''' property pages, and nothing is inserted.
    ''' </summary>
    Public Sub InsertColourCode()
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        If (attachedDocument.VisualEditing = True) Then
            MsgBox("The colour code selection tool is only available in the code editing mode." & vbNewLine & vbNewLine & "To change the colour of a webpage or object in the visual editing mode, please open the applicable property page.", MsgBoxStyle.Information, "Colour Selection Tool Not Available in Visual Editing Mode")
        Else
            Dim LaunchColourSelector As New frmColourSelector

            LaunchColourSelector.ShowDialog(Me)

            If (LaunchColourSelector.SelectedColourCode <> "") Then
                attachedDocument.txtEdit.SelectedText = LaunchColourSelector.SelectedColourCode
                attachedDocument.UpdateDocumentColourCoding(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hyperlinks follow the same pattern as images: show the dialog, then insert OutputCode only
    ''' when it is non-empty.
    ''' </summary>
    Public Sub InsertHyperlink()
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        Dim NewMedia As New frmInsHyperlink

        NewMedia.ShowDialog(Me)

        If (NewMedia.OutputCode <> "") Then
            If (attachedDocument.VisualEditing = False) Then
                attachedDocument.txtEdit.SelectedText = NewMedia.OutputCode
                attachedDocument.UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(NewMedia.OutputCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as InsertHyperlink, using the table dialog's OutputCode.
    ''' </summary>
    Public Sub InsertTable()
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        Dim NewMedia As New frmInsTable

        NewMedia.ShowDialog(Me)

        If (NewMedia.OutputCode <> "") Then
            If (attachedDocument.VisualEditing = False) Then
                attachedDocument.txtEdit.SelectedText = NewMedia.OutputCode
                attachedDocument.UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(NewMedia.OutputCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs a table command such as DECMD_INSERTROW on the visual editor. In code mode the request
    ''' is ignored, which matches UpdateTableMenu disabling these items there.
    ''' </summary>
    Public Sub TableModify(ByVal RequestedCommand As DHTMLEDLib.DHTMLEDITCMDID)
        On Error Resume Next

        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        If (attachedDocument.VisualEditing = True) Then
            attachedDocument.DHTMLEdit.ExecCommand(RequestedCommand)
        End If
    End Sub

    ''' <summary>
    ''' Preselects the combo or list box style on the dialog before showing it. Unlike the routines
    ''' above, this and the other form-control inserts below have no On Error handler, so failures
    ''' such as a missing active document are raised to the caller.
    ''' </summary>
    Public Sub InsertFormListSelection(ByVal IsComboBox As Boolean)
        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        Dim NewMedia As New frmInsFormSelectionList

        ' The document path is passed to the dialog only once the page has been saved.
        If (attachedDocument.FilePathLocation <> "") Then
            NewMedia.ParentDocumentFileName = attachedDocument.FilePathLocation
        End If

        If (IsComboBox = True) Then
            NewMedia.optStyleCombo.Checked = True
        Else
            NewMedia.optStyleListBox.Checked = True
        End If

        NewMedia.ShowDialog(Me)

        If (NewMedia.CodeOutput <> "") Then
            If (attachedDocument.VisualEditing = False) Then
                attachedDocument.txtEdit.SelectedText = NewMedia.CodeOutput
                attachedDocument.UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(NewMedia.CodeOutput)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as InsertFormListSelection, for a form button; the dialog's result is read from
    ''' CodeOutput rather than OutputCode.
    ''' </summary>
    Public Sub InsertFormButton()
        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        Dim NewMedia As New frmInsFormButton

        If (attachedDocument.FilePathLocation <> "") Then
            NewMedia.ParentDocumentFileName = attachedDocument.FilePathLocation
        End If

        NewMedia.ShowDialog(Me)

        If (NewMedia.CodeOutput <> "") Then
            If (attachedDocument.VisualEditing = False) Then
                attachedDocument.txtEdit.SelectedText = NewMedia.CodeOutput
                attachedDocument.UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(NewMedia.CodeOutput)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as InsertFormButton, using the form field dialog.
    ''' </summary>
    Public Sub InsertFormField()
        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        Dim NewMedia As New frmInsFormField

        If (attachedDocument.FilePathLocation <> "") Then
            NewMedia.ParentDocumentFileName = attachedDocument.FilePathLocation
        End If

        NewMedia.ShowDialog(Me)

        If (NewMedia.CodeOutput <> "") Then
            If (attachedDocument.VisualEditing = False) Then
                attachedDocument.txtEdit.SelectedText = NewMedia.CodeOutput
                attachedDocument.UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(NewMedia.CodeOutput)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as InsertFormButton, using the check box dialog.
    ''' </summary>
    Public Sub InsertFormCheckBox()
        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        Dim NewMedia As New frmInsFormCheckBox

        If (attachedDocument.FilePathLocation <> "") Then
            NewMedia.ParentDocumentFileName = attachedDocument.FilePathLocation
        End If

        NewMedia.ShowDialog(Me)

        If (NewMedia.CodeOutput <> "") Then
            If (attachedDocument.VisualEditing = False) Then
                attachedDocument.txtEdit.SelectedText = NewMedia.CodeOutput
                attachedDocument.UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(NewMedia.CodeOutput)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as InsertFormButton, using the hidden field dialog.
    ''' </summary>
    Public Sub InsertFormHiddenField()
        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        Dim NewMedia As New frmInsFormHidden

        If (attachedDocument.FilePathLocation <> "") Then
            NewMedia.ParentDocumentFileName = attachedDocument.FilePathLocation
        End If

        NewMedia.ShowDialog(Me)

        If (NewMedia.CodeOutput <> "") Then
            If (attachedDocument.VisualEditing = False) Then
                attachedDocument.txtEdit.SelectedText = NewMedia.CodeOutput
                attachedDocument.UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(NewMedia.CodeOutput)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as InsertFormButton, using the radio button dialog.
    ''' </summary>
    Public Sub InsertFormRadioButton()
        Dim ActiveMdiChildObj As Form
        Dim attachedDocument As frmWrite

        ActiveMdiChildObj = ActiveMdiChild
        attachedDocument = ActiveMdiChildObj

        Dim NewMedia As New frmInsFormRadioButton

        If (attachedDocument.FilePathLocation <> "") Then
            NewMedia.ParentDocumentFileName = attachedDocument.FilePathLocation
        End If

        NewMedia.ShowDialog(Me)

        If (NewMedia.CodeOutput <> "") Then
            If (attachedDocument.VisualEditing = False) Then
                attachedDocument.txtEdit.SelectedText = NewMedia.CodeOutput
                attachedDocument.UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(NewMedia.CodeOutput)
            End If
        End If
    End Sub

End Class
