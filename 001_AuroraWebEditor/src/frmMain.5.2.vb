Option Strict Off
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private intStoredValue As Integer

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On Error Resume Next skips any failing statement and runs the next one. A bad stored
        ' setting or a missing folder never stops startup; only the affected step is left out.
        On Error Resume Next

        'Register User Checking
        Dim frmEvaluationForm As New frmEvaluation
        ' An unregistered user sees only the evaluation dialog while the main window is hidden. A
        ' No result ends the process before any setting, gallery or window state is touched. Any
        ' other result carries on without ActivateRegisteredUserSettings.
        If RegUser() = False Then
            Me.Hide()
            If frmEvaluationForm.ShowDialog() = windows.forms.DialogResult.No Then
                End
            End If
        Else
            ActivateRegisteredUserSettings()
        End If
        ' The window is shown again whether or not the evaluation dialog hid it.
        Me.Show()

        'Copy Gallery if Necessary
        Dim strGalleryPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Aurora Web Editor Gallery"
        Dim strProgramGalleryPath As String = My.Application.Info.DirectoryPath & "\Gallery\"
        Dim objPreviousAppVersion As Object
        Dim objCurrentAppVersion As Object

        objPreviousAppVersion = GetSetting("Aurora Web Editor", "Settings", "CurrentVersion", (String.Format("{0}", My.Application.Info.Version.ToString())))
        objCurrentAppVersion = String.Format("{0}", My.Application.Info.Version.ToString())


        ' Under Option Strict Off this compares two strings at run time. Any difference in the
        ' version text counts as a new version, a downgrade included.
        If Not objPreviousAppVersion = objCurrentAppVersion Then 'new version running, we should copy the gallery
            If System.IO.Directory.Exists(strGalleryPath) = True Then
                If MsgBox("You appear to be running a new installation of the Aurora Web Editor for the first time. It is recommended that you update the Aurora Web Editor Gallery in your 'My Documents' folder." & vbNewLine & vbNewLine & _
                          "The update is automatic and takes only a few seconds. All necessary files are already in the Aurora Web Editor's program folder and do not need to be downloaded." & vbNewLine & vbNewLine & _
                          "Would you like to replace the Aurora Web Editor Gallery folder?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Update the Aurora Web Editor Gallery?") = MsgBoxResult.Yes Then
                    ' Deleting the folder here is what makes the copy below run, because that copy
                    ' happens only when the folder is absent. If the user answers No, the old
                    ' gallery stays. The new version is still saved further down, so the question
                    ' is not asked again for this version.
                    System.IO.Directory.Delete(strGalleryPath, True)
                End If
            End If
        End If

        If Not System.IO.Directory.Exists(strGalleryPath) = True Then
            If System.IO.Directory.Exists(strProgramGalleryPath) Then
                ' The third argument overwrites files of the same name. If the program folder has
                ' no Gallery subfolder, nothing is copied.
                My.Computer.FileSystem.CopyDirectory(strProgramGalleryPath, strGalleryPath, True)
            End If
        End If

        ' The pane is loaded only after the copy so it sees the copied files.
        panelGalleryAlbums.InitItems()
        panelGalleryAlbums.SelectFirstAlbum()

        ' Flags are stored as the strings true or false. LCase makes the test case-insensitive,
        ' and any other text counts as false.
        If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "WindowSettingsSave", "true")) = "true" Then
            ' Any stored value other than maximised restores the saved bounds, with 10, 10, 640
            ' and 420 when nothing is stored.
            If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "WindowStartupState", "maximised")) = "maximised" Then
                Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Else
                Me.WindowState = System.Windows.Forms.FormWindowState.Normal
                ' Stored values are strings converted implicitly under Option Strict Off. A
                ' non-numeric value makes that one assignment fail and be skipped, leaving the
                ' current value.
                Me.Left = GetSetting("Aurora Web Editor", "Settings", "WindowStartupX", 10)
                Me.Top = GetSetting("Aurora Web Editor", "Settings", "WindowStartupY", 10)
                Me.Width = GetSetting("Aurora Web Editor", "Settings", "WindowStartupWidth", 640)
                Me.Height = GetSetting("Aurora Web Editor", "Settings", "WindowStartupHeight", 420)
            End If
        Else
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        End If
        
        EnableDisableObjects(False)

        ' Widths are read before the bars are shown so each opens at its saved size. The defaults
        ' are 180 and 230 pixels.
        pnlQuickStart.Width = VB.GetSetting("Aurora Web Editor", "Settings", "QuickStartWidth", "180")
        pnlTaskManager.Width = VB.GetSetting("Aurora Web Editor", "Settings", "TaskManagerWidth", "230")

        If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "ShowQuickStartBar", "true")) = "true" Then
            ShowQuickStartBar(True)
        Else
            ShowQuickStartBar(False)
        End If

        If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "ShowTaskManagerBar", "true")) = "true" Then
            ShowTaskManagerBar(True)
        Else
            ShowTaskManagerBar(False)
        End If

        If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "ShowInsertToolbar", "true")) = "true" Then
            ShowInsertToolbar(True)
        Else
            ShowInsertToolbar(False)
        End If

        ' Only the menu tick is set here; no document window exists yet at this point.
        If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "WordWrap", "true")) = "true" Then
            mnuWordWrap.Checked = True
        Else
            mnuWordWrap.Checked = False
        End If

        ' ShowDialog blocks, so the setup dialog, the command-line file and the Welcome choice all
        ' wait until the splash is closed.
        If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "ShowSplashScreen", "true")) = "true" Then
            Dim frmSplashForm As New frmSplash
            frmSplashForm.ShowDialog(Me)
        End If

        'Save new version number for gallery update notifications
        SaveSetting("Aurora Web Editor", "Settings", "CurrentVersion", String.Format("{0}", My.Application.Info.Version.ToString()))

        ' RunTimes is stored as text and converted implicitly. The incremented count is written
        ' before the check, so a stored 0 shows the setup dialog once and writes 1.
        Dim intRunTimes As Integer = GetSetting("Aurora Web Editor", "Settings", "RunTimes", "0")
        SaveSetting("Aurora Web Editor", "Settings", "RunTimes", intRunTimes + 1)
        If intRunTimes = 0 Then 'This is the first time it has been run
            Dim frmEnvironmentSetup As New frmEnvironment
            frmEnvironmentSetup.ShowDialog()
        End If

        'Handle something passed from the command line? OR Handle startup options
        Dim strCommandLine As String = VB.Command()
        
        If Not strCommandLine = "" Then
            ' A one-character argument gives a length of -1. Mid then raises an error that On
            ' Error Resume Next skips, so nothing opens. Only one path is opened; any further
            ' arguments stay part of that path.
            OpenDocument(Mid(strCommandLine, 2, Len(strCommandLine) - 2)) 'When passed from windows the full file path is usually wrapped in quotes. Remove the first and last characters.
        Else
            ' Only 0 shows the Welcome dialog and only 1 opens a blank document. Any other stored
            ' value starts with no document. A file given on the command line always wins over
            ' this setting.
            If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "StartupSetting", "0")) = "0" Then
                Dim objWelcome As New Welcome
                objWelcome.ShowDialog(Me)
                'Decide based on what the user selects
                If objWelcome.SelectedOption = 0 Then
                    ' Option 0, like any unlisted value, leaves the editor with no document open.
                    Exit Sub
                ElseIf objWelcome.SelectedOption = 1 Then
                    NewDocumentWindow()
                ElseIf objWelcome.SelectedOption = 2 Then
                    NewDocument(True)
                ElseIf objWelcome.SelectedOption = 3 Then
                    DisplayOpenDialog()
                End If
            ElseIf VB.LCase(GetSetting("Aurora Web Editor", "Settings", "StartupSetting", "0")) = "1" Then
                NewDocument(True)
            End If
        End If
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        On Error Resume Next
        Dim frmAboutForm As New About()
        frmAboutForm.ShowDialog(Me)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' End stops the process at once. FormClosing events of this form and of the document
        ' windows do not run.
        On Error Resume Next
        End
    End Sub

    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        On Error Resume Next
        NewDocumentWindow()
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        On Error Resume Next
        DisplayOpenDialog()
    End Sub

    Private Sub mnuTileHorizontally_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTileHorizontally.Click
        On Error Resume Next
        Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)
    End Sub

    Private Sub mnuTileVertically_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTileVertically.Click
        On Error Resume Next
        Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)
    End Sub

    Private Sub mnuCascade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCascade.Click
        On Error Resume Next
        Me.LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
    End Sub

    Private Sub mnuArrangeIcons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuArrangeIcons.Click
        On Error Resume Next
        Me.LayoutMdi(System.Windows.Forms.MdiLayout.ArrangeIcons)
    End Sub

    Private Sub mnuZoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuZoom.Click
        On Error Resume Next
        ' With no active document, currentDocument is Nothing. Each statement that uses it raises
        ' an error that On Error Resume Next skips. The same holds in the other handlers below
        ' that use ActiveMdiChild.
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        If currentDocument.VisualEditing = True Then
            ' Visual edits go through SaveWYSIWYG before the code view is used. Word wrap and
            ' replace below keep the same order.
            currentDocument.SaveWYSIWYG(True)
        End If
        Dim frmZoomLevelForm As New frmZoomLevel
        frmZoomLevelForm.SetInitialValue(currentDocument.txtEdit.ZoomFactor)
        frmZoomLevelForm.ShowDialog(Me)
        ' The chosen level is applied to txtEdit, the code view, only.
        currentDocument.txtEdit.ZoomFactor = frmZoomLevelForm.RequestedZoomLevel
    End Sub

    Private Sub frmMain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        ' Tabs are rebuilt whenever the active document window changes, including when a child
        ' window closes.
        On Error Resume Next
        RefreshTabDocuments()
    End Sub

    Private Sub tabDocuments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabDocuments.Click
        On Error Resume Next
        ' Tab positions are taken to match the order of MdiChildren. BringToFront can raise
        ' MdiChildActivate, which rebuilds the tabs, so the selected tab is restored afterwards.
        Dim intPreviouslySelectedIndex As Integer = tabDocuments.SelectedIndex
        Me.MdiChildren(tabDocuments.SelectedIndex).BringToFront()
        tabDocuments.SelectedIndex = intPreviouslySelectedIndex
    End Sub

    Private Sub mnuHelpContents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelpContents.Click
        On Error Resume Next
        Dim i As IntPtr = Handle
        Dim hWindowFromInt = i.ToInt32()
        Dim intReturnValue As Integer
        ' The folder returned by ReturnPathFromFile is joined directly to the file name, so it
        ' must end with a separator. The part after :: names a page inside the compiled help file.
        Dim strHelpFileString As String = FileProcess.ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location()) & "Aurora Web Editor.chm::topics/index.html"
        ' Command 0 is HH_DISPLAY_TOPIC in the HTML Help API, which shows the named page.
        intReturnValue = HtmlHelp(hWindowFromInt, strHelpFileString, &H0, 0)
    End Sub

    Private Sub mnuWebMMASite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWebMMASite.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.product-site.example/")
    End Sub

    Private Sub mnuTechSupport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTechSupport.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.helpdesk.example/")
    End Sub

    Private Sub mnuCloseDocument_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCloseDocument.Click
        On Error Resume Next
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        currentDocument.Close()
    End Sub

    Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        On Error Resume Next
        CallSaveCurrentDocument()
    End Sub 'mnuSave_Click

    Private Sub mnuSaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click
        On Error Resume Next
        CallSaveCurrentDocumentAs()
    End Sub 'mnuSaveAs_Click

    Private Sub mnuOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        On Error Resume Next
        Dim frmOptionForm As New frmOptions
        frmOptionForm.ShowDialog(Me)
    End Sub

    Private Sub tmrClipboardCheck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClipboardCheck.Tick
        On Error Resume Next
        ' With no open documents both paste controls are turned off and nothing else is checked.
        If Document_Statistics.ReturnOpenDocuments <= 0 Then
            btnPaste.Enabled = False
            mnuPaste.Enabled = False
            Exit Sub
        End If
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        If Not currentDocument.VisualEditing Then
            ' In code view, paste needs text on the clipboard and an enabled copy button. And
            ' evaluates both sides even when the first is False.
            If System.Windows.Forms.Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) And btnCopy.Enabled = True Then
                btnPaste.Enabled = True
                mnuPaste.Enabled = True
            Else
                btnPaste.Enabled = False
                mnuPaste.Enabled = False
            End If
        Else
            ' In visual view paste is always enabled, whatever the clipboard holds.
            btnPaste.Enabled = True
            mnuPaste.Enabled = True
        End If
    End Sub

    Private Sub mnuCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCut.Click
        ' Unlike most handlers here, this one has no On Error Resume Next, so errors raised by the
        ' called routine are not skipped at this level.
        ClipboardAddData(True)
    End Sub

    Private Sub mnuCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        ClipboardAddData(False)
    End Sub

    Private Sub mnuPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        ClipboardPaste()
    End Sub

    Private Sub mnuWordWrap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWordWrap.Click
        On Error Resume Next
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        If currentDocument.VisualEditing Then
            currentDocument.SaveWYSIWYG(True)
        End If
        ' This toggles the tick and applies the new value to the active document only. The
        ' WordWrap setting read at startup is not written here.
        If mnuWordWrap.Checked Then
            mnuWordWrap.Checked = False
            currentDocument.ChangeWordWrapTextSetting(False)
        Else
            mnuWordWrap.Checked = True
            currentDocument.ChangeWordWrapTextSetting(True)
        End If
    End Sub

    Private Sub mnuRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRefresh.Click
        UpdateDocumentColourCodingExternally()
    End Sub 'mnuRefresh_Click

    Private Sub mnuFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFind.Click
        FindTextInCurrentDocument()
    End Sub 'mnuFind_Click

    Private Sub mnuReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReplace.Click
        On Error Resume Next
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        If currentDocument.VisualEditing = True Then
            currentDocument.SaveWYSIWYG(True)
        End If
        currentDocument.FindTextInDocument(True)
    End Sub

    Private Sub mnuClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClear.Click
        On Error Resume Next
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        If Not currentDocument.VisualEditing Then
            ' Assigning an empty string removes the selected text; with no selection nothing
            ' changes.
            currentDocument.txtEdit.SelectedText = ""
        Else
            currentDocument.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETE)
        End If
    End Sub

    Private Sub mnuSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        On Error Resume Next
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        If Not currentDocument.VisualEditing Then
            currentDocument.txtEdit.SelectionStart = 0
            ' The selection runs from 0 for Len characters, which covers the whole text.
            currentDocument.txtEdit.SelectionLength = Len(currentDocument.txtEdit.Text)
        Else
            currentDocument.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SELECTALL)
        End If
    End Sub

    Private Sub mnuRedo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRedo.Click
        On Error Resume Next
        PerformRedo()
    End Sub

    Private Sub mnuUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUndo.Click
        On Error Resume Next
        PerformUndo()
    End Sub

    ''' <summary>
    ''' Undo and Redo states are refreshed each time the Edit menu is clicked. In visual mode they
    ''' come from the editor's commands, otherwise from txtEdit. With no document the previous
    ''' states stay.
    ''' </summary>
    Private Sub mnuEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit.Click
        On Error Resume Next
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        If currentDocument.VisualEditing Then
            If currentDocument.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO) Then
                mnuRedo.Enabled = True
            Else
                mnuRedo.Enabled = False
            End If
            If currentDocument.CommandAvailable(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO) Then
                mnuUndo.Enabled = True
            Else
                mnuUndo.Enabled = False
            End If
        Else
            mnuRedo.Enabled = currentDocument.txtEdit.CanRedo
            mnuUndo.Enabled = currentDocument.txtEdit.CanUndo
        End If
    End Sub 'mnuEdit_Click

    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        On Error Resume Next
        PrintCurrentDocument()
    End Sub 'mnuPrint_Click

    Private Sub mnuPageSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPageSetup.Click
        On Error Resume Next
        PrintPageSetup()
    End Sub 'mnuPageSetup_Click

    Private Sub mnuPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click
        On Error Resume Next
        PrintPreview()
    End Sub 'mnuPrintPreview_Click

    Private Sub mnuPreviewInBrowser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPreviewInBrowser.Click
        On Error Resume Next
        PreviewInDefaultWebBrowser()
    End Sub 'mnuPreviewInBrowser_Click
    Private Sub mnuTutorials_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTutorials.Click
        On Error Resume Next
        Dim i As IntPtr = Handle
        Dim hWindowFromInt = i.ToInt32()
        Dim intReturnValue As Integer
        Dim strHelpFileString As String = FileProcess.ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location()) & "Aurora Web Editor.chm::topics/tutorial_ch01_welcome.html"
        intReturnValue = HtmlHelp(hWindowFromInt, strHelpFileString, &H0, 0)
    End Sub

    Private Sub lblQuickStartTutorials_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartTutorials.Click
        On Error Resume Next
        Dim i As IntPtr = Handle
        Dim hWindowFromInt = i.ToInt32()
        Dim intReturnValue As Integer
        Dim strHelpFileString As String = FileProcess.ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location()) & "Aurora Web Editor.chm::topics/tutorial_ch01_welcome.html"
        intReturnValue = HtmlHelp(hWindowFromInt, strHelpFileString, &H0, 0)
    End Sub

    Private Sub lblQuickStartCreateNewWebpage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartCreateNewWebpage.Click
        On Error Resume Next
        NewDocument(True)
    End Sub

    Private Sub lblQuickStartOpenWebpage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartOpenWebpage.Click
        On Error Resume Next
        DisplayOpenDialog()
    End Sub

    Private Sub lblQuickStartMMASite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartMMASite.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.product-site.example")
    End Sub

    Private Sub lblQuickStartHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartHelp.Click
        On Error Resume Next
        Dim i As IntPtr = Handle
        Dim hWindowFromInt = i.ToInt32()
        Dim intReturnValue As Integer
        Dim strHelpFileString As String = FileProcess.ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly.Location()) & "Aurora Web Editor.chm::topics/index.html"
        intReturnValue = HtmlHelp(hWindowFromInt, strHelpFileString, &H0, 0)
    End Sub

    Private Sub lblQuickStartWWWCodeguide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartWWWCodeguide.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.devarticles.example/codeguide/index.html")
    End Sub

    Private Sub lblQuickStartFTPSoftware_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartFTPSoftware.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.softwarelist.example/viewproductsbycategory.php?CategoryID=7&SubCategoryID=66")
    End Sub

    Private Sub lblQuickStartWWWArticles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartWWWArticles.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.devarticles.example/ind_wwwdev.html")
    End Sub

    Private Sub lblQuickStartWWWNewsletter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartWWWNewsletter.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.vendor.example/newsletter.html")
    End Sub
   
    Private Sub mnuInsertImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsertImage.Click
        InsertImage()
    End Sub 'mnuInsertImage_Click

    Private Sub mnuInsertHorizontalRule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsertHorizontalRule.Click
        On Error Resume Next
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        Dim frmInserthorizontalruleForm As New frmInsHorizontalRule()
        frmInserthorizontalruleForm.ShowDialog(Me)
        ' An empty OutputCode inserts nothing.
        If Not frmInserthorizontalruleForm.OutputCode = "" Then
            If Not currentDocument.VisualEditing Then
                currentDocument.txtEdit.SelectedText = (frmInserthorizontalruleForm.OutputCode)
                ' In code view, colour coding is refreshed after the insert; visual mode goes
                ' through InsertHTMLCodeToVisualEditor instead.
                currentDocument.UpdateDocumentColourCoding(False)
            Else
                InsertHTMLCodeToVisualEditor(frmInserthorizontalruleForm.OutputCode)
            End If
        End If
    End Sub 'mnuInsertHorizontalRule_Click

    Private Sub mnuInsertHyperlink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsertHyperlink.Click
        On Error Resume Next
        InsertHyperlink()
    End Sub

    Private Sub mnuBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBold.Click
        On Error Resume Next
        DocumentFormatBold()
    End Sub

    Private Sub mnuItalic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuItalic.Click
        On Error Resume Next
        DocumentFormatItalic()
    End Sub

    Private Sub mnuUnderline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUnderline.Click
        On Error Resume Next
        DocumentFormatUnderline()
    End Sub

    Private Sub mnuInsertTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsertTable.Click
        On Error Resume Next
        InsertTable()
    End Sub
    
    Private Sub mnuSpelling_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSpelling.Click
        On Error Resume Next
        RunSpellCheck()
    End Sub 'mnuSpelling_Click

    Private Sub mnuGoToCharacter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuGoToCharacter.Click
        On Error Resume Next
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        currentDocument.GoToCharacter()
    End Sub

    Private Sub mnuGoToLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuGoToLine.Click
        On Error Resume Next
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        currentDocument.GoToLine()
    End Sub 'mnuGoToLine_Click

    Private Sub mnuInsDateTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsDateTime.Click
        On Error Resume Next
        Dim frmCurrentDocument As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim currentDocument As frmWrite = CType(frmCurrentDocument, frmWrite)
        If Not currentDocument.VisualEditing Then
            ' Date.Now is converted to text implicitly in the current culture's date and time
            ' format, so the inserted text differs between machines.
            currentDocument.txtEdit.SelectedText = Date.Now
            currentDocument.UpdateDocumentColourCoding(False)
        Else
            InsertHTMLCodeToVisualEditor(Date.Now)
        End If
    End Sub

    Private Sub lblQuickStartHosting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartHosting.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.hostprovider.example")
    End Sub

    Private Sub mnuWebHosting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWebHosting.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.hostprovider.example")
    End Sub

    Private Sub mnuFormatFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFormatFont.Click
        FormatFont()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        On Error Resume Next
        DisplayOpenDialog()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        On Error Resume Next
        CallSaveCurrentDocument()
    End Sub 'btnSave_Click

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        On Error Resume Next
        PrintCurrentDocument()
    End Sub 'btnPrint_Click

    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        On Error Resume Next
        PrintPreview()
    End Sub 'btnPrintPreview_Click

    Private Sub btnPreviewInBrowser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreviewInBrowser.Click
        On Error Resume Next
        PreviewInDefaultWebBrowser()
    End Sub 'btnPreviewInBrowser_Click

    Private Sub btnSpelling_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpelling.Click
        On Error Resume Next
        RunSpellCheck()
    End Sub 'btnSpelling_Click

    Private Sub btnCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCut.Click
        On Error Resume Next
        ClipboardAddData(True)
    End Sub

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        On Error Resume Next
        ClipboardAddData(False)
    End Sub

    Private Sub btnPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        On Error Resume Next
        ClipboardPaste()
    End Sub

    Private Sub btnUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUndo.Click
        On Error Resume Next
        PerformUndo()
    End Sub 'btnUndo_Click

    Private Sub btnRedo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRedo.Click
        On Error Resume Next
        PerformRedo()
    End Sub 'btnRedo_Click

    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.Click
        On Error Resume Next
        FindTextInCurrentDocument()
    End Sub 'btnFind_Click

    Private Sub btnBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBold.Click
        On Error Resume Next
        DocumentFormatBold()
    End Sub 'btnBold_Click

    Private Sub btnItalic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnItalic.Click
        On Error Resume Next
        DocumentFormatItalic()
    End Sub 'btnItalic_Click

    Private Sub btnUnderline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUnderline.Click
        On Error Resume Next
        DocumentFormatUnderline()
    End Sub 'btnUnderline_Click

    Private Sub btnAlignLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAlignLeft.Click
        On Error Resume Next
        DocumentFormatAlign("left")
    End Sub 'btnAlignLeft_Click

    Private Sub btnCentre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCentre.Click
        On Error Resume Next
        DocumentFormatAlign("center")
    End Sub 'btnCentre_Click

    Private Sub btnRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRight.Click
        On Error Resume Next
        DocumentFormatAlign("right")
    End Sub 'btnRight_Click

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.vendor.example/services/domains/")
    End Sub

    Private Sub mnuCheckForUpdates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCheckForUpdates.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.product-site.example")
    End Sub

    Private Sub btnCloseQuickStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseQuickStart.Click
        ShowQuickStartBar(False)
        ' Saving false keeps the bar hidden on the next start.
        VB.SaveSetting("Aurora Web Editor", "Settings", "ShowQuickStartBar", "false")
    End Sub

    Private Sub mnuBuyFullVersion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBuyFullVersion.Click
        On Error Resume Next
        Dim frmEvaluationForm As New frmEvaluation
        ' Registration starts before the dialog opens. RegUser is checked again afterwards, so a
        ' successful registration takes effect without a restart.
        frmEvaluationForm.CommenceRegistrationProcess()
        frmEvaluationForm.ShowDialog(Me)
        If Restrictions.RegUser = True Then
            ActivateRegisteredUserSettings()
        End If
    End Sub

    Private Sub mnuInsertBackgroundSound_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsertBackgroundSound.Click
        InsertBackgroundSound()
    End Sub 'mnuInsertBackgroundSound_Click

    Private Sub mnuInsertCodeComment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsertCodeComment.Click
        InsertCodeComment()
    End Sub 'mnuInsertCodeComment_Click

    Private Sub mnuInsFormButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsFormButton.Click
        InsertFormButton()
    End Sub 'mnuInsFormButton_Click

    Private Sub mnuInsFormListBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsFormListBox.Click
        InsertFormListSelection(False)
    End Sub 'mnuInsFormListBox_Click

    Private Sub mnuInsFormComboBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsFormComboBox.Click
        InsertFormListSelection(True)
    End Sub 'mnuInsFormComboBox_Click

    Private Sub mnuInsFormField_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsFormField.Click
        InsertFormField()
    End Sub 'mnuInsFormField_Click

    Private Sub mnuInsFormCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsFormCheckBox.Click
        InsertFormCheckBox()
    End Sub 'mnuInsFormCheckBox_Click

    Private Sub mnuInsFormHiddenField_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsFormHiddenField.Click
        InsertFormHiddenField()
    End Sub 'mnuInsFormHiddenField_Click

    Private Sub mnuInsFormRadioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsFormRadioButton.Click
        InsertFormRadioButton()
    End Sub 'mnuInsFormRadioButton_Click

    Private Sub mnuInsFormTextArea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsFormTextArea.Click
        InsertFormTextArea()
    End Sub 'mnuInsFormTextArea_Click

    Private Sub mnuInsFormTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsFormTextBox.Click
        InsertFormTextBox()
    End Sub 'mnuInsFormTextBox_Click

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        On Error Resume Next
        NewDocument(True)
    End Sub 'btnNew_Click

    Private Sub mnuNewDropBlank_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNewDropBlank.Click
        On Error Resume Next
        NewDocument(True)
    End Sub

    Private Sub mnuNewDropTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNewDropTemplate.Click
        On Error Resume Next
        NewDocumentWindow()
    End Sub

    Private Sub btnRefreshCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshCode.Click
        UpdateDocumentColourCodingExternally()
    End Sub

    Private Sub btnInsertImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertImage.Click
        On Error Resume Next
        InsertImage()
    End Sub

    Private Sub btnInsertHyperlink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertHyperlink.Click
        On Error Resume Next
        InsertHyperlink()
    End Sub

    Private Sub btnInsertTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertTable.Click
        On Error Resume Next
        InsertTable()
    End Sub

    Private Sub mnuViewInsertToolbar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewInsertToolbar.Click
        On Error Resume Next
        ' Checked tracks current visibility. The toolbar is toggled and the new state saved for
        ' the next start.
        If mnuViewInsertToolbar.Checked = True Then
            ShowInsertToolbar(False)
            SaveSetting("Aurora Web Editor", "Settings", "ShowInsertToolbar", "false")
        Else
            ShowInsertToolbar(True)
            SaveSetting("Aurora Web Editor", "Settings", "ShowInsertToolbar", "true")
        End If
    End Sub

    Private Sub btnInsertFormField_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertFormField.Click
        InsertFormField()
    End Sub

    Private Sub btnInsertFormButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertFormButton.Click
        InsertFormButton()
    End Sub

    Private Sub btnInsertFormCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertFormCheckBox.Click
        InsertFormCheckBox()
    End Sub

    Private Sub btnInsertFormComboBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertFormComboBox.Click
        InsertFormListSelection(True)
    End Sub

    Private Sub btnInsertFormHiddenField_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertFormHiddenField.Click
        InsertFormHiddenField()
    End Sub

    Private Sub btnInsertFormListBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertFormListBox.Click
        InsertFormListSelection(False)
    End Sub

    Private Sub btnInsertFormRadioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertFormRadioButton.Click
        InsertFormRadioButton()
    End Sub

    Private Sub btnInsertFormTextArea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertFormTextArea.Click
        InsertFormTextArea()
    End Sub

    Private Sub btnInsertFormTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertFormTextBox.Click
        InsertFormTextBox()
    End Sub

    Private Sub lblQuickStartCreateNewFromTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartCreateNewFromTemplate.Click
        On Error Resume Next
        NewDocumentWindow()
    End Sub

    Private Sub mnuTable_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles mnuTable.Click
        On Error Resume Next
        UpdateTableMenu()
    End Sub

    ''' <summary>
    ''' Refreshing on MouseMove as well as on Click keeps the table menu current while the pointer
    ''' is over it.
    ''' </summary>
    Private Sub mnuTable_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuTable.MouseMove
        On Error Resume Next
        UpdateTableMenu()
    End Sub

    Private Sub mnuInsertTable2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInsertTable2.Click
        On Error Resume Next
        InsertTable()
    End Sub

End Class
