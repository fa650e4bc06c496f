Imports System.IO
Imports DHTMLEDLib
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Character position reached while printing
    Private printIndex As Integer

#Region "Public Document Functions and Procedures"

    Public Sub OpenDocument(ByVal RequestedFile As String)

        'Detemine whether to display visual editing dialog; set to false until proven otherwise
        Dim blnNoVisualEditing As Boolean

        'Set resume location (in case of error)
        On Error GoTo CatchError

        'Loop through all of the open windows
        Dim MDIwin As frmWrite, A As Integer
        ' If the file is already open, that window is focused instead of opening a second copy.
        ' The match is an exact comparison of the full path strings.
        For A = 0 To Me.MdiChildren.Length - 1
            MDIwin = Me.MdiChildren(A)

            'Does the current document point to the one that we want?
            If MDIwin.FilePathLocation = RequestedFile Then
                MDIwin.Focus()
                Exit Sub
            End If
        Next A

        'Create a FileSystemObject
        Dim fso As Object
        Dim fl As Object
        Dim n As Object

        fso = CreateObject("Scripting.FileSystemObject")
        fl = fso.GetFile(RequestedFile)

        'Open a TextStream object for reading
        n = fl.OpenAsTextStream(1, 0)

        'Create a new document
        NewDocument(False)

        Dim TextReadIn As String

        'Get the current window
        Dim Win As Form = Me.ActiveMdiChild
        Dim cWin As frmWrite = Win

        'Search the instance of frmWrite
        If Not (Win Is Nothing) Then

            'Create a file version object
            Dim objREadIn As New FileInfo(RequestedFile)

            Select Case objREadIn.Length.ToString

                ' ReadAll on an empty TextStream raises an error in the Scripting Runtime, so a
                ' zero-length file is never read.
                Case Is = 0

                    'Empty File! Don't read in a line of text
                    TextReadIn = ""

                Case Else

                    'Set the output text
                    TextReadIn = n.ReadAll

            End Select

            'Display design tip if the text file is very large
            If LCase(GetSetting("Aurora Web Editor", "Settings", "HideTips", "false")) = "false" And Len(TextReadIn) > 82000 Then
                Dim tipWinOpen As New frmDesignTip
                tipWinOpen.ShowDialog(Me)
                If tipWinOpen.DisableColourCoding = True Then
                    cWin.DisableColourCoding()
                End If
            End If

            'Transfer the text to the RTB
            cWin.txtEdit.Text = TextReadIn

            'The page as opened is the oldest state that undo returns to
            cWin.UndoContents(1) = cWin.txtEdit.Text
            cWin.UndoMouseStart(1) = cWin.txtEdit.SelectionStart
            cWin.UndoMouseLength(1) = cWin.txtEdit.SelectionLength

        End If
        'Close the TextStream object
        n.Close()

        'Don't use visual editor for specific file types
        If (FileProcess.GetFileExtension(RequestedFile) = "php") Or (FileProcess.GetFileExtension(RequestedFile) = "css") Then
            If LCase(GetSetting("Aurora Web Editor", "Settings", "PHPandCSSNoVisualEdit", "true")) = "true" Then
                blnNoVisualEditing = True
                ' PHP and CSS files lose the tab at index 1, which blocks visual editing unless
                ' the PHPandCSSNoVisualEdit setting is "false".
                cWin.tabEditingMode.TabPages.Remove(cWin.tabEditingMode.TabPages(1))
            End If
        End If

        ' From here on errors are ignored, no longer reported through CatchError as file errors.
        On Error Resume Next

        'Set the window's caption
        cWin.Text = FileProcess.StripFileNamePath(RequestedFile)

        'Set file path location
        cWin.FilePathLocation = RequestedFile

        'Mark the document as unchanged
        cWin.boolDirty = False

        If cWin.VisualEditing = True Then

            'Check if document needs show visual editing disabled
            If blnNoVisualEditing = False Then

                'Open WYSIWYG file
                cWin.OpenWYSIWYG(cWin.FilePathLocation)

            Else

                'Create colour coded html
                cWin.UpdateDocumentColourCoding(False)

            End If

        Else

            'Create colour coded html if necessary
            cWin.UpdateDocumentColourCoding(False)

        End If

        'Update doc
        RefreshTabDocuments()

        'Set focus to new document
        cWin.BringToFront()
        cWin.ActiveControl.Focus()

        Exit Sub

