Option Explicit On

Imports System.Windows.Forms.HtmlElement
Imports System.ComponentModel


Public Class frmWrite

    Public boolDirty As Boolean
    Public FilePathLocation As String
    Public UseColourCoding As Boolean
    Private ColourCodingCompletedAtLeastOnce As Boolean
    Private CancelColourCode As Boolean
    Private ProcessingColourCoding As Boolean

    Public SyntaxInElement As Boolean
    Public SyntaxInAttribute As Boolean
    Public SyntaxInValue As Boolean
    Public SyntaxCursorPosition As Long
    'The code in these global variables is what the colour coding feature uses to track the syntax of the document

    Public VisualEditing As Boolean
    '^This global property is used to track wether or not the user is using DHTML editing in the active document.


    'The following function determines wether or not the designated command is currently allowed
    Public Function CommandAvailable(ByVal RequestedCommand As DHTMLEDLib.DHTMLEDITCMDID) As Boolean
        Select Case DHTMLEdit.QueryStatus(RequestedCommand)
            ' A latched command is a toggle that is already on, and it still counts as available.
            Case DHTMLEDLib.DHTMLEDITCMDF.DECMDF_ENABLED, DHTMLEDLib.DHTMLEDITCMDF.DECMDF_LATCHED
                Return True
            Case Else
                Return False
        End Select
    End Function

    Public Sub OpenWYSIWYG(ByVal RequestedFileName As String)
        'Before switching to a WYSIWYG view, this code copies text from the text view
        '(the one where you hand edit code) to the DHTML control, and it sets attributes to allow the control
        'to work properly
        DHTMLEdit.DocumentHTML = txtEdit.Text
        'When you switch to this view
        If RequestedFileName <> "" Then
            ' BaseURL is set only for a document that has a file name; an unsaved document leaves
            ' it as it was.
            DHTMLEdit.BaseURL = ReturnPathFromFile(RequestedFileName)
        End If


        'Set the global visual editing flag (FYI, visual editing refers to the control that lets the user
        'have text and other objects on a page modified by graphical/visual means instead of code)
        VisualEditing = True
    End Sub


    'The public subroutine SaveWYSIWYG lets the object know to save the text in the link
    'to the WYSIWYG control, or in the case of the colour coding feature... even more details
    Public Sub SaveWYSIWYG(ByVal ResetToEditing As Boolean)
        On Error Resume Next
        If VisualEditing = True Then
            ' The HTML is copied back only when the visual control reports changes, so unchanged
            ' hand-written markup is not replaced by the control's regenerated HTML.
            If DHTMLEdit.IsDirty Then
                txtEdit.Text = DHTMLEdit.DocumentHTML
            End If

            If ResetToEditing = True Then
                tabEditingMode.SelectedIndex = 0
                txtEdit.Focus()
                ' The visual control is cleared after its HTML is copied, so a later OpenWYSIWYG
                ' starts from txtEdit's text.
                DHTMLEdit.NewDocument()
                VisualEditing = False
                ' Setting txtEdit.Text above removes all colouring, so the document is recoloured.
                UpdateDocumentColourCoding(False)
            End If
        End If

    End Sub


    'The following subroutine updates the colour coding in the current document.
    '
    'NOTE:
    'THE REST OF THE SUB SHOULD NOT BE CALLED UNLESS THE EDIT CONTROL RESPONSIBLE FOR
    'COLOUR SYNTAX CURRENTLY HAS THE FOCUS.
    '
    'Colour coding works by first importing the code that needs to be colour coded into a
    'RichTextBox control whose properties are not visible (txtColourCode).
    'Every element based in-between HTML tags (those that being in < and end with > ) is coloured navy.
    'Everything after the first space inside a tag is coloured teal (attributes), and every value
    'after an "=" inside a tag is coloured gray.
    Public Sub UpdateDocumentColourCoding(ByVal RunAsModal As Boolean)
        ' Any failing step is skipped and the next line runs, so the flags at the end are still
        ' reset.
        On Error Resume Next


        'Check to see if the user wants the function to automatically colour code the document first
        If UseColourCoding = False Then Exit Sub
        If ProcessingColourCoding = True Then Exit Sub

        Dim ChunksFound As Boolean = True
        'The variable ChunksFound keeps track wether or not another syntax "chunk" chunk was detected

        ProcessingColourCoding = True
        'ProcessingColourCoding keeps track wether or not key up input should be processed by the control
        'Keypresses are sometimes buffered while processing a previous key press in some controls.


        Dim CharacterCount, CharacterUsedChoice As Integer

        Dim LineCount, PreviousCharacterUsedChoice, CharacterEndChoice As Integer

        Dim ReturnedText As String

        Dim CharacterIndexSelectionStart, InitialCursorPosition As Long
        Dim InitialCharacterIndex As Integer

        'These variables keep track of the cursor's initial postion in the edit control
        InitialCharacterIndex = txtColourCode.GetCharIndexFromPosition(New Point(0, 0))

        txtColourCode.Text = txtEdit.Text
        ' Assigning txtEdit.Rtf further down raises TextChanged, which sets boolDirty. The value
        ' is saved here and restored at the end, so recolouring never marks the document as
        ' changed.
        Dim boolOldDirty As Boolean = Me.boolDirty
        CharacterIndexSelectionStart = txtEdit.SelectionStart
        ' InitialCursorPosition holds the selection length, not a position. It is restored as the
        ' length below.
        InitialCursorPosition = txtEdit.SelectionLength

        With txtColourCode
            .SelectionStart = 0
            .SelectionLength = Len(txtColourCode.Text)
            ' Every previous colour and bold is reset first, so text that is no longer inside a
            ' tag loses its old colouring.
            .SelectionColor = Color.Black
            .SelectionFont = New Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, FontStyle.Regular)
        End With



        'The next statistic is loop that takes care of most of the colour coding
        Do While CharacterCount < Len(txtColourCode.Text)


            ' ChunksFound is cleared below and never set again. If CharacterCount is still 0 on a
            ' second pass, no chunk advanced the position, so the loop stops rather than spin.
            If CharacterCount = 0 And ChunksFound = False Then Exit Do
            ChunksFound = False
            'The previous lines of code block the program from coloring text or changing fonts if there is no fonts
            'left to find

            If RunAsModal = False Then Application.DoEvents()
            'Let the other events run on a non-modal/uncritically pass of text

            If CancelColourCode = True Then
                'If a key is pressed while the code is being coloured, cancel updating ALL of the
                'font attributes, immediately reset the cursor position and the length of the selected text.
                txtColourCode.SelectionStart = CInt(CharacterIndexSelectionStart)
                ' The keystroke that cancels the pass is swallowed (e.Handled). The partially
                ' coloured text copied back below therefore still matches what txtEdit held.
                txtColourCode.SelectionLength = CInt(InitialCursorPosition)
                Exit Do
            End If
            ' InStr is 1-based, so subtracting 1 gives the 0-based index that SelectionStart
            ' expects, and -1 when no "<" is left. CharacterEndChoice stays 1-based, which is the
            ' 0-based index just past the ">". For "ab<p>", that gives start 2 and end 5, so the
            ' length is 3 and covers "<p>".
            CharacterUsedChoice = InStr(CharacterCount + 1, txtColourCode.Text, "<") - 1

            'The next statistic is what searches for the ">" that closes the tag.
            'This statistic has two purposes.
            'The first - the easiest - is making sure multiple lines of code do't get selected and turned
            'squarely into an "attribute"
            'The second is what selects attributes in elements on multiple lines

            CharacterEndChoice = InStr(CharacterCount + 1, txtColourCode.Text, ">")


            ' If a second "<" lies between this "<" and the ">" found, that ">" belongs to a later
            ' tag. The chunk then ends at the next line break or space instead. For example, in
            ' "<a <b>", "<a" starts at 0 and ">" is at 6; Mid gives "<a <b>", which has "<" at 4,
            ' so the end moves to the space at 3 and "<a " is coloured.
            If InStr(2, Mid(txtColourCode.Text, CharacterUsedChoice + 1, CharacterEndChoice - CharacterUsedChoice), "<") >= 1 Then
                If InStr(1, Mid(txtColourCode.Text, CharacterUsedChoice, CharacterEndChoice - CharacterUsedChoice), vbCr) > 0 Then
                    CharacterEndChoice = InStr(CharacterCount + 1, txtColourCode.Text, vbCr)
                Else
                    CharacterEndChoice = InStr(CharacterCount + 1, txtColourCode.Text, " ")
                End If
            End If

            If CharacterUsedChoice = -1 OrElse CharacterEndChoice > Len(txtColourCode.Text) Then
                'Tells the program to exit immediately when it has done all it can when the code of the control has
                'all of its syntax found and coloured
                Exit Do
            End If
            'Otherwise the program keeps changing the syntax of the control


            txtColourCode.SelectionStart = CharacterUsedChoice
            txtColourCode.SelectionLength = CharacterEndChoice - CharacterUsedChoice
            txtColourCode.SelectionColor = Color.Navy
            txtColourCode.SelectionFont = New Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, FontStyle.Bold)
            ReturnedText = txtColourCode.SelectedText

            ' The next search for "<" and ">" starts just after the closing ">" of this chunk.
            CharacterCount = CInt(CharacterEndChoice)

            If InStr(1, txtColourCode.SelectedText, " ") <> 0 Then
                txtColourCode.SelectionStart = CharacterUsedChoice + InStr(1, ReturnedText, " ")
                ' Teal runs from just after the first space to just before the closing ">". For
                ' "<a href=x>", the space is at 3 and the end is 10, so the start is 3 and the
                ' length is 10-0-3-1=6, which selects "href=x".
                txtColourCode.SelectionLength = CharacterEndChoice - CharacterUsedChoice - InStr(1, ReturnedText, " ") - 1
                txtColourCode.SelectionColor = Color.Teal
                txtColourCode.SelectionFont = New Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, FontStyle.Regular)
            End If

            LineCount = 1


            Do While LineCount <> Len(ReturnedText)
                'This loop filters through all of the attributes in a tag one by one,
                'changing their values to gray
                If RunAsModal = False Then Application.DoEvents()
                'Let the other events run on a non-modal/uncritically pass of text


                'Continue to look for more attributes
                If InStr(LineCount, ReturnedText, "=") <> 0 Then


                    'First, look for the first syntax chunk
                    PreviousCharacterUsedChoice = InStr(LineCount, ReturnedText, "=")

                    'Then look for values.
                    'The first syntax chunk syntax are simply surrounded by quotation characters
                    If Mid(ReturnedText, PreviousCharacterUsedChoice + 1, 1) = Chr(34) Then
                        CharacterEndChoice = InStr(PreviousCharacterUsedChoice + 2, ReturnedText, Chr(34))
                    Else
                        'If value chunks aren't in quotes, they go from an equal sign to the end of the word
                        CharacterEndChoice = InStr(PreviousCharacterUsedChoice + 2, ReturnedText, " ")
                    End If
                    If CharacterEndChoice = 0 Then
                        ' With no closing quote or space, the value runs to the last character
                        ' before the closing ">".
                        CharacterEndChoice = Len(ReturnedText) - 1
                    End If
                Else
                    Exit Do
                    'Exit because there are no more attribute values in ReturnedText
                End If
                'After finding each half of the attribute syntax, formatting is changed for that syntax chunk only
                If LineCount = 0 Then
                    Exit Do
                End If
                ' PreviousCharacterUsedChoice is the 1-based position of "=", so adding the tag
                ' start gives the index of the character after "=". For '<a href="x">', "=" is at
                ' 8 and the closing quote is at 11, so the grey selection is '"x"' with length 3.
                ' Unquoted "<a href=x>" has no later space, so the end becomes 9 and only "x"
                ' turns grey.
                txtColourCode.SelectionStart = CharacterUsedChoice + PreviousCharacterUsedChoice
                txtColourCode.SelectionLength = CharacterEndChoice - PreviousCharacterUsedChoice
                txtColourCode.SelectionColor = Color.Gray
                ' When a value ran to the end of the tag, LineCount is pushed to the length of the
                ' tag to stop the loop. Otherwise the next search for "=" starts at the end of
                ' this value.
                If LineCount = Len(ReturnedText) - 1 Then
                    LineCount = Len(ReturnedText)
                Else
                    LineCount = CharacterEndChoice
                End If
            Loop
        Loop


        'When the colour coding code is all done, copy the coloured text to the RichTextBox
        'control (txtEdit) and restore the boolDirty variable and the cursor's location
        txtEdit.Rtf = txtColourCode.Rtf

        txtColourCode.Text = ""


        txtColourCode.SelectionStart = InitialCharacterIndex
        txtEdit.SelectionStart = CInt(CharacterIndexSelectionStart)
        txtEdit.SelectionLength = CInt(InitialCursorPosition)


        Me.boolDirty = boolOldDirty
        ProcessingColourCoding = False
        CancelColourCode = False
        ' This is set even after a cancelled pass. From then on tmrEnsureColourCoding stops
        ' triggering further passes.
        ColourCodingCompletedAtLeastOnce = True
    End Sub


    'The following subroutine turns colour coding off and strips the existing syntax colouring
    'from the document
    Public Sub DisableColourCoding()
        On Error Resume Next
        UseColourCoding = False
        'Variables used for exact code positions
        Dim CharacterCount As Integer
        'These variables keep track of the cursor's initial postion in the edit control
        Dim boolOldDirty As Boolean
        Dim CharacterIndexSelectionStart, InitialCursorSelection As Long

        ProcessingColourCoding = True

        'This statistic is used to find the CharacterCount, and is probably necessary
        'received:  http://www.codeproject.com/Questions/370794/How-to-obtain-character-index-in-a-multiline-RichTe
        'to be just one of many ways to find the CharacterCount.  It returns the CharacterCount as an integer
        CharacterCount = txtColourCode.GetCharIndexFromPosition(New Point(0, 0))

        'This next command copies the final text from the text view (the easy to modify one) to the
        'hidden colour coding box, but strips it of colours and fonts
        txtColourCode.Text = txtEdit.Text


        boolOldDirty = Me.boolDirty
        'The old dirty setting must be stored as it is automatically changed when text is changed.

        CharacterIndexSelectionStart = txtEdit.SelectionStart
        InitialCursorSelection = txtEdit.SelectionLength


        'Code set to : Remove All Syntax Highlighting
        With txtColourCode
            .SelectionStart = 0
            .SelectionLength = Len(txtColourCode.Text)
            .SelectionColor = Color.Black
            .SelectionFont = New Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, FontStyle.Regular)
            'The code from above is part of the DisableColourCoding subroutine, and is what actually
            'removes the syntax coloring
        End With


        'This code puts the RTF code from the txtColourCode in a rather invisible place in the
        'form to the easy-to-edit text box.  Because the txtColourCode text box is always hidden
        'the user should never see the Rtf's being changed
        txtEdit.Rtf = txtColourCode.Rtf

        'Lastly, reset the cursor point of both controls back to where they were before
        txtColourCode.Text = ""
        txtColourCode.SelectionStart = CharacterCount
        txtEdit.SelectionStart = CInt(CharacterIndexSelectionStart)
        txtEdit.SelectionLength = CInt(InitialCursorSelection)


        Me.boolDirty = boolOldDirty


        'This resumes hand editing of the code after the program has finished.
        ProcessingColourCoding = False
        CancelColourCode = False
        ColourCodingCompletedAtLeastOnce = True
    End Sub
    'End of the code block

    'The following function tells whether the cursor is inside an HTML tag, which is useful for telling
    'where to start and stop coloring syntax
    Private Function IsInElement(ByVal KeyValue As String) As Boolean
        On Error Resume Next
        'Obtain the last tag before the current key press event
        Dim PointToTagStart As Long
        ' The search goes backward from the character just before the caret. For "<a hr" with the
        ' caret at 5, "<" is at 1 and Mid(1,5) has no ">", so the caret is inside a tag.
        PointToTagStart = InStrRev(txtEdit.Text, "<", txtEdit.SelectionStart)
        If PointToTagStart <> 0 Then
            'Check to see if the tag is still open by whether it has a concluding > sign
            If InStr(1, Mid(txtEdit.Text, CInt(PointToTagStart), CInt((txtEdit.SelectionStart - PointToTagStart) + 1)), ">") = 0 Then
                IsInElement = True
            End If
        End If


        ' A ">" being typed closes the tag, so the caret is treated as outside the tag.
        If KeyValue = ">" Then
            'IF ">" has been pressed, the function cannot simply wait for the intial tag to have its ending,
            'because ">" is already here!
            IsInElement = False
        End If


    End Function


    Public Sub ChangeWordWrapTextSetting(ByVal WordWrap As Boolean)
        On Error Resume Next
        If WordWrap = True Then
            txtEdit.WordWrap = True
            ' This is the same WordWrap setting that frmWrite_Load reads on opening.
            SaveSetting("Aurora Web Editor", "Settings", "WordWrap", "true")
        Else
            txtEdit.WordWrap = False
            SaveSetting("Aurora Web Editor", "Settings", "WordWrap", "false")
        End If
    End Sub


    'The following function changes the background of a wepage, both by setting the code and
    'opening a Wysiwyg View
    Public Sub SetPageBackground()
        On Error Resume Next
        Dim BodyCode As String
        Dim UseWYSYWYG As Boolean = VisualEditing
        ' Visual edits are copied into txtEdit without leaving visual mode, because the body tag
        ' is read from txtEdit.
        If VisualEditing = True Then SaveWYSIWYG(False)


        'If the page was found to use the <body> tag, take the text until after the >
        BodyCode = Mid(txtEdit.Text, InStr(LCase(txtEdit.Text), "<body"), InStr(InStr(LCase(txtEdit.Text), "<body"), LCase(txtEdit.Text), ">") - InStr(LCase(txtEdit.Text), "<body") + 1)


        'The next statistic creates an instance of the page background and margins form to use,
        'and passes the body code to it
        Dim PageBackgroundMarginsForm As New frmPageBackground
        PageBackgroundMarginsForm.BodyCodeInput = BodyCode
        PageBackgroundMarginsForm.ParentDocumentFileName = Me.FilePathLocation
        PageBackgroundMarginsForm.ShowDialog(Me)
        'Grab what {will become} the new body code now.
        If PageBackgroundMarginsForm.BodyCodeOutput <> "" Then

            If InStr(LCase(txtEdit.Text), "<body") = 0 Then
                'Give the text a <body> tag if it doesn't have one if the code enter for the background
                'returned something important
                txtEdit.Text = "<body>" & vbCrLf & txtEdit.Text
                ' This is the tag just prepended, so the Replace below swaps it for the new body
                ' code.
                BodyCode = "<body>"
            End If

            'Replace old body code with the new body code obtained from the boxes in the form
            txtEdit.Text = Replace(txtEdit.Text, BodyCode, PageBackgroundMarginsForm.BodyCodeOutput)
        End If

        'If using dhtml editing before opening the page background form was enabled before,
        'show the posibly changed code back in the visual view.
        'Otherwise update the colour coding of the document code.
        If UseWYSYWYG = True Then
            OpenWYSIWYG(FilePathLocation)
        Else
            UpdateDocumentColourCoding(False)
        End If

    End Sub


    'The following sub is reserved for indenting code.
    Public Sub IndentCode(ByVal MoveRight As Boolean)
    End Sub


    'This sub checks the spelling on the current document
    Public Sub CheckDocumentSpelling()
        On Error Resume Next
        If VisualEditing = True Then
            SaveWYSIWYG(True)
        End If

        ' This is bound late, so GetLanguage and Start are resolved at run time.
        Dim SpellingDialog As Object = New SpellingDialogForm

        Call SpellingDialog.GetLanguage()
        'Check if the spelling mode was actually started
        If SpellingDialog.Start(txtEdit) Then
            SpellingDialog.ShowDialog()
        End If

        ' This is shown whether or not the spelling dialog opened.
        MsgBox("The spelling check is complete", MsgBoxStyle.Information, "Aurora Web Editor")

    End Sub


    'This finding code creates a new instance of the find form and displays it.
    Public Sub FindTextInDocument(ByVal SetUpAsReplace As Boolean)
        On Error Resume Next
        Dim FindForm As New frmFind
        ' An owned form stays above its owner and closes with it.
        Me.AddOwnedForm(FindForm)
        If SetUpAsReplace = True Then
            FindForm.SetUpReplace()
        End If
        FindForm.ShowDialog()
        Me.RemoveOwnedForm(FindForm)
        FindForm.Dispose()
    End Sub


    'The following code provides for the user to find a certain character in a line of code (useful for sometimes fixing errors)
    Public Sub GoToCharacter()
        If VisualEditing = True Then
            SaveWYSIWYG(True)
        End If
        Dim CharacterNumber As Integer
        Dim CharacterSearchWindow As New frmGoToCharacter
        CharacterSearchWindow.ShowDialog(Me)


        'Now, obtain the results of the form that was run!
        CharacterNumber = CharacterSearchWindow.RequestedCharacterNumber
        ' 0 means no character number was returned.
        If CharacterNumber = 0 Then Exit Sub
        If CharacterNumber > Len(txtEdit.Text) Then
            MsgBox("The character number you entered exceeds the total number of characters in the document.", MsgBoxStyle.Information, "Character Exceeded")
            Exit Sub
        End If
        ' SelectionStart is 0-based, so character number N selects the character after the first
        ' N. In "abc", 1 selects "b", and 3 passes the check but selects nothing.
        txtEdit.SelectionStart = CharacterNumber
        txtEdit.SelectionLength = 1
    End Sub


    'The following code finds a designated number line the user defines in the document
    Public Sub GoToLine()
        If VisualEditing = True Then
            SaveWYSIWYG(True)
        End If

        ' Errors raised while saving the visual view above are not suppressed.
        On Error Resume Next
        Dim PreviousLinePosition, FirstLineMode, RequestedLineNumber As Integer
        Dim CharacterSearchWindow As New frmGoToCharacter
        CharacterSearchWindow.lblRequestNumber.Text = "Go to line number:"
        CharacterSearchWindow.Text = "Go To Line"
        CharacterSearchWindow.ShowDialog(Me)
        RequestedLineNumber = CharacterSearchWindow.RequestedCharacterNumber
        Dim LineCount As Integer
        Dim StringPosition As Integer = 1
        LineCount = 1
        Dim LinePosition As Integer = 0
        Do
            PreviousLinePosition = LinePosition
            LinePosition = InStr(StringPosition, txtEdit.Text, vbLf)
            If LinePosition >= 1 Then
                LineCount = LineCount + 1
                StringPosition = LinePosition + 1
            End If
        Loop Until LineCount >= RequestedLineNumber Or LinePosition = 0
        If LineCount < RequestedLineNumber Then
            MsgBox("The line number you entered exceeds the number of total lines in the document", MsgBoxStyle.Information, "Go To Line")
            Exit Sub
        End If

        Dim ExactLinePosition As Integer = 1
        If LinePosition = 0 Then
            PreviousLinePosition = 0
            LinePosition = Len(txtEdit.Text)
            ExactLinePosition = 0
        End If

        If FirstLineMode = 1 Then
            LinePosition = 0
            PreviousLinePosition = InStr(1, txtEdit.Text, vbCr)
            If PreviousLinePosition = 0 Then PreviousLinePosition = Len(txtEdit.Text)
            ExactLinePosition = 0
        End If


        With txtEdit
            .SelectionStart = LinePosition
            .SelectionLength = 0
            If RequestedLineNumber = 1 Then
                txtEdit.SelectionStart = 0
            End If
            .Focus()
        End With

    End Sub



    'The following code creates an instance of the file "save as" dialog box, filled with the name of the current file
    Public Sub SaveDocumentAs()
        On Error Resume Next

        'Open up the save dialog box
        If FilePathLocation <> "" Then
            cdlSave.FileName = FilePathLocation
        End If
        If cdlSave.ShowDialog() <> DialogResult.OK Then Exit Sub


        If cdlSave.FileName <> "" Then
            'If cdlSave was cancelled, exit the save function so the document won't save
            SaveDocument(cdlSave.FileName)
        End If

    End Sub


    'The following code saves the active document.  It is recommended that the procedure used to do this be called
    'because there is a code file nuance that requires it 
    Public Sub SaveDocument(ByVal RequestedFileName As String)
        On Error Resume Next

        'The following code checks if there is a SavedAs file name.  If not, then an instance of the file save dialog box
        'opens up
        If RequestedFileName = "" Then
            ' SaveDocumentAs calls back here with the chosen name.
            SaveDocumentAs()
            Exit Sub
        End If

        ' This replaces Resume Next, so a failed write jumps to SaveError and skips the steps that
        ' mark the document saved.
        On Error GoTo SaveError

        If VisualEditing = True Then
            SaveWYSIWYG(False)

        End If
        ' PlainText writes only the characters; the colours are display-only.
        txtEdit.SaveFile(RequestedFileName, RichTextBoxStreamType.PlainText)
        boolDirty = False
        Me.Text = StripFileNamePath(RequestedFileName)
        FilePathLocation = RequestedFileName

        Exit Sub
