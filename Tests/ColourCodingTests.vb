''' <summary>
''' The code view's colouring pass in a document window of the main window, behind the licence
''' dialog (see ProgramStart).
''' </summary>
Public Class ColourCodingTests

    <Fact>
    Public Sub ColouringKeepsTextAndSelection()
        Using Main As frmMain = StartMainWindow()
            ' The new page (CRLF line ends) keeps its title placeholder selected through the pass.
            Main.NewDocument(True)
            Dim Doc As frmWrite = Main.ActiveMdiChild
            Assert.Equal("Enter_Title_Here", Doc.txtEdit.SelectedText)
            ' A page with characters above U+00FF keeps its text (CRLF as LF) and the colours after them.
            Dim Page As String = "<html>" & vbCrLf & "<p class=""x"">– € ✓ é</p>" & vbCrLf & "</html>"
            Doc.txtEdit.Text = Page
            Doc.UpdateDocumentColourCoding(False)
            Assert.Equal(Replace(Page, vbCrLf, vbLf), Doc.txtEdit.Text)
            Doc.txtEdit.Select(InStr(Doc.txtEdit.Text, "</p>") - 1, 4)
            Assert.Equal(Drawing.Color.Navy.ToArgb(), Doc.txtEdit.SelectionColor.ToArgb())
        End Using
    End Sub

End Class
