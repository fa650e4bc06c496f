' Each test starts its own main window through StartMainWindow and gets its own empty temporary
' folder. Dispose closes the window and deletes the folder along with everything the test wrote
' into it. The tests put pages in that folder and bring them into a document window through
' OpenDocument, a simulated file drop or NewDocument. They then check the active MDI child, taken
' as frmWrite, for its text, path and caption.
Imports System.Linq

''' <summary>
''' Document windows in the main window, made as the program makes them, behind the licence
''' dialog (see ProgramStart).
''' </summary>
Public Class DocumentTests
    Implements IDisposable

    Private Const Page As String = "<html><head><title>T</title></head><body><p>one</p><p>two</p></body></html>"
    ''' <summary>
    ''' ToString("N") gives the Guid's 32 hex digits without hyphens, so each test instance gets a
    ''' folder name of its own.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "DocumentTests" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Main As frmMain = StartMainWindow()

    Public Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub OpenDocumentShowsPageInNewWindow()
        Dim PagePath As String = Path.Combine(Folder, "page.htm")
        File.WriteAllText(PagePath, Page)
        Main.OpenDocument(PagePath)
        Dim Doc As frmWrite = Main.ActiveMdiChild
        Assert.Equal(Page, Doc.txtEdit.Text)
        Assert.Equal(PagePath, Doc.FilePathLocation)
        Assert.Equal("page.htm", Doc.Text)
    End Sub

    <Fact>
    Public Sub FileDroppedOnMainWindowOpens()
        Dim PagePath As String = Path.Combine(Folder, "dropped.htm")
        File.WriteAllText(PagePath, Page)
        Dim Drop As New DataObject(DataFormats.FileDrop, New String() {PagePath})
        ' OnDragDrop is protected, so it is called through reflection to run the window's own drop
        ' handling. The drop carries one path in the FileDrop format, with key state and
        ' coordinates zero.
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
            Invoke(Main, New Object() {New DragEventArgs(Drop, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        Assert.Equal(PagePath, CType(Main.ActiveMdiChild, frmWrite).FilePathLocation)
    End Sub

    <Fact>
    Public Sub SaveDocumentWritesLongLineUnbroken()
        ' A narrow window wraps the line on screen; the file keeps it whole, with its accents.
        Dim Text As String = String.Join(" ", Enumerable.Repeat("<p>café</p>", 60))
        Main.NewDocument(True)
        Dim Doc As frmWrite = Main.ActiveMdiChild
        Doc.VisualEditing = False
        Doc.txtEdit.Text = Text
        Dim Saved As String = Path.Combine(Folder, "saved.htm")
        Doc.SaveDocument(Saved)
        ' Sixty copies of the 11-character tag joined by spaces make one 719-character line.
        ' Reading with Encoding.Default expects é written in the system's code page.
        Assert.Equal(Text, File.ReadAllText(Saved, System.Text.Encoding.Default))
    End Sub

    <Fact>
    Public Sub ExcludedPathIsRelativeToActiveDocument()
        ' The insert dialogs hand in their owner, the main window.
        Main.NewDocument(True)
        CType(Main.ActiveMdiChild, frmWrite).FilePathLocation = Path.Combine(Folder, "page.htm")
        Assert.Equal("pic.png", ReturnExcludedPath(Path.Combine(Folder, "pic.png"), Main))
        ' This path holds the folder only after a leading /backup, so it lies outside the
        ' document's folder and is expected back unchanged.
        Assert.Equal("/backup" & Folder & "/pic.png", ReturnExcludedPath("/backup" & Folder & "/pic.png", Main))
    End Sub

End Class