CatchError:

        ' Every failure before the On Error Resume Next, including a missing file, ends up here
        ' with the error number.
        Error_Handler.GeneralFileError(Err.Number)

    End Sub

    Public Sub ClipboardAddData(ByVal CutData As Boolean)

        'Define resume location (in case of error)
        On Error Resume Next

        'Define variables
        Dim Win As Form = Me.ActiveMdiChild
        Dim cWin_Cut As frmWrite = Win

        If cWin_Cut.VisualEditing = False Then

            'Add text to clipboard
            If cWin_Cut.txtEdit.SelectionLength >= 1 Then
                Clipboard.SetDataObject(cWin_Cut.txtEdit.SelectedText)
            End If

        Else

            'WYSIWYG editing
            cWin_Cut.DHTMLEdit.ExecCommand(DHTMLEDITCMDID.DECMD_COPY)

        End If

        'Delete text from the document
        If CutData = True Then
            If cWin_Cut.VisualEditing = False Then
                cWin_Cut.txtEdit.SelectedText = ""
            Else
                ' In visual mode a cut runs DECMD_COPY and then DECMD_CUT.
                cWin_Cut.DHTMLEdit.ExecCommand(DHTMLEDITCMDID.DECMD_CUT)
            End If
        End If

    End Sub

    Public Sub ClipboardPaste()

        'Define resume location (in case of error)
        On Error Resume Next

        'Define Variables
        Dim Win As Form = Me.ActiveMdiChild
        Dim cWin_Paste As frmWrite = Win

        If cWin_Paste.VisualEditing = False Then

            'Insert text into richtextbox
            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) = True And btnCopy.Enabled = True Then

                'Check whether to enable colour coding in current document
                If LCase(GetSetting("Aurora Web Editor", "Settings", "HideTips", "false")) = "false" And cWin_Paste.UseColourCoding = True And Len(Clipboard.GetDataObject.GetData(DataFormats.Text).ToString) > 82000 Then
                    Dim tipColourCoding As New frmDesignTip
                    tipColourCoding.ShowDialog(Me)
                    If tipColourCoding.DisableColourCoding = True Then cWin_Paste.DisableColourCoding()
                End If

                cWin_Paste.txtEdit.SelectedText = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
                UpdateDocumentColourCodingExternally()

            End If

        Else

            'WYSIWYG editing
            cWin_Paste.DHTMLEdit.ExecCommand(DHTMLEDITCMDID.DECMD_PASTE)

        End If

    End Sub

    Public Sub RunSpellCheck()

        'If On Error Resume - Make sure that there are pages open
        On Error Resume Next

        'Define variables
        Dim Win As Form = Me.ActiveMdiChild
        Dim cWinSpell As frmWrite = Win

        cWinSpell.CheckDocumentSpelling()

    End Sub

    Public Sub UpdateDocumentColourCodingExternally()

        Dim Win As Form = Me.ActiveMdiChild
        Dim cWin As frmWrite = Win

        ' The active document is recoloured, so an open frmWrite child is required.
        cWin.UpdateDocumentColourCoding(False)

    End Sub

#End Region

