''' <summary>
''' Holds both editing views of one page. The text in txtEdit is the master copy; the visual control
''' is reloaded from it and written back into it. The VisualEditing flag decides which of the two
''' controls each command acts on.
''' </summary>
Public Class frmWrite

    ''' <summary>
    ''' Set by every TextChanged of txtEdit, including changes made by code. It is cleared only on
    ''' save and at the end of Load. The recolouring routines save and restore it so that rewriting
    ''' the Rtf does not count as an edit.
    ''' </summary>
    Public boolDirty As Boolean
    ''' <summary>
    ''' Set whenever the visual control reports a display change or a finished document load.
    ''' Nothing in this form clears it.
    ''' </summary>
    Public boolCheckedFont As Boolean
    ''' <summary>
    ''' Stays empty until the document is first saved. It supplies the BaseURL folder for the visual
    ''' view and the folder that dropped images are copied into.
    ''' </summary>
    Public FilePathLocation As String

    ''' <summary>
    ''' Read from the ColourCodeSyntax setting at Load. DisableColourCoding turns it off; once off,
    ''' UpdateDocumentColourCoding returns at once and KeyPress does no live colouring.
    ''' </summary>
    Public UseColourCoding As Boolean
    Private ColourCodingCompletedAtLeastOnce As Boolean
    ''' <summary>
    ''' Set by KeyPress when a key arrives during recolouring. The recolouring loop checks it on
    ''' every pass and stops early.
    ''' </summary>
    Private CancelColourCode As Boolean
    ''' <summary>
    ''' True while either recolouring routine runs. KeyPress uses it to swallow keystrokes that
    ''' arrive through DoEvents.
    ''' </summary>
    Private ProcessingColourCoding As Boolean

    ''' <summary>
    ''' Live-colouring state carried from one keypress to the next: inside a tag, inside its
    ''' attributes, or inside a value.
    ''' </summary>
    Public SyntaxInElement As Boolean
    Public SyntaxInAttribute As Boolean
    Public SyntaxInValue As Boolean
    ''' <summary>
    ''' Caret position at the last keypress. If the next keypress is not exactly one character
    ''' further on, the caret has moved elsewhere and the three flags above are reset.
    ''' </summary>
    Public SyntaxCursorPosition As Long

    ''' <summary>
    ''' Becomes True in OpenWYSIWYG and False only when SaveWYSIWYG is called with ResetToEditing.
    ''' </summary>
    Public VisualEditing As Boolean

    ''' <summary>
    ''' Snapshot ring for the code view. UndoRedoChange fills slots 1 to 30, with slot 1 the newest,
    ''' and never writes slot 0. The three arrays are kept in step by index. OpenDocument puts the
    ''' page as opened in slot 1, in place of the start-up text.
    ''' </summary>
    Friend UndoContents(30) As String
    Friend UndoMouseStart(30) As Long
    Friend UndoMouseLength(30) As Long
    ''' <summary>
    ''' Index of the snapshot now shown. PerformUndo moves it up to an older slot; PerformRedo moves
    ''' it down toward 1.
    ''' </summary>
    Public UndoRedoPosition As Integer

    ''' <summary>
    ''' Reads the title from the visual control's loaded document, so in code view it returns an
    ''' empty string.
    ''' </summary>
    Public Function GetDocumentTitle() As String
        'returns the title of the document - not applicable in code editing mode (returns a blank string)
        On Error Resume Next
        If VisualEditing = True Then
            GetDocumentTitle = DHTMLEdit.DocumentTitle
        Else
            GetDocumentTitle = ""
        End If
    End Function

    ''' <summary>
    ''' Flushes any visual edits into txtEdit and then splices the new title between the first
    ''' "&lt;title&gt;" and the following "&lt;/title&gt;". For "&lt;title&gt;Old&lt;/title&gt;",
    ''' StartTitle is 1, Mid(…,1,7) keeps "&lt;title&gt;" and StopTitle is 11, so the result is
    ''' "&lt;title&gt;New&lt;/title&gt;". The search is case-sensitive, so "&lt;TITLE&gt;" leads to
    ''' the warning message.
    ''' </summary>
    Public Sub SetDocumentTitle(ByVal RequestedTitle)
        'changes the title of the document in the code editing mode
        On Error Resume Next
        Dim boolTemp As Boolean, StartTitle As Integer, StopTitle As Integer
        ' Remembers the starting mode so that the visual view can be rebuilt from the changed text
        ' afterwards.
        boolTemp = VisualEditing
        If VisualEditing = True Then SaveWYSIWYG(False)
        StartTitle = InStr(txtEdit.Text, "<title>")
        If StartTitle > 0 Then
            StopTitle = InStr(StartTitle, txtEdit.Text, "</title>")
            If StopTitle > 0 Then
                'set the new title
                txtEdit.Text = Mid(txtEdit.Text, 1, StartTitle + 6) & RequestedTitle & Mid(txtEdit.Text, StopTitle)
            Else
                ' Jumps into the Else branch so that a missing closing tag shows the same message
                ' as a missing opening tag.
                GoTo ReportInvalidTitle
            End If
        Else
ReportInvalidTitle:
            MsgBox("Due to the layout of this webpage, the title can only be changed in the code editing mode.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, "Webpage Title Change")
        End If
        ' Reloading or recolouring is needed because the Text assignment above drops the
        ' formatting and the visual copy is now out of date.
        If boolTemp = True Then
            OpenWYSIWYG(FilePathLocation)
        Else
            UpdateDocumentColourCoding(False)
        End If
    End Sub

    ''' <summary>
    ''' Treats a latched (toggled-on) command as available. Any status other than enabled, latched
    ''' or disabled leaves the default False.
    ''' </summary>
    Public Function CommandAvailable(ByVal RequestedCommand As DHTMLEDLib.DHTMLEDITCMDID) As Boolean
        'returns whether or not a command (i.e. the bold button) is enabled. A command is disabled if
        'the text inside the document is activated, blocking access to the tool.
        Select Case DHTMLEdit.QueryStatus(RequestedCommand)
            Case DHTMLEDLib.DHTMLEDITCMDF.DECMDF_ENABLED, DHTMLEDLib.DHTMLEDITCMDF.DECMDF_LATCHED
                CommandAvailable = True
            Case DHTMLEDLib.DHTMLEDITCMDF.DECMDF_DISABLED
                CommandAvailable = False
        End Select
    End Function

    ''' <summary>
    ''' Always copies the whole of txtEdit into the visual control, so any visual edits not yet
    ''' flushed are overwritten. BaseURL is set to the file's folder so that relative links and
    ''' images resolve; an unsaved document keeps the control's existing BaseURL. The tab is not
    ''' changed here; callers select it.
    ''' </summary>
    Public Sub OpenWYSIWYG(ByVal RequestedFileName As String)
        'takes the text from the text areas and loads it into the visual environment.
        DHTMLEdit.DocumentHTML = txtEdit.Text
        If RequestedFileName <> "" Then DHTMLEdit.BaseURL = ReturnPathFromFile(RequestedFileName)
        VisualEditing = True
    End Sub

    ''' <summary>
    ''' Copies back only when the control reports edits. With ResetToEditing it also switches to the
    ''' code tab, empties the visual control, clears VisualEditing and recolours the copied-back
    ''' text.
    ''' </summary>
    Public Sub SaveWYSIWYG(ByVal ResetToEditing As Boolean)
        'takes the text from the visual webpage editor  teh text areas
        'This procedure is targeted when editing a webpage in the code view, and then turning on visual mode.
        '     By updating the Visual Editor from the content of the text area,
        'the user can preview any changes, however, any changes made to the visual editing environment will be
        'overwritten if the user switches to code view, makes a change, and then switches to visual mode again
        'without saving their changes. As such, it is best to save any changes whenever possible when switching
        'between code and visual editing enviornments.
        On Error Resume Next
        If VisualEditing = True Then
            If DHTMLEdit.IsDirty = True Then txtEdit.Text = DHTMLEdit.DocumentHTML
            If ResetToEditing = True Then
                tabEditingMode.SelectedIndex = 0
                ' Changing the tab runs its handler, which has already switched the view through here.
                If VisualEditing = False Then Exit Sub
                txtEdit.Focus()
                DHTMLEdit.NewDocument()
                VisualEditing = False
                UpdateDocumentColourCoding(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Colours a hidden copy, txtColourCode, and then moves its Rtf to txtEdit in a single
    ''' assignment. Each pass colours one tag: the tag is navy and bold, the text after its first
    ''' space is teal, and each value after "=" is gray. The selection and boolDirty are saved first
    ''' and restored at the end, because the Text and Rtf assignments reset them.
    ''' </summary>
    Public Sub UpdateDocumentColourCoding(ByVal RunAsModal As Boolean)

        'enables the colour coding for text inside the textbox. The tag names (img src) are displayed
        'in bold and navy, while the attributes (text="hello world") are in teal, and the values are
        'in gray.
        'This is the most CPU intensive part of the program for KoalaEdit 4.1.5.
        On Error Resume Next
        If UseColourCoding = False Then Exit Sub
        If ProcessingColourCoding = True Then Exit Sub
        Dim TempDirty As Boolean
        Dim TempSelectionStart As Long
        Dim TempSelectionLength As Long
        ProcessingColourCoding = True

        'save the current cursor position for later
        Dim SavePosition As Integer
        SavePosition = txtColourCode.GetCharIndexFromPosition(New Point(0, 0))

        'set up the temporary text area
        Dim ElementStart As Integer                 'beginning of the text to focus on
        Dim ElementStop As Integer                  'end of the text to focus on
        Dim ElementText As String                   'temporary holder for old line
        Dim AttributeFound As Integer                   'found syntax = '"' text character
        Dim AttributeFound2 As Integer                  'found end '"' text character
        Dim ElementInnerStart As Integer
        ' Lets the first pass run even though WhileCount starts at 0. Any later pass that finds
        ' WhileCount still at 0 ends the loop instead of rescanning from the start.
        Dim ForceEnd As Boolean = True
        Dim WhileCount As Integer
        txtColourCode.Text = txtEdit.Text
        TempDirty = boolDirty
        ' Counted as after the pass, with CRLF line ends as LF (Mono's Rtf drops the CR that its Text keeps)
        TempSelectionStart = Len(Replace(Mid(txtEdit.Text, 1, txtEdit.SelectionStart), vbCrLf, vbLf))
        TempSelectionLength = Len(Replace(txtEdit.SelectedText, vbCrLf, vbLf))
        'reset everything to the default black - for some reason, the code did not colour code a simple legth text phrase without this
        With txtColourCode
            ' Everything is reset to black regular first, so that colours typed live or left by an
            ' earlier run do not survive.
            .SelectionStart = 0
            .SelectionLength = Len(txtColourCode.Text)
            .SelectionColor = Color.Black
            .SelectionFont = New Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, FontStyle.Regular)
        End With
        While WhileCount < Len(txtColourCode.Text)
            If WhileCount = 0 And Not ForceEnd = True Then Exit While
            ForceEnd = False
            ' DoEvents keeps the window responsive and lets KeyPress set CancelColourCode mid-run.
            ' All callers in this form pass False.
            If RunAsModal = False Then Application.DoEvents()
            ' Cancelling stops the scan, but the text coloured so far is still copied back below.
            If CancelColourCode = True Then
                txtColourCode.SelectionStart = TempSelectionStart
                txtColourCode.SelectionLength = TempSelectionLength
                Exit While
            End If
            ' ElementStart turns InStr's 1-based result into the 0-based SelectionStart; when no
            ' "<" is found it is -1, which ends the loop. ElementStop stays 1-based, so used as an
            ' end offset it includes the ">".
            ElementStart = InStr(WhileCount + 1, txtColourCode.Text, "<") - 1
            ElementStop = InStr(WhileCount + 1, txtColourCode.Text, ">")
            ' When another "<" appears before the ">", the first tag is treated as unclosed. Its
            ' end is pulled back to the next carriage return, or to the next space if the span has
            ' none.
            If InStr(2, Mid(txtColourCode.Text, ElementStart + 1, ElementStop - ElementStart), "<") >= 1 Then
                If InStr(1, Mid(txtColourCode.Text, ElementStart, ElementStop - ElementStart), vbCr) > 0 Then
                    ElementStop = InStr(WhileCount + 1, txtColourCode.Text, vbCr)
                Else
                    ElementStop = InStr(WhileCount + 1, txtColourCode.Text, " ")
                End If
            End If
            If ElementStart = -1 Or ElementStop > Len(txtColourCode.Text) Then Exit While
            With txtColourCode
                .SelectionStart = ElementStart
                ' For `<a href="x">`, ElementStart is 0 and ElementStop is 12, so all 12
                ' characters become navy and bold.
                .SelectionLength = ElementStop - ElementStart
                .SelectionColor = Color.Navy
                .SelectionFont = New Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, FontStyle.Bold)
            End With
            ElementText = txtColourCode.SelectedText
            ' The next InStr starts at WhileCount+1 (1-based), which is the character just after
            ' this ">".
            WhileCount = ElementStop
            If InStr(1, txtColourCode.SelectedText, " ") <> 0 Then
                With txtColourCode
                    ' Same example: the first space is at 3, so the teal run starts at offset 3
                    ' with length 12-0-3-1=8. That covers `href="x"` and leaves ">" navy.
                    .SelectionStart = ElementStart + InStr(1, ElementText, " ")
                    .SelectionLength = ElementStop - ElementStart - InStr(1, ElementText, " ") - 1
                    .SelectionColor = Color.Teal
                    .SelectionFont = New Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, FontStyle.Regular)
                End With
            End If
            ElementInnerStart = 1
            ' Walks the "=" signs of this tag from left to right, colouring one value per pass.
            While ElementInnerStart <> Len(ElementText)
                If RunAsModal = False Then Application.DoEvents()
                'find the location of the = sign
                If InStr(ElementInnerStart, ElementText, "=") <> 0 Then
                    AttributeFound = InStr(ElementInnerStart, ElementText, "=")
                    ' A quoted value ends at its closing quote; an unquoted one ends at the next
                    ' space. In the example "=" is at 8 and the closing quote at 11, so offsets 8
                    ' to 10 (`"x"`) turn gray.
                    If Mid(ElementText, AttributeFound + 1, 1) = """" Then
                        AttributeFound2 = InStr(AttributeFound + 2, ElementText, """")
                    Else
                        AttributeFound2 = InStr(AttributeFound + 2, ElementText, " ")
                    End If
                    ' With no terminator, the gray run stops one character short of the tag's end,
                    ' keeping ">" navy.
                    If AttributeFound2 = 0 Then AttributeFound2 = Len(ElementText) - 1
                Else
                    ' No further "=" ends this tag. The label sits at the end of the outer loop
                    ' body, so scanning carries on with the next tag.
                    GoTo ExitSub
                End If
                If ElementInnerStart = 0 Then GoTo ExitSub
                With txtColourCode
                    .SelectionStart = ElementStart + AttributeFound
                    .SelectionLength = AttributeFound2 - AttributeFound
                    .SelectionColor = Color.Gray
                End With
                ' Otherwise the next "=" search starts at this value's terminator. In the example
                ' it starts at 11, finds nothing and moves to the next tag.
                If ElementInnerStart = Len(ElementText) - 1 Then
                    ElementInnerStart = Len(ElementText)
                Else
                    ElementInnerStart = AttributeFound2
                End If
            End While
