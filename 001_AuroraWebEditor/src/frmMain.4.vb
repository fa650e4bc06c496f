Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The main MDI window of the web page editor, which passes toolbar and menu actions to the
    ''' active child document, a frmWrite. Most actions first check that child's VisualEditing flag.
    ''' In visual mode they run a DHTMLEdit command or send HTML to AddCodetoVisualEditor. In code
    ''' mode they rewrite the selection in txtEdit and then refresh the colour coding. Insert
    ''' actions show a modal dialog owned by this form and read back its output property, where an
    ''' empty string means nothing is inserted. Most methods start with On Error Resume Next, so a
    ''' failing step, such as there being no active child, is skipped silently.
    ''' </summary>
    Private StateValue As Integer

    'The page-title box's flags, held as "True"/"False" text and read through CBool
    Private DocumentTitleLocked As String = CStr(False)
    Private DocumentTitleIsEditing As String = CStr(False)

    'The HTML Help API that opens the program's help file on a topic
    Private Declare Function HtmlHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
    Private Const HH_DISPLAY_TOPIC As Integer = &H0
#Region "Windows Form Designer generated code "
#End Region

#Region "Code"
    ''
    'Creates a new document
    ''
    Public Sub NewDocument(ByVal CreateAsBlank As Boolean)

        On Error Resume Next

        Dim RequestedFileFormat As Integer
        Dim CreateDocument As frmWrite

        ' The returned number only appears in the caption of a blank document; for example, a
        ' return of 3 gives "Untitled 3".
        RequestedFileFormat = ReturnNewAvailableDocumentNumber
        CreateDocument = New frmWrite

        With CreateDocument
            .MdiParent = Me
            ' When CreateAsBlank is False the caption is not set here, so it keeps the form's
            ' default until the caller sets it.
            If CreateAsBlank = True Then
                .Text = "Untitled " & RequestedFileFormat
            End If
            .Show()
            ' Colour coding runs after Show, once the child form exists as a visible MDI child.
            .UpdateDocumentColourCoding(False)
        End With

        ' Opening a document turns the document-dependent controls back on; RefreshTabDocuments
        ' turns them off again when no documents remain.
        EnableDisableObjects(True)

    End Sub

    Public Sub UpdateWebpageTitle()

        On Error Resume Next

        ' DocumentTitleIsEditing stays True while the title is written, and both title flags are
        ' cleared afterwards, even in code mode where nothing is written.
        DocumentTitleIsEditing = True
        With CType(ActiveMdiChild, frmWrite)
            If .VisualEditing = True Then
                .DHTMLEdit.Focus()
                ' The extra parentheses pass the text as a plain value, so SetDocumentTitle cannot
                ' write back into the toolbar box.
                .SetDocumentTitle((tooltxtWebpageTitle.Text))
            End If
            DocumentTitleLocked = False
            DocumentTitleIsEditing = False
        End With

    End Sub

    Public Sub FindTextInCurrentDocument()

        On Error Resume Next

        With CType(ActiveMdiChild, frmWrite)
            If .VisualEditing = True Then
                ' Visual mode uses the editing control's own find command; code mode uses the
                ' document's text search with False as its argument.
                .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_FINDTEXT)
            Else
                .FindTextInDocument(False)
            End If
        End With

    End Sub

    Public Sub TextIndentOutDent(ByVal DoIndent As Boolean)

        On Error Resume Next

        ' The same pattern serves both directions: DoIndent chooses indent or outdent, and
        ' VisualEditing chooses the editing control's command or IndentCode on the source text.
        With CType(ActiveMdiChild, frmWrite)
            If DoIndent = True Then
                If .VisualEditing = True Then
                    .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INDENT)
                Else
                    .IndentCode(True)
                End If
            Else
                If .VisualEditing = True Then
                    .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_OUTDENT)
                Else
                    .IndentCode(False)
                End If
            End If
        End With

    End Sub

    Public Sub InsertHTMLCodeToVisualEditor(ByVal CodeToInsert As String)

        On Error Resume Next

        ' Every insert method below routes its HTML through this call when the active document is
        ' in visual mode.
        With CType(ActiveMdiChild, frmWrite)
            .AddCodetoVisualEditor(CodeToInsert)
        End With

    End Sub

    Public Sub RefreshTabDocuments()

        On Error Resume Next

        Dim DocCount, CurrentDocIndex As Integer

        ' The tab strip is hidden while it is rebuilt and shown again only if at least one tab was
        ' added.
        tabDocuments.Visible = False
        tabDocuments.TabPages.Clear()

        With ActiveMdiChild

            ' Loops over the indexes 0 to the open-document count minus 1, adding one tab per MDI
            ' child whose text is that child's caption.
            For DocCount = 0 To ReturnOpenDocuments() - 1

                ' Add each document name to the task bar individually.
                AddNewItemToDocumentTabList((MdiChildren(DocCount).Text))

                If MdiChildren(DocCount).Text = .Text Then
                    CurrentDocIndex = DocCount
                End If

            Next DocCount

            ' Both conditions are evaluated because And does not short-circuit; if either count is
            ' zero, the strip stays hidden and the document controls are disabled.
            If tabDocuments.TabPages.Count >= 1 And ReturnOpenDocuments >= 1 Then
                tabDocuments.Visible = True
            Else
                tabDocuments.Visible = False
                EnableDisableObjects(False)
            End If            'Actions to take if no docs are found to display.
            ' This selects the tab of the active document, whose index was recorded in the loop
            ' above.
            tabDocuments.SelectedIndex = CurrentDocIndex

        End With

    End Sub

    Public Sub UpdateTableMenu()

        On Error Resume Next

        On Error Resume Next

        With CType(ActiveMdiChild, frmWrite)

            ' In code mode every table command is disabled, because table editing is only carried
            ' out through the visual editing control.
            If .VisualEditing = False Then
                mnuTableInsertRow.Enabled = False
                mnuTableInsertColumn.Enabled = False
                mnuTableInsertCell.Enabled = False
                mnuTableDeleteRows.Enabled = False
                mnuTableDeleteColumns.Enabled = False
                mnuTableDeleteCells.Enabled = False
                mnuTableMergeCells.Enabled = False
                mnuTableSplitCell.Enabled = False
            Else

                ' In visual mode each item's Enabled value simply follows whether the control
                ' reports that command as available at the current selection; each If/Else below
                ' repeats this for one command.
                If .CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTROW) = True Then
                    mnuTableInsertRow.Enabled = True
                Else
                    mnuTableInsertRow.Enabled = False
                End If

                If .CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTCOL) = True Then
                    mnuTableInsertColumn.Enabled = True
                Else
                    mnuTableInsertColumn.Enabled = False
                End If

                If .CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTCELL) = True Then
                    mnuTableInsertCell.Enabled = True
                Else
                    mnuTableInsertCell.Enabled = False
                End If

                If .CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETEROWS) = True Then
                    mnuTableDeleteRows.Enabled = True
                Else
                    mnuTableDeleteRows.Enabled = False
                End If

                If .CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETECOLS) = True Then
                    mnuTableDeleteColumns.Enabled = True
                Else
                    mnuTableDeleteColumns.Enabled = False
                End If

                If .CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETECELLS) = True Then
                    mnuTableDeleteCells.Enabled = True
                Else
                    mnuTableDeleteCells.Enabled = False
                End If

                If .CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_MERGECELLS) = True Then
                    mnuTableMergeCells.Enabled = True
                Else
                    mnuTableMergeCells.Enabled = False
                End If

                If .CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SPLITCELL) = True Then
                    mnuTableSplitCell.Enabled = True
                Else
                    mnuTableSplitCell.Enabled = False
                End If

            End If

        End With

    End Sub

    Public Sub LaunchHelp()

        On Error Resume Next

        Dim Ret As Integer
        Dim HTMLHelpFileName As String
        Dim ReturnHandle As New IntPtr

        ReturnHandle = Me.Handle

        ' The help path is the executable's folder plus the compiled help file name, followed by
        ' "::" and the topic path inside that file, which is the HTML Help way of naming a topic
        ' within a .chm.
        HTMLHelpFileName = ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location) & "Aurora Web Editor.chm::topics/index.html"
        ' HH_DISPLAY_TOPIC opens the help viewer on that topic, owned by this window's handle; the
        ' return value is not checked.
        Ret = HtmlHelp(ReturnHandle.ToInt32(), HTMLHelpFileName, HH_DISPLAY_TOPIC, 0)

    End Sub

    Public Sub LaunchHelpTutorials()

        On Error Resume Next

        Dim Ret As Integer
        Dim HTMLHelpFileName As String
        Dim ReturnHandle As New IntPtr

        ReturnHandle = Me.Handle

        ' Same as LaunchHelp, but opens the first tutorial topic instead of the index.
        HTMLHelpFileName = ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location) & "Aurora Web Editor.chm::topics/tutorial_ch01_welcome.html"
        Ret = HtmlHelp(ReturnHandle.ToInt32(), HTMLHelpFileName, HH_DISPLAY_TOPIC, 0)

    End Sub

    Public Sub LaunchBackgroundProperties()

        On Error Resume Next

        With CType(ActiveMdiChild, frmWrite)
            ' Page background settings are handled entirely by the child document.
            .SetPageBackground()
        End With

    End Sub

    Public Sub FormatFont()

        On Error Resume Next

        ' BeginElement collects the opening font tag's attributes, StrikeThroughElement collects
        ' the style opening tags, and EndElement collects their closing tags; they are joined
        ' around the selection at the end.
        Dim BeginElement As String
        Dim EndElement As String
        Dim StrikeThroughElement As String

        With CType(ActiveMdiChild, frmWrite)
            BeginElement = ""
            StrikeThroughElement = ""
            EndElement = ""

            If .VisualEditing = False Then
                ' Cancelling the font dialog leaves the empty Then branch, so the text is not
                ' changed.
                If Not .cdlFont.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Else
                    BeginElement = "<font"
                    If .cdlFont.Font.Name <> "" Then
                        ' The font face is quoted as an attribute, for example face="Arial".
                        BeginElement = BeginElement & " face=""" & .cdlFont.Font.Name & """"
                    End If
                    If Not .cdlFont.Font.Size = "" Then
                        ' Int truncates the point size before ReturnFontSize converts it, so 10.5
                        ' becomes 10.
                        BeginElement = BeginElement & ReturnFontSize(Int(.cdlFont.Font.Size))
                    End If
                    If .cdlFont.Color <> System.Drawing.SystemColors.ControlText Then
                        ' ColorTranslator.ToHtml gives either a colour name or a #RRGGBB value,
                        ' and LCase lowers it, so a red choice becomes color="red".
                        BeginElement = BeginElement & " color=""" & LCase(System.Drawing.ColorTranslator.ToHtml(.cdlFont.Color)) & """"
                    End If
                    If .cdlFont.Font.Bold Then
                        StrikeThroughElement = StrikeThroughElement & "<b>"
                        EndElement = "</b>" & EndElement
                    End If
                    If .cdlFont.Font.Italic Then
                        StrikeThroughElement = StrikeThroughElement & "<i>"
                        EndElement = "</i>" & EndElement
                    End If
                    If .cdlFont.Font.Underline Then
                        StrikeThroughElement = StrikeThroughElement & "<u>"
                        EndElement = "</u>" & EndElement
                    End If
                    If .cdlFont.Font.Strikeout Then
                        StrikeThroughElement = StrikeThroughElement & "<strike>"
                        EndElement = "</strike>" & EndElement
                    End If
                    ' Worked example: Arial with bold only and the selection "Hi" gives <font
                    ' face="Arial"…> then <b>Hi</b></font>, and this replaces the selection.
                    .txtEdit.SelectedText = BeginElement & ">" & StrikeThroughElement & .txtEdit.SelectedText & EndElement & "</font>"
                    .UpdateDocumentColourCoding(False)
                End If
            Else
                ' In visual mode the control shows its own font dialog and applies the result
                ' itself.
                .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_FONT)
            End If
        End With

    End Sub

    Public Sub InsertImage()

        On Error Resume Next
        Dim InsNewImage As New frmInsImage

        With CType(ActiveMdiChild, frmWrite)
            ' The document's file location is handed to the dialog only when FilePathLocation is
            ' non-empty; otherwise the dialog keeps its own default.
            If .FilePathLocation <> "" Then
                InsNewImage.ParentDocumentFileName = .FilePathLocation
            End If
            InsNewImage.ShowDialog(Me)
            ' An empty ImageCode, for example after the dialog is cancelled, inserts nothing in
            ' either mode.
            If InsNewImage.ImageCode <> "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsNewImage.ImageCode
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsNewImage.ImageCode)
                End If
            End If
        End With

    End Sub

    Public Sub InsertHorizontalRule()

        On Error Resume Next
        Dim InsHRule As New frmInsHorizontalRule

        With CType(ActiveMdiChild, frmWrite)
            InsHRule.ShowDialog(Me)
            ' The horizontal rule dialog needs no document path; the rest follows the same insert
            ' pattern as InsertImage.
            If InsHRule.OutputCode <> "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsHRule.OutputCode
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsHRule.OutputCode)
                End If
            End If
        End With

    End Sub

    Public Sub InsertGalleryPhoto(ByVal RequestedFileName As String, ByVal CopyFileToDocumentLocation As Boolean)

        On Error Resume Next

        With CType(ActiveMdiChild, frmWrite)
            ' All of the photo handling happens in the child document; the third argument is
            ' always False from this entry point.
            .InsertGalleryPhotoCompleteRequest(RequestedFileName, CopyFileToDocumentLocation, False)
        End With

    End Sub

    Public Sub InsertColourCode()

        On Error Resume Next
        Dim NewColourDialog As frmColourSelector

        With CType(ActiveMdiChild, frmWrite)

            ' The colour picker writes a code into the source text, so in visual mode only an
            ' information message is shown and nothing is inserted.
            If .VisualEditing = True Then
                MsgBox("The colour code selection tool is only available in the code editing mode." & vbCrLf & vbCrLf & "To change the colour of a webpage or object in the visual editing mode, please open the applicable property page.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Colour Selection Tool Not Available in Visual Editing Mode")
            Else
                NewColourDialog = New frmColourSelector
                NewColourDialog.ShowDialog(Me)
                ' An empty SelectedColourCode means no colour was chosen, and the selection is
                ' left alone.
                If Not NewColourDialog.SelectedColourCode = "" Then
                    .txtEdit.SelectedText = NewColourDialog.SelectedColourCode
                    .UpdateDocumentColourCoding(False)
                End If
            End If
        End With

    End Sub

    Public Sub InsertHyperlink()

        On Error Resume Next
        Dim InsHyperlink As New frmInsHyperlink

        With CType(ActiveMdiChild, frmWrite)
            InsHyperlink.ShowDialog(Me)
            If InsHyperlink.OutputCode <> "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsHyperlink.OutputCode
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsHyperlink.OutputCode)
                End If
            End If
        End With

    End Sub

    Public Sub InsertTable()

        On Error Resume Next
        Dim InsTable As New frmInsTable

        With CType(ActiveMdiChild, frmWrite)
            InsTable.ShowDialog(Me)
            ' The table HTML comes entirely from the dialog; in code mode it replaces the current
            ' selection.
            If InsTable.OutputCode <> "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsTable.OutputCode
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsTable.OutputCode)
                End If
            End If
        End With

    End Sub

    Public Sub TableModify(ByVal RequestedCommand As DHTMLEDLib.DHTMLEDITCMDID)

        On Error Resume Next

        With CType(ActiveMdiChild, frmWrite)
            ' Table commands given in code mode are ignored without any message.
            If .VisualEditing = True Then
                .DHTMLEdit.ExecCommand(RequestedCommand)
            End If
        End With

    End Sub

    Public Sub InsertFormListSelection(ByVal IsComboBox As Boolean)
        ' This method and the other form-field inserters below have no On Error Resume Next, so an
        ' error here, such as there being no active document, reaches the caller instead of being
        ' skipped.
        Dim InsFormList As New frmInsFormSelectionList

        With CType(ActiveMdiChild, frmWrite)
            If Not .FilePathLocation = "" Then
                InsFormList.ParentDocumentFileName = .FilePathLocation
            End If
            ' Presets the dialog's style choice to a combo box or to a list box before it is
            ' shown.
            If IsComboBox Then
                InsFormList.optStyleCombo.Checked = True
            Else
                InsFormList.optStyleListBox.Checked = True
            End If
            InsFormList.ShowDialog(Me)
            If Not InsFormList.CodeOutput = "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsFormList.CodeOutput
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsFormList.CodeOutput)
                End If
            End If
        End With

    End Sub

    Public Sub InsertFormButton()

        Dim InsFormButton As New frmInsFormButton

        With CType(ActiveMdiChild, frmWrite)

            If Not .FilePathLocation = "" Then
                InsFormButton.ParentDocumentFileName = .FilePathLocation
            End If
            InsFormButton.ShowDialog(Me)
            ' Same insert pattern as the list dialog: an empty CodeOutput inserts nothing, and
            ' otherwise the selection or visual editor receives the code.
            If Not InsFormButton.CodeOutput = "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsFormButton.CodeOutput
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsFormButton.CodeOutput)
                End If
            End If
        End With

    End Sub

    Public Sub InsertFormField()

        Dim InsFormEditBox As New frmInsFormField

        With CType(ActiveMdiChild, frmWrite)
            If Not .FilePathLocation = "" Then
                InsFormEditBox.ParentDocumentFileName = .FilePathLocation
            End If
            InsFormEditBox.ShowDialog(Me)
            If Not InsFormEditBox.CodeOutput = "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsFormEditBox.CodeOutput
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsFormEditBox.CodeOutput)
                End If
            End If
        End With

    End Sub

    Public Sub InsertFormCheckBox()

        Dim InsNewCheckBox As New frmInsFormCheckBox

        With CType(ActiveMdiChild, frmWrite)
            If Not .FilePathLocation = "" Then
                InsNewCheckBox.ParentDocumentFileName = .FilePathLocation
            End If
            InsNewCheckBox.ShowDialog(Me)
            If Not InsNewCheckBox.CodeOutput = "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsNewCheckBox.CodeOutput
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsNewCheckBox.CodeOutput)
                End If
            End If
        End With

    End Sub

    Public Sub InsertFormHiddenField()

        Dim InsNewHiddenField As New frmInsFormHidden

        With CType(ActiveMdiChild, frmWrite)
            If Not .FilePathLocation = "" Then
                InsNewHiddenField.ParentDocumentFileName = .FilePathLocation
            End If
            InsNewHiddenField.ShowDialog(Me)
            ' A hidden field follows the same pattern; the code is inserted even though nothing
            ' shows in the visual view.
            If Not InsNewHiddenField.CodeOutput = "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsNewHiddenField.CodeOutput
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsNewHiddenField.CodeOutput)
                End If
            End If
        End With

    End Sub

    Public Sub InsertFormRadioButton()

        Dim InsNewRadioButton As New frmInsFormRadioButton

        With CType(ActiveMdiChild, frmWrite)

            If Not .FilePathLocation = "" Then
                InsNewRadioButton.ParentDocumentFileName = .FilePathLocation
            End If
            InsNewRadioButton.ShowDialog(Me)
            If Not InsNewRadioButton.CodeOutput = "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsNewRadioButton.CodeOutput
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsNewRadioButton.CodeOutput)
                End If
            End If
        End With

    End Sub

    Public Sub InsertFormTextArea()

        Dim InsNewTextArea As New frmInsFormTextArea

        With CType(ActiveMdiChild, frmWrite)
            If Not .FilePathLocation = "" Then
                InsNewTextArea.ParentDocumentFileName = .FilePathLocation
            End If
            InsNewTextArea.ShowDialog(Me)
            If Not InsNewTextArea.CodeOutput = "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsNewTextArea.CodeOutput
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsNewTextArea.CodeOutput)
                End If
            End If
        End With

    End Sub

    Public Sub InsertFormTextBox()

        Dim InsNewTextField As New frmInsFormTextBox

        With CType(ActiveMdiChild, frmWrite)
            If Not .FilePathLocation = "" Then
                InsNewTextField.ParentDocumentFileName = .FilePathLocation
            End If
            InsNewTextField.ShowDialog(Me)
            If Not InsNewTextField.CodeOutput = "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsNewTextField.CodeOutput
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsNewTextField.CodeOutput)
                End If
            End If
        End With

    End Sub

    Public Sub InsertBackgroundSound()

        On Error Resume Next
        Dim InsNewBackgroundSound As New frmInsBackgroundSound

        With CType(ActiveMdiChild, frmWrite)
            If Not .FilePathLocation = "" Then
                InsNewBackgroundSound.ParentDocumentFileName = .FilePathLocation
            End If
            InsNewBackgroundSound.ShowDialog(Me)
            ' The background sound dialog reports through OutputCode rather than CodeOutput.
            If Not InsNewBackgroundSound.OutputCode = "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsNewBackgroundSound.OutputCode
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsNewBackgroundSound.OutputCode)
                End If
            End If
        End With

    End Sub

    Public Sub InsertDateTime()

        On Error Resume Next

        With CType(ActiveMdiChild, frmWrite)
            If .VisualEditing = False Then
                ' With Option Strict Off the current date and time are turned into text using the
                ' current culture's general date format.
                .txtEdit.SelectedText = Date.Now
                .UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(Date.Now)
            End If
        End With

    End Sub

    Public Sub InsertLineBreak()

        On Error Resume Next

        With CType(ActiveMdiChild, frmWrite)
            If .VisualEditing = False Then
                ' In code mode the selected text is replaced by the tag, not wrapped with it.
                .txtEdit.SelectedText = "<br>"
                .UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor("<br>")
            End If
        End With

    End Sub

    Public Sub InsertCodeComment()

        On Error Resume Next

        Dim InsCodeComment As New frmInsCodeComment

        With CType(ActiveMdiChild, frmWrite)
            If Not .FilePathLocation = "" Then
                InsCodeComment.ParentDocumentFileName = .FilePathLocation
            End If
            InsCodeComment.ShowDialog(Me)
            ' The comment dialog returns finished HTML comment markup, inserted as it is.
            If Not InsCodeComment.HTMLCommentOutput = "" Then
                If .VisualEditing = False Then
                    .txtEdit.SelectedText = InsCodeComment.HTMLCommentOutput
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(InsCodeComment.HTMLCommentOutput)
                End If
            End If
        End With

    End Sub

    Public Sub DocumentFormatBold()

        On Error Resume Next
        Dim SelectionStartPoint, CurrentSelectionLength As Integer

        With CType(ActiveMdiChild, frmWrite)

            ' This sub procedure adds new bold HTML starting and ending codes to the selected text.

            If .VisualEditing = True Then
                .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_BOLD)
            Else
                ' The selection is recorded before SelectedText is replaced, because the
                ' replacement moves the caret and clears the selection.
                SelectionStartPoint = .txtEdit.SelectionStart
                CurrentSelectionLength = .txtEdit.SelectionLength

                .txtEdit.SelectedText = "<b>" & .txtEdit.SelectedText & "</b>"
                If CurrentSelectionLength > 0 Then

                    ' SelStart = Start of selected text
                    .txtEdit.SelectionStart = SelectionStartPoint

                    ' Worked example: selection start 5, length 4 ("text") becomes "<b>text</b>",
                    ' and the new selection covers 4 + 3 + 4 = 11 characters from position 5, so
                    ' the whole wrapped span stays selected.
                    .txtEdit.SelectionLength = CurrentSelectionLength + Len("<b>") + Len("</b>")

                Else

                    ' SelLength of 0 is used to indicate
                    ' that the selection is a single-point character and is not of a specific length
                    .txtEdit.SelectionStart = SelectionStartPoint + Len("<b>")
                End If
                ' The colour coding is refreshed after the selection is restored.
                UpdateDocumentColourCodingExternally()
            End If
        End With

    End Sub

    Public Sub DocumentFormatItalic()

        On Error Resume Next
        Dim SelectionStartPoint, CurrentSelectionLength As Integer

        With CType(ActiveMdiChild, frmWrite)

            ' This sub procedure adds new italic HTML starting and ending codes to the selected text.

            If .VisualEditing = True Then
                .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_ITALIC)
            Else
                SelectionStartPoint = .txtEdit.SelectionStart
                CurrentSelectionLength = .txtEdit.SelectionLength

                ' Same approach as bold: wrap the selection, then reselect the wrapped span or put
                ' the caret between the tags.
                .txtEdit.SelectedText = "<i>" & .txtEdit.SelectedText & "</i>"
                If CurrentSelectionLength > 0 Then

                    ' SelStart = Start of selected text
                    .txtEdit.SelectionStart = SelectionStartPoint

                    .txtEdit.SelectionLength = CurrentSelectionLength + Len("<i>") + Len("</i>")

                Else

                    ' SelLength of 0 is used to indicate
                    ' that the selection is a single-point character and is not of a specific length
                    .txtEdit.SelectionStart = SelectionStartPoint + Len("<i>")
                End If
                UpdateDocumentColourCodingExternally()
            End If
        End With

    End Sub

    Public Sub DocumentFormatUnderline()

        On Error Resume Next
        Dim SelectionStartPoint, CurrentSelectionLength As Integer

        With CType(ActiveMdiChild, frmWrite)

            ' This sub procedure adds new underline HTML starting and ending codes to the selected text.

            If .VisualEditing = True Then
                .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDERLINE)
            Else
                SelectionStartPoint = .txtEdit.SelectionStart
                CurrentSelectionLength = .txtEdit.SelectionLength

                ' Same approach as bold, using the underline tags.
                .txtEdit.SelectedText = "<u>" & .txtEdit.SelectedText & "</u>"
                If CurrentSelectionLength > 0 Then

                    ' SelStart = Start of selected text
                    .txtEdit.SelectionStart = SelectionStartPoint

                    .txtEdit.SelectionLength = CurrentSelectionLength + Len("<u>") + Len("</u>")

                Else

                    ' SelLength of 0 is used to indicate
                    ' that the selection is a single-point character and is not of a specific length
                    .txtEdit.SelectionStart = SelectionStartPoint + Len("<u>")
                End If
                UpdateDocumentColourCodingExternally()
            End If
        End With

    End Sub

    Public Sub DocumentFormatList(ByVal Numeric As Boolean)

        On Error Resume Next
        Dim NewList As New frmInsList

        With CType(ActiveMdiChild, frmWrite)

            ' Only the numeric choice is preset; when Numeric is False the dialog keeps its
            ' default list style.
            If Numeric = True Then
                NewList.optListNumberedNumeric.Checked = True
            End If
            NewList.ShowDialog(Me)

            If NewList.ListExportCode <> "" Then
                If .VisualEditing = False Then
                    ' In code mode the selected text is kept, and the list code follows it on a
                    ' new line.
                    .txtEdit.SelectedText = .txtEdit.SelectedText & vbCrLf & NewList.ListExportCode
                    .UpdateDocumentColourCoding(False)
                Else
                    InsertHTMLCodeToVisualEditor(NewList.ListExportCode)
                End If
            End If
        End With

    End Sub

    Public Sub InsertListFromToolbar(ByVal RenderAsNumeric As Boolean)

        On Error Resume Next

        With CType(ActiveMdiChild, frmWrite)
            ' In code mode the toolbar opens the list dialog; in visual mode it runs the control's
            ' ordered or unordered list command on the current selection.
            If .VisualEditing = False Then
                DocumentFormatList(RenderAsNumeric)
            Else
                If RenderAsNumeric = False Then
                    .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNORDERLIST)
                Else
                    .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_ORDERLIST)
                End If
            End If
        End With

    End Sub

    Public Sub DocumentFormatAlign(ByVal Alignment As String)

        On Error Resume Next
        Dim SelectionStartPoint, CurrentSelectionLength As Integer
        Dim AlignSelection As String

        ' This sub procedure formats the selected text to center, left or right.


        If Document_Statistics.ReturnOpenDocuments = 0 Then
            Exit Sub
        End If

        ' The comparison ignores case, and any value other than center or right falls back to
        ' left.
        If LCase(Alignment) = "center" Then
            AlignSelection = "center"
        ElseIf LCase(Alignment) = "right" Then
            AlignSelection = "right"
        Else
            AlignSelection = "left"
        End If

        With CType(ActiveMdiChild, frmWrite)
            If .VisualEditing = False Then
                SelectionStartPoint = .txtEdit.SelectionStart
                CurrentSelectionLength = .txtEdit.SelectionLength

                .txtEdit.SelectedText = "<p align=""" & AlignSelection & """>" & .txtEdit.SelectedText & "</p>"

                If CurrentSelectionLength > 0 Then
                    .txtEdit.SelectionStart = SelectionStartPoint

                    ' Worked example for center: the opening tag <p align="center"> is 18
                    ' characters and </p> is 4, so a 4-character selection becomes a 26-character
                    ' selection from the same start.
                    .txtEdit.SelectionLength = CurrentSelectionLength + Len("<p align=""" & AlignSelection & """>") + Len("</p>")
                Else
                    ' With no selection, the caret is placed just after the opening tag, between
                    ' <p align="…"> and </p>.
                    .txtEdit.SelectionStart = SelectionStartPoint + Len("<p align=""" & AlignSelection & """>")
                End If
                UpdateDocumentColourCodingExternally()
            Else
                ' Visual mode maps the same three choices onto the control's justify commands.
                If AlignSelection = "center" Then
                    .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYCENTER)
                ElseIf AlignSelection = "right" Then
                    .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYRIGHT)
                Else
                    .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYLEFT)
                End If
            End If
        End With

    End Sub

    'Applies the font chosen in the formatting toolbar to the selection
    Public Sub SetDocumentFont(ByVal FontName As String)
        DocumentFormatText("<font face=""" & FontName & """>", "</font>")
    End Sub

    'Puts the visual editor's current font name and size into the formatting toolbar's boxes
    Public Sub CheckCurrentDHTMLFonts()
        On Error Resume Next
        'Showing a font must not apply it, as choosing one in the boxes does
        RemoveHandler cboFont.SelectedIndexChanged, AddressOf cboFont_SelectedIndexChanged
        RemoveHandler cboFontSize.SelectedIndexChanged, AddressOf cboFontSize_SelectedIndexChanged
        With CType(ActiveMdiChild, frmWrite)
            cboFont.Text = .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_GETFONTNAME)
            cboFontSize.Text = .DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_GETFONTSIZE)
        End With
        AddHandler cboFont.SelectedIndexChanged, AddressOf cboFont_SelectedIndexChanged
        AddHandler cboFontSize.SelectedIndexChanged, AddressOf cboFontSize_SelectedIndexChanged
    End Sub

    Public Sub SetDocumentFontSize(ByVal FontSize As Long)
        DocumentFormatText("<font" & ReturnFontSize(FontSize) & ">", "</font>")
    End Sub

    Public Sub DocumentFormatText(ByVal BeginElement As String, ByVal EndElement As String)

        On Error Resume Next
        Dim SelectionStartPoint, CurrentSelectionLength As Integer

        With CType(ActiveMdiChild, frmWrite)
            ' In visual mode the element pair is not applied; only SaveWYSIWYG(True) is called.
            If .VisualEditing = True Then
                .SaveWYSIWYG(True)
            Else
                SelectionStartPoint = .txtEdit.SelectionStart
                CurrentSelectionLength = .txtEdit.SelectionLength

                ' Generic form of the bold, italic and underline wrappers: any opening and closing
                ' strings wrap the selection, and the reselect lengths come from their Len values.
                .txtEdit.SelectedText = BeginElement & .txtEdit.SelectedText & EndElement
                If CurrentSelectionLength > 0 Then

                    ' SelStart = Start of selected text
                    .txtEdit.SelectionStart = SelectionStartPoint

                    ' Example: BeginElement "<h1>" and EndElement "</h1>" around 5 characters
                    ' reselect 5 + 4 + 5 = 14 characters.
                    .txtEdit.SelectionLength = CurrentSelectionLength + Len(BeginElement) + Len(EndElement)

                Else

                    ' SelLength of 0 is used to indicate
                    ' that the selection is a single-point character and is not of a specific length
                    .txtEdit.SelectionStart = SelectionStartPoint + Len(BeginElement)
                End If
                UpdateDocumentColourCodingExternally()

            End If
        End With

    End Sub
#End Region
End Class