#Region "Public File Functions and Procedures"

    Public Sub PrintPageSetup()

        Dim dlgPageSetup As New PageSetupDialog

        With dlgPageSetup
            .Document = pdoc
            .PageSettings = pdoc.DefaultPageSettings
        End With

        If dlgPageSetup.ShowDialog() = DialogResult.OK Then
            ' Page settings are kept only when the user confirms with OK.
            pdoc.DefaultPageSettings = dlgPageSetup.PageSettings
        End If

    End Sub

    Public Sub PrintPreview()

        Dim dlgPrintPreview As New PrintPreviewDialog
        ' Mono's preview and print dialogs leave their own print controller on pdoc; start from a preview one.
        pdoc.PrintController = New Printing.PreviewPrintController

        Try
            dlgPrintPreview.Document = pdoc
            dlgPrintPreview.ShowDialog()
        Catch ex As Exception
            MsgBox("The Aurora Web Editor was unable to print preview the current document." & vbNewLine & vbNewLine & "Please make sure that your computer has access to a printer. Your computer must have access to a printer for print preview to work.", MsgBoxStyle.Exclamation, "Unable to perform print preview")
        End Try

    End Sub

    Public Sub PreviewInDefaultWebBrowser()

        'Variables
        Dim Win As Form = Me.ActiveMdiChild
        Dim cWeb As frmWrite = Win
        Dim IntCount As Integer

        'Check if WYSIWYG data needs to be stored
        If cWeb.VisualEditing = True Then
            ' Visual edits are stored first so that boolDirty reflects them before the save check.
            cWeb.SaveWYSIWYG(True)
        End If

        'Check if current document needs to be saved
        Do While cWeb.FilePathLocation = "" Or cWeb.boolDirty = True
            If IntCount >= 1 Then Exit Sub

            'Prompt the user to save the current document
            If MsgBox("The document must be saved before it can be previewed in your default Web browser." & vbNewLine & vbNewLine & "Do you want to save your document now?" & vbNewLine & vbNewLine & "- Choose 'Yes' to save your document and preview it in your default Web browser" & vbNewLine & "- Choose 'No' or 'Cancel' to return to the document without saving and previewing.", MsgBoxStyle.Information Or vbYesNoCancel, "Preview in Web Browser") = MsgBoxResult.Yes Then
                CallSaveCurrentDocument()
                IntCount += 1
            Else
                Exit Sub
            End If
        Loop

        'Start located file
        System.Diagnostics.Process.Start(cWeb.FilePathLocation)

    End Sub

    Public Sub PrintCurrentDocument()

        'Make sure that the primary document printout doesn't fall over
        On Error Resume Next

        Dim dlgPrint As New PrintDialog
        ' Mono's preview and print dialogs leave their own print controller on pdoc; start from the printer's.
        pdoc.PrintController = New Printing.StandardPrintController
        dlgPrint.Document = pdoc

        If dlgPrint.ShowDialog() = DialogResult.OK Then
            ' Print raises PrintPage once per page until HasMorePages is False.
            pdoc.Print()
        End If

    End Sub

    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdoc.PrintPage

        'Declare vars
        Dim CharactersOnPage As Integer
        Dim LinesOnPage As Integer
        Dim WordWrapSF As StringFormat
        Dim PrintFont As Font
        Dim LinesPerPage As Integer
        Dim PrintHeight As Integer, PrintWidth As Integer
        Dim LeftMargin As Integer, TopMargin As Integer

        'Look for program errors
        On Error GoTo ProgramError

        Dim Win As Form = Me.ActiveMdiChild
        Dim cWinPrint As frmWrite = Win

        'Store WYSIWYG data
        If cWinPrint.VisualEditing = True Then
            ' Visual edits are stored first because the printed text is taken from txtEdit.
            cWinPrint.SaveWYSIWYG(False)
        End If

        'Store control font
        PrintFont = New Font(cWinPrint.txtEdit.Font.Name, cWinPrint.txtEdit.Font.Size)

        'Set print properties
        With pdoc.DefaultPageSettings
            ' These sizes are in hundredths of an inch. For example, 850 x 1100 paper with 100
            ' margins on every side gives a 650 x 900 printable area.
            PrintHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            PrintWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
            LeftMargin = .Margins.Left
            TopMargin = .Margins.Top
        End With

        'Swap height and width for Landscape
        Dim iTmp As Integer
        ' PaperSize keeps its portrait dimensions, so the printable height and width are swapped
        ' by hand for landscape.
        If pdoc.DefaultPageSettings.Landscape Then
            iTmp = PrintHeight
            PrintHeight = PrintWidth
            PrintWidth = iTmp
        End If

        'Find number of lines for page
        LinesPerPage = CInt(PrintHeight / PrintFont.Height)

        'Print data
        Dim PHRect As New RectangleF(LeftMargin, TopMargin, PrintWidth, PrintHeight)

        'Create string format
        WordWrapSF = New StringFormat(StringFormatFlags.LineLimit)

        'Get number of characters that will fit on rectangle
        e.Graphics.MeasureString(Mid(cWinPrint.txtEdit.Text, printIndex + 1), PrintFont, New SizeF(PrintWidth, PrintHeight), WordWrapSF, CharactersOnPage, LinesOnPage)

        e.Graphics.DrawString(Mid(cWinPrint.txtEdit.Text, printIndex + 1), PrintFont, Brushes.Black, PHRect, WordWrapSF)
        PrintFont.Dispose()
        ' MeasureString with LineLimit counts only the characters on whole lines that fit, which
        ' DrawString also drew. Adding them moves the start of the next page. For example, 3000
        ' characters with 1200 fitting on page one leaves printIndex at 1200, so page two starts
        ' at Mid(text, 1201).
        printIndex += CharactersOnPage

        'See if there is more data to print
        If printIndex < Len(cWinPrint.txtEdit.Text) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' printIndex is kept between PrintPage calls, so it must go back to 0 once the last
            ' page is done. Otherwise the next preview or printout would start part way through
            ' the text.
            printIndex = 0
        End If

        Exit Sub

