Imports System.Drawing.Printing
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the template chooser modally and branches on what it reports. ShowDialog blocks until
    ''' frmNew closes, so RequestedTemplate is read only after the user has finished choosing. Under
    ''' On Error Resume Next, any error raised by a statement is skipped and execution continues
    ''' with the next statement.
    ''' </summary>
    Public Sub NewDocumentWindow()
        On Error Resume Next                                           'Enables error catching
        Dim frmNewLoad As New frmNew                                   'Creates a new instance of the frmNew form
        frmNewLoad.ShowDialog(Me)                                      'Loads the frmNew form into which the user selects their template and they click OK and the chosen template determines the path in the new document
        ' Only the exact text "Blank Document" creates an empty page. An empty string means
        ' nothing was chosen. Any other value is treated as the path of a template file and is
        ' handed on unchanged.
        Select Case frmNewLoad.RequestedTemplate                       'Selects the appropriate code to run based upon whether the template selected by the user is a blank page or a defined template
            Case ""                                                    'No action is to be performed if there is no file path - in this case, the form has been closed and no new document needs to be created
            Case "Blank Document"                                      'If the path returned is blank page then a new document containing no code is opened via the NewDocument function with an argument to show the task manager bar on the newly created document
                NewDocument(True)
            Case Else                                                  'Otherwise, a template is selected and the routine to open a template is commenced
                CommenceOpenTemplate(frmNewLoad.RequestedTemplate)
        End Select
        frmNewLoad.Dispose()                                           'Releases the frmNew form once its result has been used
    End Sub
    ''' <summary>
    ''' Asks where the new page should go, then places a copy of the template in that folder under
    ''' the template's own file name. OpenCombinedTemplateFile then builds the page from that copy
    ''' at the path the user chose. ChosenDocumentPath is the user's destination and the file finally
    ''' opened; CopiedTemplatePath is the copied template.
    ''' </summary>
    Public Sub CommenceOpenTemplate(ByVal RequestedCTPTemplate As String)
        On Error Resume Next                                                                   'Enables error catching
        Dim CopiedTemplatePath As String = ""                                                  'Declares the string used as the path of the copied template
        Dim ChosenDocumentPath As String = ""                                                  'Declares the string used as the path of the new document to be opened
        ' The loop repeats the save dialog until the user picks a name that does not yet exist or
        ' gives up. Every exit path other than Exit Do leaves the procedure without copying
        ' anything.
        Do
            If cdlTemplateSave.ShowDialog() = Windows.Forms.DialogResult.OK Then               'If the user chooses not to cancel, then a check is performed to see if the file to be saved to has a filename identical to an existing file
                If CheckIfFileExists(cdlTemplateSave.FileName) = True Then                     'If the file does exist, the user is prompted as to whether or not they wish to provide an alternative filename
                    ' Only a Yes answer keeps the loop going. Both No and Cancel fall through to
                    ' the Else branch and abandon the whole operation.
                    If MsgBox("A webpage already exists with that name." & vbNewLine & vbNewLine & "The Aurora Web Editor will not over-write an existing file with a new document created from a template to prevent accidental loss of your work. Please choose an alternative file name or delete the existing file before you try again." & vbNewLine & vbNewLine & "Would you like to choose an alternative file name?", CType(MsgBoxStyle.YesNoCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, MsgBoxStyle), "File Already Exists") = MsgBoxResult.Yes Then
                        'If the user elects to provide an alternative filename, then the loop is repeated so that another file can be selected (and they are again warned if the file also already exists, until either they decide to cancel or choose a new file title which does not already exist
                    Else                    'Otherwise, the file name is cleared, the procedure is exited and nothing is done
                        ' The name is cleared before leaving so that the next time the shared save
                        ' dialog appears it does not start with the rejected name.
                        cdlTemplateSave.FileName = ""
                        Exit Sub
                    End If
                Else                               'Otherwise (if the file does not already exist) the filename the new template is to be saved as is collected into the string ChosenDocumentPath
                    ChosenDocumentPath = cdlTemplateSave.FileName
                    Exit Do                        'The loop is escaped as a document with a unique file name has been chosen and the information needed by the procedure has been retrieved
                End If
            Else                                   'Otherwise the template is not opened and this procedure is exited
                Exit Sub
            End If
        Loop
        ' The dialog is shared with later calls, so the chosen name is cleared here once it has
        ' been copied into ChosenDocumentPath.
        cdlTemplateSave.FileName = ""                                                          'The file name in the file selection box is cleared
        CopiedTemplatePath = (ReturnPathFromFile(ChosenDocumentPath) & StripFileNamePath(RequestedCTPTemplate))                 'The path of the new CDW document is established, taking the folder path from what the user entered as the path of the new file and adding to it the name of the template the user selected
        ' With overwrite set to False, CopyFile raises an error if a file with the template's name
        ' already sits in the destination folder. Under On Error Resume Next that error is skipped
        ' and execution reaches the check below.
        My.Computer.FileSystem.CopyFile(RequestedCTPTemplate, CopiedTemplatePath, False)   'The CTP template selected is copied to be under the name of the new CDW document but in the same directory as that of the new document
        ' The page is opened only when the combining step reports True. Otherwise the procedure
        ' ends without opening anything.
        If OpenCombinedTemplateFile(CopiedTemplatePath, ChosenDocumentPath) = True Then    'If the template is opened correctly the new document under its new name is opened
            OpenDocument(ChosenDocumentPath)
        End If
    End Sub
    ''' <summary>
    ''' A single flag drives every document-dependent command, so callers pass True when a document
    ''' is available and False when none is. Toolbar buttons and the file-related menu items are
    ''' greyed out or restored.
    ''' </summary>
    Sub EnableDisableObjects(ByVal EnableStatus As Boolean)
        'This procedure enables or disables objects on the main form, depending on the status indicated by the boolean EnableStatus
        'Toolbar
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
        cboFont.Enabled = EnableStatus
        cboFontSize.Enabled = EnableStatus
        btnBold.Enabled = EnableStatus
        btnItalic.Enabled = EnableStatus
        btnUnderline.Enabled = EnableStatus
        btnListBullet.Enabled = EnableStatus
        btnListNumbered.Enabled = EnableStatus
        btnAlignLeft.Enabled = EnableStatus
        btnCentre.Enabled = EnableStatus
        btnRight.Enabled = EnableStatus
        btnIndent.Enabled = EnableStatus
        btnOutdent.Enabled = EnableStatus
        btnInsertImage.Enabled = EnableStatus
        btnInsertHyperlink.Enabled = EnableStatus
        btnInsertTable.Enabled = EnableStatus
        btnInsertHorizontalRule.Enabled = EnableStatus
        btnInsertLineBreak.Enabled = EnableStatus
        btnInsertDateTime.Enabled = EnableStatus
        btnInsertBgSound.Enabled = EnableStatus
        btnInsertCodeComment.Enabled = EnableStatus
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
        'Regular Menu
        mnuSave.Enabled = EnableStatus
        mnuSaveAs.Enabled = EnableStatus
        mnuPreviewInBrowser.Enabled = EnableStatus
        mnuPageBackground.Enabled = EnableStatus
        mnuPageSetup.Enabled = EnableStatus
        mnuPrintPreview.Enabled = EnableStatus
        mnuPrint.Enabled = EnableStatus
        mnuCloseDocument.Enabled = EnableStatus
        ' Unlike the items above, whole top-level menus are hidden rather than disabled. With
        ' False, Edit, View, Insert, Format, Table, Tools and Window disappear from the menu bar
        ' instead of being greyed out.
        mnuEdit.Visible = EnableStatus
        mnuView.Visible = EnableStatus
        mnuInsert.Visible = EnableStatus
        mnuFormat.Visible = EnableStatus
        mnuTable.Visible = EnableStatus
        mnuTools.Visible = EnableStatus
        mnuWindow.Visible = EnableStatus

    End Sub
    ''' <summary>
    ''' Sets the panel's visibility and its menu item's check mark from the same argument, so the
    ''' View menu always reflects whether the bar is shown. The two procedures below follow the same
    ''' pattern for their bars.
    ''' </summary>
    Public Sub ShowTaskManagerBar(ByVal ShowBar As Boolean)
        On Error Resume Next                                   'Enables error catching
        Me.pnlTaskManager.Visible = ShowBar                   'Displays the Task Manager toolbar
        Me.mnuTaskManagerBar.Checked = ShowBar                 'Checks the Task Manager Toolbar menu item
    End Sub
    Public Sub ShowQuickStartBar(ByVal ShowBar As Boolean)
        On Error Resume Next                                   'Enables error catching
        Me.pnlQuickStart.Visible = ShowBar
        Me.mnuQuickStartBar.Checked = ShowBar
    End Sub
    Public Sub ShowInsertToolbar(ByVal ShowBar As Boolean)
        On Error Resume Next                                   'Enables error catching
        Me.tbrInsertItems.Visible = ShowBar
        Me.mnuViewInsertToolbar.Checked = ShowBar
    End Sub
    ''' <summary>
    ''' Adds a tab captioned with the given text, using image 0 from the tab control's image list.
    ''' The new tab stores no reference to any document window; only its text and position identify
    ''' it.
    ''' </summary>
    Public Sub AddNewItemToDocumentTabList(ByVal RequestedText As String)
        On Error Resume Next
        Dim NewTabItem As New TabPage
        NewTabItem.Text = RequestedText
        NewTabItem.ImageIndex = 0
        Me.tabDocuments.TabPages.Add(NewTabItem)
    End Sub
    ''' <summary>
    ''' Opens a file the user picks, starting in the folder remembered from the last successful
    ''' pick. The folder is stored with GetSetting and SaveSetting under the application name
    ''' "Aurora Web Editor" and section "Settings". Any run-time error jumps to OpenError, including
    ''' one raised inside OpenDocument, and that jump skips saving the folder.
    ''' </summary>
    Public Sub DisplayOpenDialog()
        On Error GoTo OpenError
        cdlOpen.FileName = ""  'Clears the file path from the open file dialog
        ' An empty or missing DefaultDir value means no folder has been remembered yet. In that
        ' case the dialog starts in the user's Personal (My Documents) folder.
        If GetSetting("Aurora Web Editor", "Settings", "DefaultDir", "") = "" Then   'Determines if a default directory has been configured for opening documents
            cdlOpen.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal) 'If no default directory is set, the directory is set to the user's My Documents folder
        Else  'If a default directory is set, it is collected from the system registry and is set to the initial directory of the dialog box
            cdlOpen.InitialDirectory = GetSetting("Aurora Web Editor", "Settings", "DefaultDir", "")
        End If
        If cdlOpen.ShowDialog = Windows.Forms.DialogResult.OK Then  'Displays the file selection dialog
            'Opens the selected file 
            OpenDocument(cdlOpen.FileName)
        Else
            ' Cancelling leaves the remembered folder unchanged because the SaveSetting call below
            ' is never reached.
            Exit Sub    'If the user cancels the file open dialog no action is taken
        End If
        'After the attempt to open the file, the default directory is saved into the system registry from the name of file selected by the user
        SaveSetting("Aurora Web Editor", "Settings", "DefaultDir", ReturnPathFromFile(cdlOpen.FileName))
        ' This Exit Sub keeps the normal path from falling through into the OpenError handler.
        Exit Sub    'Code terminates after the setting is saved
OpenError:  'Catches any errors encountered 
        ' The error number is passed to GeneralFileError, which decides how the failure is
        ' reported.
        GeneralFileError(Err.Number)
    End Sub
    ''' <summary>
    ''' Undo is carried out by the active document window. When no MDI child is active, or the
    ''' active child is not a frmWrite, TargetDocument is Nothing or the conversion fails. The
    ''' resulting error is skipped, so the command silently does nothing. The redo and save
    ''' procedures below behave the same way.
    ''' </summary>
    Public Sub PerformUndo()
        On Error Resume Next
        Dim TargetDocument As frmWrite = Me.ActiveMdiChild
        TargetDocument.PerformUndo()
    End Sub
    Public Sub PerformRedo()
        On Error Resume Next
        Dim TargetDocument As frmWrite = Me.ActiveMdiChild
        TargetDocument.PerformRedo()
    End Sub
    ''' <summary>
    ''' Saves the active window to the path that window already holds in FilePathLocation. What
    ''' happens when that path is empty is decided inside SaveDocument.
    ''' </summary>
    Public Sub CallSaveCurrentDocument()
        On Error Resume Next
        Dim TargetDocument As frmWrite = Me.ActiveMdiChild
        TargetDocument.SaveDocument(TargetDocument.FilePathLocation)
    End Sub
    ''' <summary>
    ''' Choosing the new file name is left entirely to the document window itself.
    ''' </summary>
    Public Sub CallSaveCurrentDocumentAs()
        On Error Resume Next
        Dim TargetDocument As frmWrite = Me.ActiveMdiChild
        TargetDocument.SaveDocumentAs()
    End Sub
    ''' <summary>
    ''' Each call adds one to the form-level counter UniqueDocumentNumber and returns the new value.
    ''' Because nothing here decrements it, each call returns a new number. For example, if the
    ''' counter stands at 3, two calls return 4 and then 5.
    ''' </summary>
    Public Function ReturnNewAvailableDocumentNumber() As Integer
        On Error Resume Next
        UniqueDocumentNumber += 1
        Return (UniqueDocumentNumber)
    End Function
End Class