SaveError:
        Call GeneralFileError(Err.Number)

    End Sub


    Private Sub frmWrite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is paired with the decrement in frmWrite_Closed.
        ReturnOpenDocuments += 1 'This keeps track of how many documents are loaded

        'The following code checks the state of whether or not hyperlink detection is turned on on load
        '(strictly speaking there is no reason to turn this off)
        If LCase(GetSetting("Aurora Web Editor", "Settings", "ShowHyperlinks", "true")) = "true" Then
            txtEdit.DetectUrls = True
        Else
            txtEdit.DetectUrls = False
        End If

        'The next statistic checks whether or not word wrap is turned on on load (not a good idea for coding)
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


        'On Load, the form will search if the start-up code should be enabled or disabled

        If LCase(GetSetting("Aurora Web Editor", "Settings", "UseStartUpCode", "true")) = "true" Then

            'If the startup code is to be displayed (as the default setting for this program is),
            'set the startup code to be loaded and displayed in the edit box.
            txtEdit.Text = GetSetting("Aurora Web Editor", "Settings", "StartUpCode", ReturnDefaultStartupCode)
        End If

        If LCase(GetSetting("Aurora Web Editor", "Settings", "SelectTitle", "true")) = "true" Then

            'If the user wants the title selected on document opening, and the title is standard,
            '(yes, this does mean that if the user starts the document with "Enter_Title_Here" but
            ' changes some of it, than it won't select the proper title!)
            If InStr(txtEdit.Text, "Enter_Title_Here") >= 1 Then
                'Finds the document if it starts with a standard title (Yep, that's right, Enter_Title_Here)
                txtEdit.SelectionStart = InStr(txtEdit.Text, "Enter_Title_Here") - 1
                ' 16 is the length of "Enter_Title_Here".
                txtEdit.SelectionLength = 16
            End If
        End If

        Dim EditVisually As Boolean = (LCase(GetSetting("Aurora Web Editor", "Settings", "DefaultEditingMode", "visual")) = "visual")
        If LCase(GetSetting("Aurora Web Editor", "Settings", "AskEditingMode", "false")) = "true" Then
            'prompt the user which mode of viewing they prefer

            Dim EditModeSelection As New frmEditingMode
            EditModeSelection.ShowDialog(Me)
            EditVisually = EditModeSelection.EditVisually

        End If
        ' When the prompt is shown, its answer replaces the DefaultEditingMode setting.
        If EditVisually = True Then
            'If prompted to edit using the visual editor, the view will be changed to the
            'visual editing view mode to begin editing
            tabEditingMode.SelectedIndex = 1
            DHTMLEdit.NewDocument()
            Call OpenWYSIWYG(FilePathLocation)
        End If

        'Lastly, the document is marked as unchanged, since loading the start-up code
        'is not a change made by the user
        boolDirty = False


    End Sub


    Private Sub frmWrite_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        On Error Resume Next

        'The following statistic checks to see if the document has had changes made to it, and gives the
        'option to save the document before closing it.
        Dim ActionTaken As MsgBoxResult
        ' Edits made in the visual view are not yet in txtEdit, so DHTMLEdit.IsDirty is checked as
        ' well as boolDirty.
        If boolDirty = True Or DHTMLEdit.IsDirty = True Then
            ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, which is the YesNoCancel button set.
            ' Critical (16) Or Question (32) gives 48, the exclamation icon.
            ActionTaken = MsgBox("Changes made to " & Chr(34) & Me.Text & Chr(34) & " have not yet been saved. Do you want to save changes before closing?" & vbCrLf & vbCrLf & "- Click 'Yes' to save recent changes." & vbCrLf & "- Click 'No' to close this document without saving any changes." & vbCrLf & "- Click 'Cancel' to return to the document without closing it.", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "Save Changes to " & Me.Text & "?")
            ' Choosing No falls through and lets the form close without saving.
            If ActionTaken = MsgBoxResult.Yes Then
                'Save the file if required
                If DHTMLEdit.IsDirty Then
                    Call SaveWYSIWYG(False)
                End If

                ' With no path yet, SaveDocument opens the Save As dialog.
                SaveDocument(FilePathLocation)
                If boolDirty = True Then e.Cancel = True

            ElseIf ActionTaken = MsgBoxResult.Cancel Then
                ' Cancel keeps the form open.
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub frmWrite_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ReturnOpenDocuments -= 1
    End Sub

    'The following timer makes sure the document has been colour coded at least once
    Private Sub tmrEnsureColourCoding_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrEnsureColourCoding.Tick
        On Error Resume Next

        'Check if the user has turned on auto-colour update
        If LCase(GetSetting("Aurora Web Editor", "Settings", "AutoRefresh", "true")) = "false" Then Exit Sub

        ' After the first completed pass, the timer keeps ticking but does nothing.
        If ColourCodingCompletedAtLeastOnce = False Then
            Call UpdateDocumentColourCoding(False)
        End If

    End Sub


    'The following code lets a program know when a tab is clicked (by mouse or keyboard) by the user.
    Private Sub tabEditingMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabEditingMode.SelectedIndexChanged
        ' Index 0 is the code view and 1 is the visual view.
        If tabEditingMode.SelectedIndex = 0 Then
            SaveWYSIWYG(True)
            txtEdit.Focus()
        Else
            DHTMLEdit.NewDocument()
            Call OpenWYSIWYG(FilePathLocation)
        End If

    End Sub


    'The following sub checks if a key was pressed and is being processed by the control.
    'It colours the syntax as it is typed.
    'Key press instead of key down is used because the key needs to be mapped to the screen.
    Private Sub txtEdit_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEdit.KeyPress
        On Error Resume Next

        'Cancel the colour coding in progress if a key is pressed meanwhile
        If ProcessingColourCoding = True Then
            ' While a colouring pass runs, the key is discarded, and the pass is told to stop.
            e.Handled = True
            CancelColourCode = True
            Exit Sub
        End If

        If UseColourCoding = False Then
            e.Handled = False
            Exit Sub
        End If


        'Initialize information on where the cursor was the last time this code was updated
        'It will NOT work if in-between key presses the cursor location is changed via the mouse...
        If txtEdit.SelectionStart <> SyntaxCursorPosition + 1 Then
            SyntaxInElement = False
            SyntaxInAttribute = False
            SyntaxInValue = False
        End If
        SyntaxCursorPosition = txtEdit.SelectionStart

        ' This sets the formatting at the caret, so the "<" the control then inserts appears navy
        ' and bold.
        If CStr(e.KeyChar) = "<" Then
            'After opening a new tag...
            txtEdit.SelectionColor = Color.Navy
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Bold)
            SyntaxInElement = True

        ElseIf CStr(e.KeyChar) = ">" Then
            'After closing a tag
            txtEdit.SelectionColor = Color.Navy
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Bold)
            ' ">" is inserted here in navy bold, and the formatting is then reset to black for the
            ' text after it. e.Handled stops the control from inserting a second ">".
            txtEdit.SelectedText = ">"
            e.Handled = True
            txtEdit.SelectionColor = Color.Black
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Regular)
            SyntaxInElement = False
            SyntaxInAttribute = False
            SyntaxInValue = False
        End If


        If CStr(e.KeyChar) = " " And (IsInElement(CStr(e.KeyChar)) = True Or SyntaxInElement = True) And SyntaxInValue = False Then

            'after pressing a space, a new attribute begins if the space is pressed in required conditions


            SyntaxInAttribute = True
            txtEdit.SelectionColor = Color.Teal
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Regular)

        End If


        If SyntaxInValue = True And IsInElement(CStr(e.KeyChar)) = True And (e.KeyChar = Chr(34) Or CStr(e.KeyChar) = " ") Then
            'If an ending quote or space is entered when a value is being entered
            'inside an open tag, the end of the value for the attribute is declared

            SyntaxInValue = False
            txtEdit.SelectionColor = Color.Teal
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Regular)
        End If


        If (e.KeyChar = Chr(34) Or CStr(e.KeyChar) = "=") And (SyntaxInElement = True Or IsInElement(CStr(e.KeyChar)) = True) And SyntaxInValue = False Then
            'The first syntax declares a start of a value to be entered for an attribute after a quotation was entered
            If SyntaxInValue = False Then
                SyntaxInValue = True
                txtEdit.SelectionColor = Color.Gray
                'if an open quote key ('"') is pressed it prepares the beginning of a new attribute value.
            End If

        End If
        ' This re-enables the 10-second timer that ensures at least one full colouring pass has
        ' run.
        tmrEnsureColourCoding.Enabled = True

    End Sub


    Private Sub txtEdit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEdit.TextChanged
        'This code listens to when the text is changed.  It is used to report that yes!
        'the document has infact been changed by the user.
        On Error Resume Next
        ' This also fires on changes made in code, which is why those callers save and restore
        ' boolDirty.
        boolDirty = True

    End Sub

    Private Sub tabEditingMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabEditingMode.GotFocus
        On Error Resume Next


        If VisualEditing = True Then
            DHTMLEdit.Focus()
        Else
            txtEdit.Focus()
        End If
    End Sub

    Private Sub txtEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEdit.KeyDown
        'Shift+Enter inserts a line break tag into the code
        If e.KeyCode = Keys.Return And e.Shift = True And ProcessingColourCoding = False Then
            txtEdit.SelectionColor = Color.Navy
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Bold)
            txtEdit.SelectedText = "<br>"
            txtEdit.SelectionColor = Color.Black
            txtEdit.SelectionFont = New Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, FontStyle.Regular)
        End If

    End Sub

    'The following code cuts text out of the program using code (same as the menu command)
    Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click
        On Error Resume Next

        If Not VisualEditing Then
            If txtEdit.SelectionLength >= 1 Then
                Clipboard.SetDataObject(txtEdit.SelectedText)
            End If
        Else
            ' In the visual view, copy and then cut both run through the control.
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_COPY)
        End If

        If Not VisualEditing Then
            ' Deleting an empty selection changes nothing.
            txtEdit.SelectedText = ""
        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_CUT)
        End If
    End Sub

    'The following code copies text out of the program
    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        On Error Resume Next
        If VisualEditing = False Then

            If txtEdit.SelectionLength >= 1 Then

                Clipboard.SetDataObject(txtEdit.SelectedText)
            End If

        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_COPY)
        End If
    End Sub

    'The following code allows the current document to paste text from the clipboard
    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        On Error Resume Next


        If VisualEditing = False Then
            If ProcessingColourCoding = True Then
                CancelColourCode = True
                Exit Sub
            End If

            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then


                ' The large-paste tip appears only when tips are shown, colour coding is on, and
                ' the clipboard text is over 82000 characters.
                If LCase(GetSetting("Aurora Web Editor", "Settings", "HideTips", "false")) = "false" And UseColourCoding = True And Len(Clipboard.GetDataObject.GetData(DataFormats.Text).ToString) > 82000 Then
                    'Show a large file tip if the user wants tips - 
                    'Tips are set to be on by default as they usually want them
                    Dim CheckTip As New frmDesignTip
                    'Check if the user wants to disable colour coding
                    CheckTip.ShowDialog(Me)
                    If CheckTip.DisableColourCoding = True Then
                        ' Colouring is switched off before the text is inserted, so the large
                        ' paste is not coloured.
                        DisableColourCoding()
                    End If
                End If


                txtEdit.SelectedText = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
            End If
        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_PASTE)
        End If

    End Sub

    'The following shows the context menu of the visual editor
    'when right-clicking in it
    Private Sub DHTMLEdit_ShowContextMenu(ByVal sender As Object, ByVal e As AxDHTMLEDLib._DHTMLEditEvents_ShowContextMenuEvent) Handles DHTMLEdit.ShowContextMenu
        ' xPos and yPos are used as coordinates relative to the visual control.
        cmnuDHTML.Show(DirectCast(sender, Control), e.xPos, e.yPos)
    End Sub

    'Change the background settings for pages being displayed in website design
    Private Sub mnuBackgroundImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBackgroundImage.Click
        Call SetPageBackground()
    End Sub

End Class