ProgramError:

        MsgBox("The following error occurred while trying to print the document:" & vbNewLine & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "Printing Error")
        If Not PrintFont Is Nothing Then PrintFont.Dispose()

    End Sub

#End Region

#Region "Miscellaneous Document Functions and Procedures"

    'Public Sub dragndrop - Opens file: when file is dragged onto the MDI form (WindowsForms 1.1)
    Private Sub frmMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop

        'Define resume location (in case of error)
        On Error Resume Next

        'Define v as integer, FileArray() as string
        Dim v As Integer, FileArray() As String

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            FileArray = e.Data.GetData(DataFormats.FileDrop)
            ' Each dropped file is opened in turn. Files already open are only focused.
            For v = 0 To (FileArray.Length - 1)
                Me.OpenDocument(FileArray(v))
            Next v
        End If

    End Sub

    Private Sub frmMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter

        'Define resume location (in case of error)
        On Error Resume Next

        ' Only file drops are accepted, so DragDrop receives file lists alone.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Save window settings
        On Error Resume Next

        'Save window state, size and position
        If Me.WindowState = FormWindowState.Maximized Then
            SaveSetting("Aurora Web Editor", "Settings", "WindowStartupState", "maximised")
        Else
            SaveSetting("Aurora Web Editor", "Settings", "WindowStartupState", "normal")
            SaveSetting("Aurora Web Editor", "Settings", "WindowStartupX", Me.Left)
            SaveSetting("Aurora Web Editor", "Settings", "WindowStartupY", Me.Top)
            SaveSetting("Aurora Web Editor", "Settings", "WindowStartupWidth", Me.Width)
            SaveSetting("Aurora Web Editor", "Settings", "WindowStartupHeight", Me.Height)
        End If

        'Save Windows Task and Quick Start Panel
        SaveSetting("Aurora Web Editor", "Settings", "QuickStartWidth", Me.pnlQuickStart.Width)
        SaveSetting("Aurora Web Editor", "Settings", "TaskManagerWidth", Me.pnlTaskManager.Width)

    End Sub

    Public Sub ActivateRegisteredUserSettings()

        On Error Resume Next

        ' This hides the upgrade menu item and its separator.
        Me.mnuBuyFullVersion.Visible = False
        Me.mnuDashUpgrade.Visible = False

    End Sub

#End Region

End Class