ExitSub:
        End While
        ' This assignment raises TextChanged, which is why boolDirty is restored afterwards.
        ' Mono's Rtf ends with a \par that reads as one line break more, and writes characters above U+00FF
        ' as invalid escapes: where it would change the text, the text goes over plain (uncoloured).
        txtEdit.Rtf = Replace(txtColourCode.Rtf, "\par" & vbLf & "}", "}")
        If txtEdit.Text <> Replace(txtColourCode.Text, vbCrLf, vbLf) Then txtEdit.Text = Replace(txtColourCode.Text, vbCrLf, vbLf)
        txtColourCode.Text = ""

        'change the text area to match the original mouse position, selection point, dirty state, and focus state.
        txtColourCode.SelectionStart = SavePosition

        txtEdit.SelectionStart = TempSelectionStart
        txtEdit.SelectionLength = TempSelectionLength
        boolDirty = TempDirty
        ProcessingColourCoding = False
        CancelColourCode = False
        ' Marks that colouring has finished once, which stops the timer from triggering it again.
        ColourCodingCompletedAtLeastOnce = True
    End Sub

    ''' <summary>
    ''' Repeats the copy-and-restore steps of UpdateDocumentColourCoding but only resets everything
    ''' to black regular. Because UseColourCoding stays False, later recolour calls and live
    ''' colouring do nothing until the setting is read again at the next Load.
    ''' </summary>
    Public Sub DisableColourCoding()
        'disables colour coding to save processing power (time)
        'This is recommended for editing documents more than 100+ Kb in size.
        On Error Resume Next
        UseColourCoding = False
        ' Keystrokes arriving during the reset are swallowed by KeyPress while this is set.
        ProcessingColourCoding = True
        'save the current cursor position for later
        Dim SavePosition As Integer
        SavePosition = txtColourCode.GetCharIndexFromPosition(New Point(0, 0))
        'set up the temporary text area
        txtColourCode.Text = txtEdit.Text
        Dim TempDirty As Boolean = boolDirty
        Dim TempSelectionStart As Long = txtEdit.SelectionStart
        Dim TempSelectionLength As Long = txtEdit.SelectionLength
        'reset everything to the default black
        With txtColourCode
            .SelectionStart = 0
            .SelectionLength = Len(txtColourCode.Text)
            .SelectionColor = Color.Black
            .SelectionFont = New Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, FontStyle.Regular)
        End With
        ' All of it is black and regular, so the text goes plain: Mono's Rtf would change it (see UpdateDocumentColourCoding)
        txtEdit.Text = txtColourCode.Text
        txtColourCode.Text = ""

        'change the text area to match the original mouse position, selection point, dirty state, and
        'focus state.
        txtColourCode.SelectionStart = SavePosition
        txtEdit.SelectionStart = TempSelectionStart
        txtEdit.SelectionLength = TempSelectionLength
        boolDirty = TempDirty

        ProcessingColourCoding = False
        CancelColourCode = False
        ColourCodingCompletedAtLeastOnce = True
    End Sub

    ''' <summary>
    ''' Searches backwards from the caret for "&lt;" and reports True if no "&gt;" lies between it
    ''' and the caret. With text "&lt;a hr" and the caret at 5, the "&lt;" at 1 is found, "&lt;a hr"
    ''' has no "&gt;", so the result is True.
    ''' </summary>
    Private Function IsInElement(ByVal KeyValue As String) As Boolean
        'for recognizing if the cursor is in a tag, or between the < and > characters
        On Error Resume Next
        Dim LastPositionFound As Long
        LastPositionFound = InStrRev(txtEdit.Text, "<", txtEdit.SelectionStart)
        If LastPositionFound <> 0 Then
            If InStr(1, Mid(txtEdit.Text, LastPositionFound, txtEdit.SelectionStart - LastPositionFound + 1), ">") = 0 Then
                IsInElement = True
            End If
        End If
        ' A typed ">" closes the tag, so that key is never treated as being inside one.
        If KeyValue = ">" Then IsInElement = False
    End Function


    ''' <summary>
    ''' The value saved here is the one Load reads back for new windows.
    ''' </summary>
    Public Sub ChangeWordWrapTextSetting(ByVal WordWrap As Boolean)
        On Error Resume Next
        If WordWrap = True Then
            txtEdit.WordWrap = True
            SaveSetting("Aurora Web Editor", "Settings", "WordWrap", "true")
        Else
            txtEdit.WordWrap = False
            SaveSetting("Aurora Web Editor", "Settings", "WordWrap", "false")
        End If
    End Sub

    ''' <summary>
    ''' Flushes visual edits, hands the opening body tag to frmPageBackground, and substitutes the
    ''' tag it returns. The view is then rebuilt as in SetDocumentTitle.
    ''' </summary>
    Public Sub SetPageBackground()
        On Error Resume Next
        Dim BodyCode As String
        Dim BooleanCheck As Boolean = VisualEditing
        'set the webpage background
        If VisualEditing = True Then SaveWYSIWYG(False)
        ' The tag is found case-insensitively but cut from the original text, from "<body" through
        ' the next ">". For "x<body bgcolor=red>y" the start is 2, ">" is at 19 and the length is
        ' 19-2+1=18, giving "<body bgcolor=red>".
        BodyCode = Mid(txtEdit.Text, InStr(LCase(txtEdit.Text), "<body"), InStr(InStr(LCase(txtEdit.Text), "<body"), LCase(txtEdit.Text), ">") - InStr(LCase(txtEdit.Text), "<body") + 1)
        Dim FormPageBackground As New frmPageBackground
        FormPageBackground.BodyCodeInput = BodyCode
        FormPageBackground.ParentDocumentFileName = FilePathLocation
        FormPageBackground.ShowDialog(Me)
        ' An empty BodyCodeOutput means there is nothing to apply, and the text is left alone.
        If FormPageBackground.BodyCodeOutput <> "" Then
            'if the body is not included in the document, then fix it automatically
            If InStr(LCase(txtEdit.Text), "<body") = 0 Then
                ' With no body tag, one is prepended and becomes the replace target, so the
                ' dialog's tag takes its place.
                txtEdit.Text = "<body>" & vbCrLf & txtEdit.Text
                BodyCode = "<body>"
            End If
            ' Replace swaps every exact, case-sensitive occurrence of the old tag text.
            txtEdit.Text = Replace(txtEdit.Text, BodyCode, FormPageBackground.BodyCodeOutput)
        End If
        If BooleanCheck = True Then
            OpenWYSIWYG(FilePathLocation)
        Else
            UpdateDocumentColourCoding(False)
        End If
    End Sub

    ''' <summary>
    ''' In code view it shows the next older snapshot and its selection. With UndoRedoPosition at 1,
    ''' slot 2 is shown and the position becomes 2. An empty slot leaves everything unchanged. In
    ''' visual view the control's own undo is used.
    ''' </summary>
    Public Sub PerformUndo()
        'allow the document to go back one version, regardless of editing mode
        On Error Resume Next
        If VisualEditing = False Then
            If UndoRedoPosition < 31 Then
                If UndoContents(UndoRedoPosition + 1) <> "" Then
                    txtEdit.Text = UndoContents(UndoRedoPosition + 1)
                    txtEdit.SelectionStart = UndoMouseStart(UndoRedoPosition + 1)
                    txtEdit.SelectionLength = UndoMouseLength(UndoRedoPosition + 1)
                    UndoRedoPosition += 1
                End If
            End If
            ' The timer is stopped and the text recoloured directly, since the Text assignment
            ' dropped all formatting.
            tmrEnsureColourCoding.Enabled = False
            UpdateDocumentColourCoding(False)
        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO)
        End If
    End Sub

    ''' <summary>
    ''' The mirror of PerformUndo: it moves to the next newer slot, position-1. At position 1 it
    ''' reads slot 0, which is never filled, so nothing changes.
    ''' </summary>
    Public Sub PerformRedo()
        'allow the document to go reapply the last change, regardless of editing mode
        On Error Resume Next
        If VisualEditing = False Then
            If UndoRedoPosition <= 31 Then
                If UndoContents(UndoRedoPosition - 1) <> "" Then
                    txtEdit.Text = UndoContents(UndoRedoPosition - 1)
                    txtEdit.SelectionStart = UndoMouseStart(UndoRedoPosition - 1)
                    txtEdit.SelectionLength = UndoMouseLength(UndoRedoPosition - 1)
                    UndoRedoPosition -= 1
                End If
            End If
            tmrEnsureColourCoding.Enabled = False
            UpdateDocumentColourCoding(False)
        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO)
        End If
    End Sub

    ''' <summary>
    ''' Shifts slots 1 to 29 one place older, dropping slot 30, and stores the current text and
    ''' selection in slot 1. UndoRedoPosition then moves one step toward 1 but never below it.
    ''' </summary>
    Public Sub UndoRedoChange()
        On Error Resume Next
        For Count As Integer = 30 To 2 Step -1
            UndoContents(Count) = UndoContents(Count - 1)
        Next
        UndoContents(1) = ""
        For Count As Integer = 30 To 2 Step -1
            UndoMouseStart(Count) = UndoMouseStart(Count - 1)
        Next
        UndoMouseStart(1) = 0
        For Count As Integer = 30 To 2 Step -1
            UndoMouseLength(Count) = UndoMouseLength(Count - 1)
        Next
        UndoMouseLength(1) = 0
        UndoContents(1) = txtEdit.Text
        UndoMouseStart(1) = txtEdit.SelectionStart
        UndoMouseLength(1) = txtEdit.SelectionLength
        If UndoRedoPosition <> 1 Then UndoRedoPosition -= 1
    End Sub

    ''' <summary>
    ''' Adds one tab at the start of each line that the selection touches (or the caret's line), or
    ''' with MoveRight False takes one leading tab from each of them. A selection that ends just
    ''' after a line break does not take in the next line. The lines stay selected whole.
    ''' </summary>
    Public Sub IndentCode(ByVal MoveRight As Boolean)
        On Error Resume Next
        Dim BlockStart As Integer, BlockEnd As Integer, BlockText As String
        BlockStart = InStrRev(Mid(txtEdit.Text, 1, txtEdit.SelectionStart), vbLf)
        BlockEnd = txtEdit.SelectionStart + Len(txtEdit.SelectedText)
        If Len(txtEdit.SelectedText) > 0 And Mid(txtEdit.Text, BlockEnd, 1) = vbLf Then BlockEnd -= 1
        BlockEnd = InStr(BlockEnd + 1, txtEdit.Text & vbLf, vbLf) - 1
        BlockText = Mid(txtEdit.Text, BlockStart + 1, BlockEnd - BlockStart)
        If MoveRight = True Then
            BlockText = vbTab & Replace(BlockText, vbLf, vbLf & vbTab)
        Else
            If Mid(BlockText, 1, 1) = vbTab Then BlockText = Mid(BlockText, 2)
            BlockText = Replace(BlockText, vbLf & vbTab, vbLf)
        End If
        txtEdit.SelectionStart = BlockStart
        txtEdit.SelectionLength = BlockEnd - BlockStart
        txtEdit.SelectedText = BlockText
        txtEdit.SelectionStart = BlockStart
        txtEdit.SelectionLength = Len(BlockText)
        UndoRedoChange()
        UpdateDocumentColourCoding(False)
    End Sub

    ''' <summary>
    ''' In code view it inserts clipboard text in place of the selection and records a snapshot
    ''' afterwards. In visual view the control pastes.
    ''' </summary>
    Public Sub PasteData()
        'pastes the text from the clipboard onto the text area and adds an option to disable
        'colour syntax coding due to the resource intense feature on large quantities of text
        On Error Resume Next
        If VisualEditing = False Then
            ' A paste during recolouring is discarded and ends that run early, as a keystroke is.
            If ProcessingColourCoding = True Then
                CancelColourCode = True
                Exit Sub
            End If
            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) = True Then
                ' Over 82000 characters, with colouring on and the tips setting read here not
                ' "true", a dialog offers to turn colouring off before the insert.
                If LCase(GetSetting("Aurora Web Editor", "Settings", "HideTips", "false")) = "false" And UseColourCoding = True And Len(Clipboard.GetDataObject.GetData(DataFormats.Text).ToString) > 82000 Then
                    Dim TipMessage As New frmDesignTip
                    TipMessage.ShowDialog(Me)
                    If TipMessage.DisableColourCoding = True Then DisableColourCoding()
                End If
                txtEdit.SelectedText = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
                UndoRedoChange()
            End If
        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_PASTE)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing in code view when there is no selection. A snapshot is recorded after the
    ''' removal.
    ''' </summary>
    Public Sub CutData()
        'cuts the text on the text area and place a copy on the clipboard
        On Error Resume Next
        If VisualEditing = False Then
            If txtEdit.SelectionLength >= 1 Then
                Clipboard.SetDataObject(txtEdit.SelectedText)
                txtEdit.SelectedText = ""
                UndoRedoChange()
            End If
        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_CUT)
        End If
    End Sub

    Public Sub CopyData()
        'copies the text on the text area and place a copy on the clipboard
        On Error Resume Next
        If VisualEditing = False Then
            If txtEdit.SelectionLength >= 1 Then Clipboard.SetDataObject(txtEdit.SelectedText)
        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_COPY)
        End If
    End Sub

    ''' <summary>
    ''' Spell checking works on txtEdit, so visual mode is first left with its edits flushed.
    ''' SpellCheck is typed as Object, so GetLanguage and Start are resolved at run time. The dialog
    ''' opens only when Start returns True; the completion message shows either way.
    ''' </summary>
    Public Sub CheckDocumentSpelling()
        'checks the document for spelling errors - regardless of point
        On Error Resume Next
        If VisualEditing = True Then SaveWYSIWYG(True)
        Dim SpellCheck As Object = New SpellingDialogForm
        SpellCheck.GetLanguage()
        If SpellCheck.Start(txtEdit) = True Then SpellCheck.ShowDialog()
        MsgBox("The spelling check is complete", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Aurora Web Editor")
    End Sub

    Public Sub FindTextInDocument(ByVal SetUpAsReplace As Boolean)
        'displays the find toolbox and jumps to the requested text position on the document
        On Error Resume Next
        Dim FindTextForm As New frmFind
        ' Registering frmFind as owned sets its Owner to this window before it is shown modally.
        AddOwnedForm(FindTextForm)

        'set it as a replace dialog
        If SetUpAsReplace = True Then FindTextForm.SetUpReplace()
        'display the find, owned by this window
        AddHandler FindTextForm.Shown, AddressOf FindTextForm_Shown
        FindTextForm.ShowDialog(Me)
        RemoveOwnedForm(FindTextForm)
        FindTextForm.Dispose()
    End Sub

    Private Sub FindTextForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        'Mono's ShowDialog makes the main window the owner of a dialog shown from a document window,
        'so the find dialog is given back to this window once it is shown
        CType(sender, Form).Owner = Me
    End Sub

    ''' <summary>
    ''' Switches to code view and selects one character at the number entered, used as a 0-based
    ''' offset, so entering 3 selects the fourth character. A result of 0 from the dialog means
    ''' nothing is done.
    ''' </summary>
    Public Sub GoToCharacter()
        Dim RequestedCharacter As Integer
        If VisualEditing = True Then SaveWYSIWYG(True)
        Dim GoToCharacterForm As New frmGoToCharacter
        GoToCharacterForm.ShowDialog(Me)
        RequestedCharacter = GoToCharacterForm.RequestedCharacterNumber
        If RequestedCharacter = 0 Then
            Exit Sub
        ElseIf RequestedCharacter > Len(txtEdit.Text) Then
            MsgBox("The character number you entered exceeds the total number of characters in the document.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "Character Exceeded")
            Exit Sub
        End If
        txtEdit.SelectionStart = RequestedCharacter
        txtEdit.SelectionLength = 1
    End Sub

    Public Sub GoToLine()
        If VisualEditing = True Then SaveWYSIWYG(True)
        On Error Resume Next
        Dim TotalLineCount As Integer, SearchPosition As Integer, LineStart As Integer
        Dim NewVar As Integer, LineEnd As Integer, GoToLineForm As New frmGoToCharacter, RequestedLine As Integer
        GoToLineForm.lblRequestNumber.Text = "Go to line number:"
        GoToLineForm.Text = "Go To Line"
        GoToLineForm.ShowDialog(Me)
        RequestedLine = GoToLineForm.RequestedCharacterNumber
        TotalLineCount = 1
        SearchPosition = 1
        LineEnd = 0
        Do
            LineStart = LineEnd
            LineEnd = InStr(SearchPosition, txtEdit.Text, vbLf)
            If LineEnd >= 1 Then
                TotalLineCount += 1
                ' Each search resumes just past the LF found.
                SearchPosition = LineEnd + 1
            End If
        Loop Until TotalLineCount >= RequestedLine Or LineEnd = 0
        If TotalLineCount < RequestedLine Then
            MsgBox("The line number you entered exceeds the number of total lines in the document", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "Go To Line")
            Exit Sub
        Else
            NewVar = 1
        End If
        If LineEnd = 0 Then
            LineStart = 0
            LineEnd = Len(txtEdit.Text)
            NewVar = 0
        End If
        If LineStart = 1 Then
            LineEnd = 0
            LineStart = InStr(1, txtEdit.Text, vbCr)
            If LineStart = 0 Then LineStart = Len(txtEdit.Text)
            NewVar = 0
        End If
        txtEdit.SelectionStart = LineEnd
        txtEdit.SelectionLength = 0
        If RequestedLine = 1 Then txtEdit.SelectionStart = 0
        txtEdit.Focus()
    End Sub

    ''' <summary>
    ''' Pre-fills the dialog with the current path. Cancelling the dialog writes nothing.
    ''' </summary>
    Public Sub SaveDocumentAs()
        'displays the save dialog for the user to specify the new path and filename for the document
        On Error Resume Next
        If FilePathLocation <> "" Then cdlSave.FileName = FilePathLocation
        If cdlSave.ShowDialog() <> DialogResult.OK Then Exit Sub
        If cdlSave.FileName <> "" Then SaveDocument(cdlSave.FileName)
    End Sub

    ''' <summary>
    ''' An empty name is routed to SaveDocumentAs, which calls back here with the chosen name.
    ''' Visual edits are flushed first, and the file is written as plain text, so the colour
    ''' formatting is not stored.
    ''' </summary>
    Public Sub SaveDocument(ByVal RequestedFileName As String)
        'if file was already opened before, this procedure will save without prompting the user
        'for confirmation. otherwise, it will redirect the user to the actual save dialog
        On Error Resume Next
        If RequestedFileName = "" Then
            SaveDocumentAs()
        Else
            ' From here on any failure jumps to ReportErrors, and the window title and path are
            ' not updated.
            On Error GoTo ReportErrors
            If VisualEditing = True Then SaveWYSIWYG(False)
            ' The text itself, in the code page the page is read with (Mono's SaveFile writes the wrapped
            ' display lines, breaking long lines, and drops characters outside ASCII; no byte order mark)
            System.IO.File.WriteAllBytes(RequestedFileName, System.Text.Encoding.Default.GetBytes(txtEdit.Text))
            boolDirty = False
            Me.Text = StripFileNamePath(RequestedFileName)
            ' Storing the path lets later saves skip the dialog and gives OpenWYSIWYG its BaseURL
            ' folder.
            FilePathLocation = RequestedFileName
        End If
        Exit Sub
ReportErrors:
        GeneralFileError(Err.Number)
    End Sub

    ''' <summary>
    ''' The open-document count raised here is lowered again in the Closed handler.
    ''' </summary>
    Private Sub frmWrite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'setup the form and prompt the user to inputs
        Document_Statistics.ReturnOpenDocuments += 1
        'setup on form load
        If LCase(GetSetting("Aurora Web Editor", "Settings", "ShowHyperlinks", "true")) = "true" Then
            txtEdit.DetectUrls = True
        Else
            txtEdit.DetectUrls = False
        End If
        If LCase(GetSetting("Aurora Web Editor", "Settings", "WordWrap", "true")) = "true" Then
            txtEdit.WordWrap = True
        Else
            txtEdit.WordWrap = False
        End If
        If LCase(GetSetting("Aurora Web Editor", "Settings", "ColourCodeSyntax", "true")) = "true" Then
            UseColourCoding = True
        Else
            UseColourCoding = False
        End If

        If LCase(GetSetting("Aurora Web Editor", "Settings", "UseStartUpCode", "true")) = "true" Then
            ' Loads the stored start-up code, falling back to ReturnDefaultStartupCode when none
            ' is stored.
            txtEdit.Text = GetSetting("Aurora Web Editor", "Settings", "StartUpCode", ReturnDefaultStartupCode)
        End If

        If LCase(GetSetting("Aurora Web Editor", "Settings", "SelectTitle", "true")) = "true" Then
            If InStr(txtEdit.Text, "Enter_Title_Here") >= 1 Then
                'select the location of the title
                txtEdit.SelectionStart = InStr(txtEdit.Text, "Enter_Title_Here") - 1
                txtEdit.SelectionLength = 16
            End If
        End If

        Dim VisualEditingLocal As Boolean

        If LCase(GetSetting("Aurora Web Editor", "Settings", "AskEditingMode", "false")) = "true" Then
            Dim WindowModality As New frmEditingMode
            WindowModality.ShowDialog(Me)
            VisualEditingLocal = WindowModality.EditVisually
        Else
            VisualEditingLocal = LCase(GetSetting("Aurora Web Editor", "Settings", "DefaultEditingMode", "visual")) = "visual"
        End If

        ' When asked, the chosen mode decides; otherwise the default mode does.
        If VisualEditingLocal = True Then
            tabEditingMode.SelectedIndex = 1
            DHTMLEdit.NewDocument()
            OpenWYSIWYG(FilePathLocation)
        End If

        ' The first snapshot holds the starting text. boolDirty is cleared last because the Text
        ' assignments above set it.
        UndoRedoPosition = 1
        'record the first document change
        UndoRedoChange()
        boolDirty = False
    End Sub

    Private Sub frmWrite_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'handles the circumstances of if the user is forced to save the document before closing the form
        On Error Resume Next
        ' Both flags are checked, since visual edits do not raise txtEdit's TextChanged.
        If boolDirty = True Or DHTMLEdit.IsDirty = True Then
            Dim UserPrompt As MsgBoxResult
            UserPrompt = MsgBox("Changes made to """ & Me.Text & """ have not yet been saved. Do you want to save changes before closing?" & vbCrLf & vbCrLf & "- Click 'Yes' to save recent changes." & vbCrLf & "- Click 'No' to close this document without saving any changes." & vbCrLf & "- Click 'Cancel' to return to the document without closing it.", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "Save Changes to " & Me.Text & "?")
            If UserPrompt = MsgBoxResult.Yes Then
                If DHTMLEdit.IsDirty = True Then SaveWYSIWYG(False)
                ' For a document never saved this opens the save dialog. If that is cancelled or
                ' the save fails, the window stays open.
                SaveDocument(FilePathLocation)
                If boolDirty = True Then e.Cancel = True
            ElseIf UserPrompt = MsgBoxResult.Cancel Then
                'abort the closing component
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub frmWrite_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        'lower the document count as this document is now being closed
        Document_Statistics.ReturnOpenDocuments -= 1
    End Sub

    Private Sub frmWrite_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        'Mono raises no MdiChildActivate when a document window closes, so the document tabs are rebuilt here too
        If TypeOf MdiParent Is frmMain Then CType(MdiParent, frmMain).RefreshTabDocuments()
    End Sub

    ''' <summary>
    ''' Fires every 10000 ms once a keypress enables it. It recolours only if colouring has never
    ''' finished, so after one complete run each tick does nothing; an AutoRefresh setting of
    ''' "false" turns it off altogether.
    ''' </summary>
    Private Sub tmrEnsureColourCoding_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEnsureColourCoding.Tick
        On Error Resume Next
        If LCase(GetSetting("Aurora Web Editor", "Settings", "AutoRefresh", "true")) = "false" Then Exit Sub
        If ColourCodingCompletedAtLeastOnce = False Then UpdateDocumentColourCoding(False)
    End Sub

    Private Sub tabEditingMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabEditingMode.SelectedIndexChanged
        ' Index 0 is the code tab and index 1 the visual tab, matching the order in which the
        ' designer adds them.
        If tabEditingMode.SelectedIndex = 0 Then
            'if it currently is being coded in visual mode, set visual to false and save the changes to the codebox
            SaveWYSIWYG(True)
            txtEdit.Focus()
        Else
            'if it currently is not being coded in visual mode, set it to visual and update the visual from the codebox
            DHTMLEdit.NewDocument()
            OpenWYSIWYG(FilePathLocation)
        End If
    End Sub

    ''' <summary>
    ''' Accepting text or files as Copy is what permits a drop; any other data gets None and is
    ''' refused.
    ''' </summary>
    Private Sub txtEdit_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtEdit.DragEnter
        On Error Resume Next
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Text is inserted at the caret by rebuilding Text around it, which drops the formatting, so
    ''' the document is recoloured. Dropped files are handled one at a time, and only those with a
    ''' "jpg" extension, in any case, become image tags; other files are ignored.
    ''' </summary>
    Private Sub txtEdit_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtEdit.DragDrop
        On Error Resume Next
        Dim FirstPart As Integer
        Dim SavedText As String
        Dim CurrentCount As Integer
        Dim ProcessFile As String = ""

        If e.Data.GetDataPresent(DataFormats.Text) = True Then
            'textbox text
            FirstPart = txtEdit.SelectionStart
            SavedText = txtEdit.Text.Substring(FirstPart)
            txtEdit.Text = txtEdit.Text.Substring(0, FirstPart)
            txtEdit.Text = txtEdit.Text & e.Data.GetData(DataFormats.Text).ToString
            txtEdit.Text = txtEdit.Text & SavedText
            Me.UpdateDocumentColourCoding(False)
        ElseIf e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'drops one or more files
            Dim MyFiles() As String
            ' Assign the files to an array.
            MyFiles = CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' Loop through the array and add the files to the list.
            For CurrentCount = 0 To MyFiles.Length - 1
                If LCase(GetFileExtension(MyFiles(CurrentCount))) = "jpg" Then
                    FirstPart = txtEdit.SelectionStart
                    SavedText = txtEdit.Text.Substring(FirstPart)
                    txtEdit.Text = txtEdit.Text.Substring(0, FirstPart)
                    ' ReturnValueOnly is True, so the function copies the file if needed and
                    ' returns the tag for this handler to insert.
                    txtEdit.Text = txtEdit.Text & InsertGalleryPhotoCompleteRequest(MyFiles(CurrentCount), True, True)
                    txtEdit.Text = txtEdit.Text & SavedText
                    Me.UpdateDocumentColourCoding(False)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Programmatic changes also land here, which is why the recolouring routines restore the
    ''' earlier value.
    ''' </summary>
    Private Sub txtEdit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEdit.TextChanged
        On Error Resume Next
        boolDirty = True
    End Sub

    Private Sub tabEditingMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabEditingMode.GotFocus
        'when the tab is changed by the user, set the focus to the appropriate textarea
        On Error Resume Next
        If VisualEditing = True Then
            DHTMLEdit.Focus()
        Else
            txtEdit.Focus()
        End If
    End Sub

    ''' <summary>
    ''' KeyDown runs before the key changes the text, so each snapshot taken here holds the text
    ''' from just before that keystroke.
    ''' </summary>
    Private Sub txtEdit_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEdit.KeyDown
        If e.KeyCode = Keys.Enter And e.Shift = True And ProcessingColourCoding = False Then
            'this inserts a <br> after a line.
            'The normal "enter" keystroke inserts a line break in both Windows and HTML, a "<p></p>" after a linebreak.
            txtEdit.SelectionColor = Color.Navy
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Bold)
            txtEdit.SelectedText = "<br>"
            txtEdit.SelectionColor = Color.Black
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Regular)
        End If
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter Then UndoRedoChange()
        If e.KeyCode = Keys.Space Or e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Tab Or e.KeyCode = Keys.Back Or e.KeyCode = Keys.Decimal Then UndoRedoChange()
    End Sub

    Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click
        CutData()
    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        CopyData()
    End Sub

    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        PasteData()
    End Sub

    Private Sub DHTMLEdit_DisplayChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DHTMLEdit.DisplayChanged
        'this will set boolChecked to true when the user makes a change to the visual editing
        'this only functions under command codes, such as bold, by hitting control + B, and it cannot
        'find what the user clicks on and this must be assigned to all runindividual controls that the
        'user can use. It is less reliable and less efficient however than the preferred text area KeyDowns,
        'and so it must only be used reluctantly.
        boolCheckedFont = True
    End Sub

    Private Sub DHTMLEdit_DocumentComplete(ByVal sender As Object, ByVal e As System.EventArgs) Handles DHTMLEdit.DocumentComplete
        boolCheckedFont = True
    End Sub

    Private Sub DHTMLEdit_ShowContextMenu(ByVal sender As System.Object, ByVal e As AxDHTMLEDLib._DHTMLEditEvents_ShowContextMenuEvent) Handles DHTMLEdit.ShowContextMenu
        'Display the contextmenu, refer to the context menu item properties for context menu items
        'also provides access to the source code from the context menu
        cmnuDHTML.Show(sender, e.xPos, e.yPos)
    End Sub

    Private Sub mnuBackgroundImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBackgroundImage.Click
        SetPageBackground()
    End Sub

    Private Sub txtEdit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEdit.KeyPress
        'Syntax Coding Reference Points:
        'if = " then make everything that follows go gray, otherwise make it teal. end both when a space is and " is hit at the same time, or at any time for =.

        On Error Resume Next
        ' A key pressed during recolouring is discarded and ends that run early.
        If ProcessingColourCoding = True Then
            e.Handled = True
            CancelColourCode = True
            Exit Sub
        ElseIf UseColourCoding = False Then
            e.Handled = False
            Exit Sub
        ElseIf txtEdit.SelectionStart <> SyntaxCursorPosition + 1 Then
            'this detects if the current key is pressed may have bypassed a syntax flag
            SyntaxInElement = False
            SyntaxInAttribute = False
            SyntaxInValue = False
        End If
        ' Stored for the movement check at the next keypress.
        SyntaxCursorPosition = txtEdit.SelectionStart

        'make sure things turn navy if the > and < keys are hit
        If e.KeyChar = "<" Then
            txtEdit.SelectionColor = Color.Navy
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Bold)
            SyntaxInElement = True
        ElseIf e.KeyChar = ">" Then
            txtEdit.SelectionColor = Color.Navy
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Bold)
            ' ">" is inserted here in navy and e.Handled stops a second copy. The colour is then
            ' reset to black, so text typed after the tag is plain.
            txtEdit.SelectedText = ">"
            e.Handled = True
            txtEdit.SelectionColor = Color.Black
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Regular)
            SyntaxInElement = False
            SyntaxInAttribute = False
            SyntaxInValue = False
        End If

        'make things teal if the current key is a space bar character,
        'except under special circumstances where it is between two syntax ("" characters)
        If e.KeyChar = " " And (IsInElement(e.KeyChar) Or SyntaxInElement = True) And SyntaxInValue = False Then
            SyntaxInAttribute = True
            txtEdit.SelectionColor = Color.Teal
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Regular)
        End If

        'turn things teal and off if the quote or space character is hit
        If SyntaxInValue = True And IsInElement(e.KeyChar) = True And (e.KeyChar = """"c Or e.KeyChar = " ") Then
            SyntaxInValue = False
            txtEdit.SelectionColor = Color.Teal
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Regular)
        End If

        'if the current key is equal to =, the preceeding syntax becomes "blurred" by
        'making the font turn gray, as it contains values, not functionality for the element.
        'also, a " character turns into a syntax mode if it already is not activated
        If (e.KeyChar = """"c Or e.KeyChar = "=") And (SyntaxInElement = True Or IsInElement(e.KeyChar)) And SyntaxInValue = False Then
            If SyntaxInValue = False Then
                SyntaxInValue = True
                txtEdit.SelectionColor = Color.Gray
            End If
        End If

        'makes sure that the document is updated to the colour syntax
        tmrEnsureColourCoding.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds an `&lt;img src="..."&gt;` tag for an image file. When copying is requested, the file
    ''' goes into the document's folder as a lowercased name with underscores, so "My Photo.JPG"
    ''' becomes "my_photo.jpg", and the tag refers to that name only. The tag is then returned,
    ''' typed at the caret in code view, or pasted into the visual selection.
    ''' </summary>
    Public Function InsertGalleryPhotoCompleteRequest(ByVal RequestedFileName As String, ByVal CopyFileToDocumentLocation As Boolean, ByVal ReturnValueOnly As Boolean) As String
        'inserts a gallery photo or any non-listed photo into the document location to make the webpage completely functional and independent
        On Error Resume Next
        Dim OutgoingCode As String
        Dim TempCheck As Boolean
        Dim OutgoingFileName As String = RequestedFileName
        TempCheck = False

        'handle the copying of a file outside the current webpage directory over to the current directory
        'so that the file can be written into the code and hyperlinked within the document
        If CopyFileToDocumentLocation = True Then
            If CheckIfFileExists(RequestedFileName) = True Then
                ' An unsaved document has no folder to copy into, so the user is offered a save
                ' first.
                If FilePathLocation = "" Then
                    If MsgBox("The webpage document you are working on has not yet been saved." & vbCrLf & vbCrLf & "It is recommended that you save your document before inserting an image from the Gallery so that the image can automatically be saved in the same folder as your webpage." & vbCrLf & vbCrLf & "Would you like to save your webpage now?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Aurora Web Editor Gallery") = MsgBoxResult.Yes Then
                        'save as
                        SaveDocumentAs()
                        ' If the save does not produce a path, copying is skipped and the tag
                        ' keeps the original full path.
                        If FilePathLocation = "" Then GoTo NoSaveRequest
                        'need to set this to true when file location is updated
                        TempCheck = True
                    End If
                End If
            End If
            Dim DestinationPath As String = ReturnPathFromFile(FilePathLocation)
            If System.IO.Directory.Exists(DestinationPath) Then
                'copy the file over to the text area
                OutgoingFileName = LCase(Replace(StripFileNamePath(OutgoingFileName), " ", "_"))
                If CheckIfFileExists(RequestedFileName) = True Then
                    ' An existing file of that name in the destination is reused, not overwritten.
                    If CheckIfFileExists(DestinationPath & OutgoingFileName) = False Then System.IO.File.Copy(RequestedFileName, DestinationPath & OutgoingFileName)
                End If
                'don't save to web page directory if it already exists or photo no longer exists
                If CheckIfFileExists(DestinationPath & OutgoingFileName) = False Then OutgoingFileName = RequestedFileName
            End If
        End If

NoSaveRequest:
        OutgoingCode = ""
        OutgoingCode = "<img src=" & """" & OutgoingFileName & """>"

        If ReturnValueOnly = True Then
            'return the value only
            InsertGalleryPhotoCompleteRequest = OutgoingCode
        ElseIf VisualEditing = False Then
            'set the browser to enter edit mode and update the code there
            txtEdit.SelectedText = OutgoingCode
            UpdateDocumentColourCoding(False)
            txtEdit.Focus()
        Else
            'set the browser to enter edit mode and update the code there
            AddCodetoVisualEditor(OutgoingCode)
            ' After a save made here, the visual view is rebuilt so that its BaseURL points at the
            ' new folder and the relative image path resolves.
            If TempCheck = True Then
                SaveWYSIWYG(False)
                OpenWYSIWYG(FilePathLocation)
            End If
        End If
    End Function

    ''' <summary>
    ''' Late-bound MSHTML calls: the document's selection gives a text range, and pasteHTML replaces
    ''' that range with the given markup. Any failure along the chain is ignored.
    ''' </summary>
    Public Sub AddCodetoVisualEditor(ByVal CodeToInsert As String)
        'adds the code to the visual editor
        On Error Resume Next
        Dim TempVar As Object
        TempVar = DHTMLEdit.DOM
        TempVar = TempVar.selection
        TempVar = TempVar.createrange
        TempVar.pasteHTML(CodeToInsert)
    End Sub

    Private Sub cmnuDHTML_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmnuDHTML.Opening
        'enables or disables the undo and redo options based on whether the action can be performed from the visual editor
        If VisualEditing = True Then
            'add or remove the undo/redo options based on whether they should be enabled or disabled in visual editing mode
            If CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO) = True Then
                mnuRedo.Enabled = True
            Else
                mnuRedo.Enabled = False
            End If
            If CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO) = True Then
                mnuUndo.Enabled = True
            Else
                mnuUndo.Enabled = False
            End If
        Else
            'add or remove the undo/redo options based on whether they should be enabled or disabled in code editing mode
            mnuRedo.Enabled = txtEdit.CanRedo
            mnuUndo.Enabled = txtEdit.CanUndo
        End If
    End Sub

    Private Sub mnuUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUndo.Click
        On Error Resume Next
        If VisualEditing = False Then
            ' Uses the RichTextBox's built-in undo, which is separate from the snapshot ring.
            If txtEdit.CanUndo = True Then txtEdit.Undo()
        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO)
        End If
    End Sub

    Private Sub mnuRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRedo.Click
        On Error Resume Next
        If VisualEditing = False Then
            If txtEdit.CanRedo = True Then
                ' A pending redo whose action is named "Delete" is skipped.
                If txtEdit.RedoActionName <> "Delete" Then
                    txtEdit.Redo()
                End If
            End If
        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO)
        End If
    End Sub
End Class
