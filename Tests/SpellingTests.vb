''' <summary>
''' Each test gives a SpellingDialogForm a RichTextBox of known text and loads the language with
''' GetLanguage before Start. It then checks where Start stops: Start returns True when it stops on
''' a word, or False when no word needs stopping.
''' </summary>
Public Class SpellingTests

    <Fact>
    Public Sub StartStopsAtMisspelledWordAndChangeCorrectsIt()
        Dim box As New RichTextBox With {.Text = "Ths is a tset of the the editor"}
        Using dialog As New SpellingDialogForm
            dialog.GetLanguage()
            Assert.True(dialog.Start(box))
            Assert.Equal("Ths", dialog.problemText.Text)
            Assert.Contains("This", dialog.suggestionsList.Items.Cast(Of String)())

            ' PerformClick does nothing on a button that cannot be selected, so the dialog is
            ' shown first.
            dialog.Show()
            dialog.changeToText.Text = "This"
            dialog.changeBtn.PerformClick()
            ' Change replaces only the current word and moves on to the next problem.
            Assert.Equal("This is a tset of the the editor", box.Text)
            Assert.Equal("tset", dialog.problemText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartOnTextWithoutErrorsReachesTheEnd()
        Dim box As New RichTextBox With {.Text = "This is a test of the editor"}
        Using dialog As New SpellingDialogForm
            dialog.GetLanguage()
            Assert.False(dialog.Start(box))
        End Using
    End Sub

    ''' <summary>
    ''' Reaching the end of the text ends the modal dialog, and the window behind it is usable again.
    ''' </summary>
    <Fact>
    Public Sub EndOfTextEndsTheDialogAndLeavesTheMainWindowEnabled()
        Dim box As New RichTextBox With {.Text = "Ths"}
        Using main As New Form, dialog As New SpellingDialogForm
            main.Show()
            dialog.GetLanguage()
            Assert.True(dialog.Start(box))
            ' Ignoring the only problem reaches the end of the text, which is expected to end
            ' ShowDialog.
            AddHandler dialog.Shown, Sub(s, e) dialog.ignoreBtn.PerformClick()
            dialog.ShowDialog()
            Assert.False(dialog.Visible)
            Assert.True(main.Enabled)
        End Using
    End Sub

End Class
