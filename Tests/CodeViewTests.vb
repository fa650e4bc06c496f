''' <summary>
''' Code-view editing in a document window of the main window, through the program's own
''' procedures, behind the licence dialog (see ProgramStart). A modal dialog is answered through
''' ProgramStart.AnswerModal.
''' </summary>
Public Class CodeViewTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own main
    ''' window, and Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly Main As frmMain = StartMainWindow()

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
    End Sub

    ''' <summary>
    ''' Each test opens a new document, calls SaveWYSIWYG(True), and then replaces the code text, so
    ''' the test starts from the given text alone.
    ''' </summary>
    Private Function CodeDocument(ByVal Text As String) As frmWrite
        Main.NewDocument(True)
        Dim Doc As frmWrite = Main.ActiveMdiChild
        Doc.SaveWYSIWYG(True)
        Doc.txtEdit.Text = Text
        Return Doc
    End Function

    <Fact>
    Public Sub GoToLineReachesLastLineAfterBlankLines()
        Dim Doc As frmWrite = CodeDocument("one" & vbLf & vbLf & "three" & vbLf & vbLf & "five")
        ' GoToLine waits on the go-to dialog, so AnswerModal fills it with 5 and presses OK while
        ' the call runs.
        AnswerModal(Of frmGoToCharacter)(Sub(f)
                                             f.txtCharacterNumber.Text = "5"
                                             f.cmdOK.PerformClick()
                                         End Sub, AddressOf Doc.GoToLine)
        Assert.Equal(Doc.txtEdit.Text.IndexOf("five"), Doc.txtEdit.SelectionStart)
    End Sub

    <Fact>
    Public Sub FontDialogClosesStylesInReverseOrder()
        Dim Doc As frmWrite = CodeDocument("<p>alpha</p>")
        ' "<p>" takes 3 characters, so Select(3, 5) covers exactly "alpha".
        Doc.txtEdit.Select(3, 5)
        Doc.cdlFont.Font = New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 10, Drawing.FontStyle.Bold Or Drawing.FontStyle.Underline)
        ' The modal font dialog is accepted with OK, so FormatFont applies the bold and underline
        ' font preset in cdlFont.
        AnswerModal(Of Form)(Sub(f) If f.Modal Then f.DialogResult = DialogResult.OK, AddressOf Main.FormatFont)
        ' The tags must close in the reverse order of opening: u before b, and the font tag last.
        Assert.Contains("<b><u>alpha</u></b></font></p>", Doc.txtEdit.Text)
    End Sub

    <Fact>
    Public Sub UndoAfterOpeningStopsAtPageAsOpened()
        Dim Page As String = "<html><body><p>opened</p></body></html>"
        ' A fresh Guid keeps the file name unique. The file is deleted right after opening, so the
        ' check rests only on the text already loaded.
        Dim PagePath As String = Path.Combine(Path.GetTempPath(), "undo" & Guid.NewGuid().ToString("N") & ".htm")
        File.WriteAllText(PagePath, Page)
        Main.OpenDocument(PagePath)
        File.Delete(PagePath)
        Dim Doc As frmWrite = Main.ActiveMdiChild
        Doc.SaveWYSIWYG(True)
        Doc.txtEdit.Select(0, 0)
        Doc.txtEdit.SelectedText = "word"
        Doc.UndoRedoChange() 'as the space key does, before its space
        Doc.txtEdit.SelectedText = " "
        ' The two undos take back the space and then "word". After that the text must equal the
        ' file as written, so undo does not go back past the opened page.
        Doc.PerformUndo()
        Doc.PerformUndo()
        Assert.Equal(Page, Doc.txtEdit.Text)
    End Sub

    <Fact>
    Public Sub IndentAndOutdentMoveSelectedLinesByOneTab()
        Dim Doc As frmWrite = CodeDocument("<ul>" & vbLf & "<li>a</li>" & vbLf & "<li>b</li>" & vbLf & "<li>c</li>" & vbLf & "</ul>")
        ' "<ul>" plus LF is 5 characters, and each "<li>x</li>" is 10. So 5+33 = 38 ends at the
        ' start of "</ul>", which covers the three items and leaves "</ul>" unindented.
        Doc.txtEdit.Select(5, 33)
        Main.TextIndentOutDent(True)
        Assert.Equal("<ul>" & vbLf & vbTab & "<li>a</li>" & vbLf & vbTab & "<li>b</li>" & vbLf & vbTab & "<li>c</li>" & vbLf & "</ul>", Doc.txtEdit.Text)
        ' After indenting, position 5 is still the start of the first item's line. Outdenting with
        ' no selection removes only that line's tab.
        Doc.txtEdit.Select(5, 0)
        Main.TextIndentOutDent(False)
        Assert.Equal("<ul>" & vbLf & "<li>a</li>" & vbLf & vbTab & "<li>b</li>" & vbLf & vbTab & "<li>c</li>" & vbLf & "</ul>", Doc.txtEdit.Text)
    End Sub

End Class
