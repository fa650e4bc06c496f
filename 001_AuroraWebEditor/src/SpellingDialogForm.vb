''' <summary>
''' Runs an interactive spell-check pass over a RichTextBox through the AxWSpell1 control, with this
''' form as the dialog. Start copies the box's text into the control and starts checking. Each
''' problem event from the control goes through problemWord, which fills the labels, selects the
''' word in the box and can load suggestions. Each button handler tells the control what to do with
''' the current word and then calls Resume so checking goes on. The replace, delete and undo events
''' edit checkTextBox at the offsets the control reports, which keeps the box in step with the
''' control's copy of the text. GetLanguage sets the dictionaries and title from the saved setting,
''' and EndOfText closes the dialog.
''' </summary>
Public Class SpellingDialogForm
    Private checkTextBox As RichTextBox
    ''' <summary>
    ''' Only the EndOfText event sets this. Start reads it after the control's Start returns.
    ''' </summary>
    Private endOfText As Boolean

    Public Function Start(ByVal theTextBox As RichTextBox) As Boolean
        checkTextBox = theTextBox

        AxWSpell1.Text = checkTextBox.Text
        ' Turning off the control's own dialog leaves each problem to this form's controls,
        ' through the events below.
        AxWSpell1.ShowDialog = False

        ' The flag is reset so that a value left from an earlier pass does not mark this pass as
        ' finished.
        endOfText = False
        AxWSpell1.Start()
        ' The result is False if EndOfText was raised before the control's Start returned, and
        ' True otherwise.
        Return Not (endOfText)
    End Function

    Public Sub GetLanguage()
        ' get language
        If GetSetting("Aurora Web Editor", "Settings", "SpellingLanguage", "0") = "0" Then
            AxWSpell1.MainDictionaryFiles = ReturnPathFromFile(Reflection.Assembly.GetExecutingAssembly.Location) & "sscebr.tlx," & ReturnPathFromFile(Reflection.Assembly.GetExecutingAssembly.Location) & "sscebr2.clx"
            Me.Text = "Check Spelling (Australian and British English)"
        ElseIf GetSetting("Aurora Web Editor", "Settings", "SpellingLanguage", "0") = "1" Then
            AxWSpell1.MainDictionaryFiles = ReturnPathFromFile(Reflection.Assembly.GetExecutingAssembly.Location) & "ssceca.tlx," & ReturnPathFromFile(Reflection.Assembly.GetExecutingAssembly.Location) & "ssceca2.clx"
            Me.Text = "Check Spelling (Canadian English)"
        Else
            AxWSpell1.MainDictionaryFiles = ReturnPathFromFile(Reflection.Assembly.GetExecutingAssembly.Location) & "ssceam.tlx," & ReturnPathFromFile(Reflection.Assembly.GetExecutingAssembly.Location) & "ssceam2.clx"
            Me.Text = "Check Spelling (US English)"
        End If
        ' The combo index is taken straight from the saved number, so its item order has to match
        ' the branches above. CInt throws if the stored value is not numeric.
        cboLanguage.SelectedIndex = CInt(GetSetting("Aurora Web Editor", "Settings", "SpellingLanguage", "0"))

        AxWSpell1.UserDictionaryFiles = ReturnPathFromFile(Reflection.Assembly.GetExecutingAssembly.Location) & "userdic.tlx," & ReturnPathFromFile(Reflection.Assembly.GetExecutingAssembly.Location) & "correct.tlx"
    End Sub

    ' Fill the suggestions list
    Private Sub fillSuggestionsList()
        Dim Ctr As Integer

        AxWSpell1.Suggest()
        suggestionsList.Items.Clear()
        ' When SuggestionCount is zero, the list stays empty and changeToText keeps the value
        ' problemWord gave it.
        For Ctr = 0 To AxWSpell1.SuggestionCount - 1
            suggestionsList.Items.Add(AxWSpell1.Suggestion(CShort(Ctr)))
        Next

        If suggestionsList.Items.Count > 0 Then
            suggestionsList.SelectedIndex = 0
            ' Setting SelectedIndex also raises SelectedIndexChanged, which writes the same first
            ' suggestion.
            changeToText.Text = AxWSpell1.Suggestion(0)
        End If
    End Sub

    ' Close the Spell Form. Setting DialogResult ends ShowDialog as Hide does on Windows; under Mono a
    ' Hide of a modal form left the main window disabled.
    Private Sub onClose()
        If Visible Then DialogResult = DialogResult.Cancel
    End Sub

    ' Display most probems and offer fixes
    Private Sub problemWord(ByVal desc As String, ByVal replacement As String, ByVal getSuggestions As Boolean, ByVal enableIgnoreAll As Boolean)
        problemLbl.Text = desc

        problemText.Text = AxWSpell1.MisspelledWord

        changeToText.Text = replacement

        ' WordOffset is used as a position in checkTextBox, which holds only while the replace,
        ' delete and undo handlers keep the box matching the control's text.
        checkTextBox.SelectionStart = AxWSpell1.WordOffset
        checkTextBox.SelectionLength = AxWSpell1.MisspelledWord.Length
        checkTextBox.ScrollToCaret()

        ' A doubled word gets no suggestions and Ignore All stays disabled. Mixed-case words and
        ' words with digits get suggestions, but Ignore All is still disabled for them.
        If getSuggestions Then fillSuggestionsList()
        ignoreAllBtn.Enabled = enableIgnoreAll
    End Sub

    Private Sub addBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles addBtn.Click
        Dim userDic As String

        userDic = AxWSpell1.UserDictionary(0)
        ' A word is added only when a first user dictionary is set. Resume runs in either case, so
        ' checking continues.
        If userDic <> "" Then AxWSpell1.AddToUserDictionary(userDic, AxWSpell1.MisspelledWord, 105, "")

        AxWSpell1.Resume()
    End Sub

    Private Sub cancelBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cancelBtn.Click
        ' Cancel leaves endOfText False, unlike the EndOfText path.
        If Visible Then DialogResult = DialogResult.Cancel
    End Sub

    Private Sub ChangeAllBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles changeAllBtn.Click
        ' An empty change-to box makes Change All only resume. Change, in the same case, deletes
        ' the word.
        If changeToText.Text <> "" Then
            AxWSpell1.ReplacementWord = changeToText.Text
            AxWSpell1.ReplaceAllWord()
        End If

        AxWSpell1.Resume()
    End Sub

    Private Sub ChangeBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles changeBtn.Click
        If changeToText.Text <> "" Then
            AxWSpell1.ReplacementWord = changeToText.Text
            AxWSpell1.ReplaceWord()
        Else
            ' For a doubled word, problemWord leaves the change-to box empty, so Change removes
            ' the word through DeleteWordEvent.
            AxWSpell1.DeleteWord()
        End If

        AxWSpell1.Resume()
    End Sub

    Private Sub IgnoreAllBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ignoreAllBtn.Click
        AxWSpell1.IgnoreAllWord()
        AxWSpell1.Resume()
    End Sub

    Private Sub ignoreBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ignoreBtn.Click
        AxWSpell1.IgnoreWord()
        AxWSpell1.Resume()
    End Sub

    Private Sub suggestBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles suggestBtn.Click
        fillSuggestionsList()
    End Sub

    Private Sub suggestionsList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles suggestionsList.SelectedIndexChanged
        ' Items.Clear in fillSuggestionsList drops the index to -1, and this guard keeps that
        ' value from being used as an index.
        If suggestionsList.SelectedIndex < 0 Then Exit Sub
        changeToText.Text = CStr(suggestionsList.Items(suggestionsList.SelectedIndex))
    End Sub

    Private Sub cboLanguage_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboLanguage.SelectionChangeCommitted
        ' The choice is only saved here. The dictionaries change the next time GetLanguage runs.
        SaveSetting("Aurora Web Editor", "Settings", "SpellingLanguage", CStr(cboLanguage.SelectedIndex))
        MsgBox("Your spell checking language has been changed, and will take effect the next time you run the spell checker.", MsgBoxStyle.Information, "Spell Checking Language")
    End Sub

    Private Sub AxWSpell1_EndOfText(ByVal sender As Object, ByVal e As EventArgs) Handles AxWSpell1.EndOfText
        endOfText = True
        onClose()
    End Sub

    Private Sub AxWSpell1_MisspelledWordEvent(ByVal sender As Object, ByVal e As EventArgs) Handles AxWSpell1.MisspelledWordEvent
        problemWord("Not in dictionary:", AxWSpell1.ReplacementWord, True, True)
    End Sub

    Private Sub AxWSpell1_ReplaceWordEvent(ByVal sender As Object, ByVal e As EventArgs) Handles AxWSpell1.ReplaceWordEvent
        ' Highlight  problem word in edit box
        checkTextBox.SelectionStart = AxWSpell1.WordOffset
        ' Assigning SelectedText below overwrites this selection, which mirrors the control's
        ' replacement in the box.
        checkTextBox.SelectionLength = AxWSpell1.MisspelledWord.Length

        ' Replace misspelled word with substitution
        checkTextBox.SelectedText = AxWSpell1.ReplacementWord
    End Sub

    Private Sub AxWSpell1_UndoChange(ByVal sender As Object, ByVal e As EventArgs) Handles AxWSpell1.UndoChange
        ' Highlight the changed text in edit
        checkTextBox.SelectionStart = AxWSpell1.UndoOffset
        ' The length of the new text selects exactly what the change put in, and that selection is
        ' then swapped back for the old text.
        checkTextBox.SelectionLength = AxWSpell1.UndoNewText.Length

        ' Restore the original text
        checkTextBox.SelectedText = AxWSpell1.UndoOldText
    End Sub

    Private Sub AxWSpell1_Capitalization(ByVal sender As Object, ByVal e As EventArgs) Handles AxWSpell1.Capitalization
        problemWord("Capitalization:", AxWSpell1.ReplacementWord, True, True)
    End Sub

    ' a word that may be replaced due to the current context
    Private Sub AxWSpell1_ConditionallyChangeWord(ByVal sender As Object, ByVal e As EventArgs) Handles AxWSpell1.ConditionallyChangeWord
        problemWord("Consider replacing:", AxWSpell1.ReplacementWord, True, True)
    End Sub

    Private Sub AxWSpell1_DoubledWord(ByVal sender As Object, ByVal e As EventArgs) Handles AxWSpell1.DoubledWord
        problemWord("Doubled word:", "", False, False)
    End Sub

    Private Sub AxWSpell1_DeleteWordEvent(ByVal sender As Object, ByVal e As AxWSPELLLib._DWSpellEvents_DeleteWordEvent) Handles AxWSpell1.DeleteWordEvent
        ' Highlight misspelled word in edit
        checkTextBox.SelectionStart = e.offset
        ' The start comes from the event's offset rather than from WordOffset, and the word length
        ' comes from MisspelledWord.
        checkTextBox.SelectionLength = Len(AxWSpell1.MisspelledWord)

        ' Remove misspelled word
        checkTextBox.SelectedText = ""
    End Sub

    Private Sub AxWSpell1_MixedCaseWord(ByVal sender As Object, ByVal e As EventArgs) Handles AxWSpell1.MixedCaseWord
        problemWord("Unusual case:", AxWSpell1.ReplacementWord, True, False)
    End Sub

    Private Sub AxWSpell1_WordWithDigits(ByVal sender As Object, ByVal e As EventArgs) Handles AxWSpell1.WordWithDigits
        problemWord("Mixed letters and digits:", AxWSpell1.ReplacementWord, True, False)
    End Sub
End Class
