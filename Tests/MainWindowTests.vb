' Each test starts its own main window through StartMainWindow and disposes it afterwards. The
' tests call the main window's procedures and check the active document's code text, the font
' boxes, the document tabs and the open-document count.
Imports System.Linq

''' <summary>
''' The main window's own procedures acting on its document windows, behind the licence dialog
''' (see ProgramStart).
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly Main As frmMain = StartMainWindow()

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
    End Sub

    <Fact>
    Public Sub DocumentTabsFollowOpenDocumentCount()
        ' Counts are compared with the value at the start rather than with zero.
        Dim Before As Integer = Document_Statistics.ReturnOpenDocuments
        Main.NewDocument(True)
        Main.NewDocument(True)
        Assert.Equal(Before + 2, Document_Statistics.ReturnOpenDocuments)
        Assert.Equal(2, Main.tabDocuments.TabPages.Count)
        Main.MdiChildren(0).Close()
        Assert.Equal(Before + 1, Document_Statistics.ReturnOpenDocuments)
        Assert.Equal(Main.MdiChildren(0).Text, Assert.Single(Main.tabDocuments.TabPages.Cast(Of TabPage)).Text)
        Main.ActiveMdiChild.Close()
        Assert.Equal(Before, Document_Statistics.ReturnOpenDocuments)
        ' With no document open, the tab strip is expected to be hidden.
        Assert.False(Main.tabDocuments.Visible)
    End Sub

    <Fact>
    Public Sub FontBoxesWrapCodeSelection()
        Main.NewDocument(True)
        Dim Doc As frmWrite = Main.ActiveMdiChild
        Doc.SaveWYSIWYG(True)
        Doc.txtEdit.Text = "<p>Hello</p>"
        ' Start 3, length 5 selects Hello, just after <p>.
        Doc.txtEdit.Select(3, 5)
        Main.SetDocumentFont("Arial")
        Main.SetDocumentFontSize(14)
        ' The face is expected to wrap the selection first, then the size to wrap the face; size
        ' 14 is expected as size=4.
        Assert.Equal("<p><font size=4><font face=""Arial"">Hello</font></font></p>", Doc.txtEdit.Text.TrimEnd())
    End Sub

    <Fact>
    Public Sub FontBoxesShowVisualEditorFont()
        Main.NewDocument(True)
        Dim Doc As frmWrite = Main.ActiveMdiChild
        Doc.txtEdit.Text = "<html><body><font face=""URW Gothic"" size=3>Hi</body></html>"
        Doc.OpenWYSIWYG("")
        Main.CheckCurrentDHTMLFonts()
        Assert.Equal("URW Gothic", Main.cboFont.Text)
        Assert.Equal("3", Main.cboFontSize.Text)
        Assert.True(Doc.VisualEditing) 'showing the font applies none
    End Sub

    <Fact>
    Public Sub ExitAsksToSaveAndCancelKeepsDocumentOpen()
        Main.NewDocument(True)
        Dim Doc As frmWrite = Main.ActiveMdiChild
        Doc.SaveWYSIWYG(True)
        Doc.txtEdit.Text = "<p>unsaved</p>"
        ' With T as Form, every open window reaches the reply, which clicks Cancel only on modal
        ' ones. The save prompt raised by Exit is answered that way.
        AnswerModal(Of Form)(Sub(m) If m.Modal Then m.CancelButton.PerformClick(), AddressOf Main.mnuExit.PerformClick)
        Assert.False(Doc.IsDisposed)
        Assert.Equal("<p>unsaved</p>", Doc.txtEdit.Text)
    End Sub

End Class
