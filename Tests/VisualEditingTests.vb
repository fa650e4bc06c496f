''' <summary>
''' A document window's visual tab (the DHTML editing stand-in) and its code tab share one page
''' through frmWrite's own code, as the main window's Insert menu and the tab switch use it.
''' </summary>
Public Class VisualEditingTests

    <Fact>
    Public Sub VisualInsertsReachCodeTabAndUndoTakesOneBack()
        Using Main As frmMain = StartMainWindow()
            Main.NewDocument(True)
            Dim Doc As frmWrite = Main.ActiveMdiChild
            Assert.True(Doc.VisualEditing)
            Main.InsertHTMLCodeToVisualEditor("<hr>")
            Main.InsertHTMLCodeToVisualEditor("<table></table>")
            Doc.PerformUndo()
            Doc.SaveWYSIWYG(True)
            Assert.False(Doc.VisualEditing)
            Assert.Contains("<hr></body>", Doc.txtEdit.Text)
            Assert.DoesNotContain("<table", Doc.txtEdit.Text)
        End Using
    End Sub

End Class
