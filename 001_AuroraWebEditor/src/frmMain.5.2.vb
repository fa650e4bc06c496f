' Prepares the main MDI window at startup and handles the File, Help and Window menu commands. The
' Load handler runs in a fixed order: the registration check, the gallery refresh, the window
' geometry and toolbar layout from saved settings, the optional splash and first-run setup
' dialogs, and finally the opening of a command-line file or the startup option. Settings are read
' and written with GetSetting and SaveSetting under the "Aurora Web Editor" / "Settings" key.
' Option Strict Off lets the string settings be assigned directly to numeric form properties.
Option Strict Off
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private intStoredValue As Integer

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With Resume Next, a failing step such as a non-numeric size setting is skipped and
        ' loading continues, so the affected property keeps its designer value.
        On Error Resume Next

        'Register User Checking
        Dim frmEvaluationForm As New frmEvaluation
        ' An unregistered user gets the evaluation dialog while the main window is hidden, and the
        ' program ends only if that dialog returns No; a registered user gets the registered
        ' settings instead.
        If RegUser() = False Then
            Me.Hide()
            If frmEvaluationForm.ShowDialog() = windows.forms.DialogResult.No Then
                End
            End If
        Else
            ActivateRegisteredUserSettings()
        End If
        Me.Show()

        'Copy Gallery if Necessary
        Dim strGalleryPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Aurora Web Editor Gallery"
        Dim strProgramGalleryPath As String = My.Application.Info.DirectoryPath & "\Gallery\"
        Dim objPreviousAppVersion As Object
        Dim objCurrentAppVersion As Object

        ' The fallback is the running version, so on a first run with no stored value the two
        ' versions match and no replace prompt appears.
        objPreviousAppVersion = GetSetting("Aurora Web Editor", "Settings", "CurrentVersion", (String.Format("{0}", My.Application.Info.Version.ToString())))
        objCurrentAppVersion = String.Format("{0}", My.Application.Info.Version.ToString())


        ' The gallery in My Documents is deleted only when the stored and running versions differ,
        ' the folder exists, and the user answers Yes.
        If Not objPreviousAppVersion = objCurrentAppVersion Then 'new version running, we should copy the gallery
            If System.IO.Directory.Exists(strGalleryPath) = True Then
                If MsgBox("You appear to be running a new installation of the Aurora Web Editor for the first time. It is recommended that you update the Aurora Web Editor Gallery in your 'My Documents' folder." & vbNewLine & vbNewLine & _
                          "The update is automatic and takes only a few seconds. All necessary files are already in the Aurora Web Editor's program folder and do not need to be downloaded." & vbNewLine & vbNewLine & _
                          "Would you like to replace the Aurora Web Editor Gallery folder?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Update the Aurora Web Editor Gallery?") = MsgBoxResult.Yes Then
                    System.IO.Directory.Delete(strGalleryPath, True)
                End If
            End If
        End If

        ' This rebuilds a gallery deleted just above or one that never existed, but only when the
        ' program folder has a Gallery to copy; existing files are overwritten.
        If Not System.IO.Directory.Exists(strGalleryPath) = True Then
            If System.IO.Directory.Exists(strProgramGalleryPath) Then
                My.Computer.FileSystem.CopyDirectory(strProgramGalleryPath, strGalleryPath, True)
            End If
        End If

        ' This runs after the copy step, so the folder has already been refreshed when the album
        ' panel is filled.
        panelGalleryAlbums.InitItems()
        panelGalleryAlbums.SelectFirstAlbum()

        ' Comparisons use LCase, so "True" and "TRUE" both count as true, and any other text
        ' counts as false.
        If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "WindowSettingsSave", "true")) = "true" Then
            If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "WindowStartupState", "maximised")) = "maximised" Then
                Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Else
                Me.WindowState = System.Windows.Forms.FormWindowState.Normal
                ' The settings come back as strings and are converted implicitly; with nothing
                ' saved, a normal window opens at 10,10 with a size of 640 by 420.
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

        'Font boxes of the formatting toolbar: the installed font families and the sizes that ReturnFontSize knows
        For Each InstalledFont As FontFamily In FontFamily.Families : cboFont.Items.Add(InstalledFont.Name) : Next
        cboFontSize.Items.AddRange(New Object() {"7", "10", "12", "14", "18", "24", "36"})

        ' The panel widths are restored before the bars are shown or hidden, with defaults of 180
        ' and 230.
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

        If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "WordWrap", "true")) = "true" Then
            mnuWordWrap.Checked = True
        Else
            mnuWordWrap.Checked = False
        End If

        If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "ShowSplashScreen", "true")) = "true" Then
            Dim frmSplashForm As New frmSplash
            ' The splash is modal and owned by the main window, so startup waits until it closes.
            frmSplashForm.ShowDialog(Me)
        End If

        'Save new version number for gallery update notifications
        SaveSetting("Aurora Web Editor", "Settings", "CurrentVersion", String.Format("{0}", My.Application.Info.Version.ToString()))

        ' A missing value reads as "0", is saved as 1, and shows the environment setup dialog;
        ' every later start only increments the count.
        Dim intRunTimes As Integer = GetSetting("Aurora Web Editor", "Settings", "RunTimes", "0")
        SaveSetting("Aurora Web Editor", "Settings", "RunTimes", intRunTimes + 1)
        If intRunTimes = 0 Then 'This is the first time it has been run
            Dim frmEnvironmentSetup As New frmEnvironment
            frmEnvironmentSetup.ShowDialog()
        End If

        'Handle something passed from the command line? OR Handle startup options
        Dim strCommandLine As String = VB.Command()
        
        ' VB.Command returns the whole argument text, and Trim removes quote characters only at
        ' its two ends, so "C:\My Site\a.htm" becomes C:\My Site\a.htm.
        If Not strCommandLine = "" Then
            ' Only one path is opened; any further arguments stay part of that path.
            OpenDocument(strCommandLine.Trim(""""c)) 'When passed from windows the full file path is usually wrapped in quotes. Remove them when they are there.
        Else
            ' StartupSetting "0" shows the Welcome dialog, "1" creates a new document, and any
            ' other value opens nothing.
            If VB.LCase(GetSetting("Aurora Web Editor", "Settings", "StartupSetting", "0")) = "0" Then
                Dim objWelcome As New Welcome
                objWelcome.ShowDialog(Me)
                'Decide based on what the user selects
                If objWelcome.SelectedOption = 0 Then
                    ' Option 0, or any value other than 1 to 3, leaves the program with no
                    ' document open.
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

    ''' <summary>
    ''' Each menu handler uses Resume Next, so an error inside the action is ignored and no message
    ''' appears.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        On Error Resume Next
        Dim frmAboutForm As New About()
        frmAboutForm.ShowDialog(Me)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' Closing the main window first closes each document window, whose Closing handler offers
        ' to save unsaved changes; cancelling there keeps the program open.
        On Error Resume Next
        Me.Close()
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
        ' LayoutMdi arranges only the MDI child windows of this form, which holds the document
        ' windows.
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

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        On Error Resume Next
        ' The toolbar button calls NewDocument(True), while the New menu item calls
        ' NewDocumentWindow.
        NewDocument(True)
    End Sub 'btnNew_Click

End Class
