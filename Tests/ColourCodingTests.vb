''' <summary>
''' The code view's colouring pass in a document window of the main window, behind the licence
''' dialog (see ProgramStart).
''' </summary>
Public Class ColourCodingTests

    <Fact>
    Public Sub ColouringKeepsTextAndSelection()
        Using Main As frmMain = StartMainWindow()
            ' The new page (CRLF line ends) is coloured and keeps its title placeholder selected.
            Main.NewDocument(True)
            Dim Doc As frmWrite = Main.ActiveMdiChild
            Doc.SaveWYSIWYG(True)
            Assert.Equal("Enter_Title_Here", Doc.txtEdit.SelectedText)
            Doc.txtEdit.Select(InStr(Doc.txtEdit.Text, "<title>") - 1, 7)
            Assert.Equal(Drawing.Color.Navy.ToArgb(), Doc.txtEdit.SelectionColor.ToArgb())
            ' A page with characters above U+00FF keeps its text (CRLF as LF).
            Dim Page As String = "<html>" & vbCrLf & "<p class=""x"">– € ✓ é</p>" & vbCrLf & "</html>"
            Doc.txtEdit.Text = Page
            Doc.UpdateDocumentColourCoding(False)
            Assert.Equal(Replace(Page, vbCrLf, vbLf), Doc.txtEdit.Text)
        End Using
    End Sub

End Class
