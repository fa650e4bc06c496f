''' <summary>
''' Options dialog. Every value is kept as a string under the "Aurora Web Editor" / "Settings"
''' section. Each key read here must match the key written in cmdOK_Click exactly, or the saved
''' choice will not come back.
''' </summary>
Public Class frmOptions

    ''' <summary>
    ''' Copies each saved setting into its control. When a key is missing, the default passed to
    ''' GetSetting applies.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When a statement fails, execution moves on to the next one, so that control keeps its
        ' designer state.
        On Error Resume Next 'Error trap
        'Show splash screen setting
        If LCase(GetSetting("Aurora Web Editor", "Settings", "ShowSplashScreen", "true")) = "true" Then
            chkShowSplash.Checked = True
        Else
            chkShowSplash.Checked = False
        End If
        'Start-up screen setting
        If LCase(GetSetting("Aurora Web Editor", "Settings", "StartupSetting", "0")) = "0" Then
            optStartupWelcomeScreen.Checked = True
        ElseIf LCase(GetSetting("Aurora Web Editor", "Settings", "StartupSetting", "0")) = "1" Then
            optStartupNewDocument.Checked = True
        Else
            optStartupWait.Checked = True
        End If
        'Word wrap setting
        If LCase(GetSetting("Aurora Web Editor", "Settings", "WordWrap", "true")) = "true" Then
            chkWordWrap.Checked = True
        Else
            chkWordWrap.Checked = False
        End If
        'Auto refresh
        If LCase(GetSetting("Aurora Web Editor", "Settings", "AutoRefresh", "true")) = "true" Then
            chkAutoRefreshColourCoding.Checked = True
        Else
            chkAutoRefreshColourCoding.Checked = False
        End If
        'Save window settings
        If LCase(GetSetting("Aurora Web Editor", "Settings", "WindowSettingsSave", "true")) = "true" Then
            chkSaveWindowSettings.Checked = True
        Else
            chkSaveWindowSettings.Checked = False
        End If
        'Hyperlink activation
        If LCase(GetSetting("Aurora Web Editor", "Settings", "ShowHyperlinks", "true")) = "true" Then
            chkActivateHyperlinks.Checked = True
        Else
            chkActivateHyperlinks.Checked = False
        End If
        'Ask editing mode on open or creat
        If LCase(GetSetting("Aurora Web Editor", "Settings", "AskEditingMode", "false")) = "true" Then
            chkAskEditingMode.Checked = True
        Else
            chkAskEditingMode.Checked = False
        End If
        'Colour code HTML syntax
        If LCase(GetSetting("Aurora Web Editor", "Settings", "ColourCodeSyntax", "true")) = "true" Then
            chkColourCode.Checked = True
        Else
            chkColourCode.Checked = False
        End If
        'Select title upon new document
        If LCase(GetSetting("Aurora Web Editor", "Settings", "SelectTitle", "true")) = "true" Then
            chkSelectTitle.Checked = True
        Else
            chkSelectTitle.Checked = False
        End If
        'No visual editing for CSS and PHP files
        If LCase(GetSetting("Aurora Web Editor", "Settings", "PHPandCSSNoVisualEdit", "true")) = "true" Then
            chkNoCSSandPHPVisualEditing.Checked = True
        Else
            chkNoCSSandPHPVisualEditing.Checked = False
        End If
        'Start-up code
        txtStartupCode.Text = GetSetting("Aurora Web Editor", "Settings", "StartUpCode", ReturnDefaultStartupCode)
        'Use Start-up Code?
        If LCase(GetSetting("Aurora Web Editor", "Settings", "UseStartUpCode", "true")) = "true" Then
            ' The designer starts this box checked. CheckedChanged therefore fires only when the
            ' saved value is "false", and that is what disables txtStartupCode.
            chkUseStartupCode.Checked = True
        Else
            chkUseStartupCode.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Writes every setting back, even ones that did not change. The StartupSetting values 0, 1 and
    ''' 2 must stay in step with the checks in frmOptions_Load.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' A failed SaveSetting is skipped. The rest are still written and the form still closes.
        On Error Resume Next 'Error trap
        If chkShowSplash.Checked = True Then
            'If checked, show splash screen
            SaveSetting("Aurora Web Editor", "Settings", "ShowSplashScreen", "true")
        Else
            'If unchecked, don't show
            SaveSetting("Aurora Web Editor", "Settings", "ShowSplashScreen", "false")
        End If
        'Save start-up screen setting
        If optStartupWelcomeScreen.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "StartupSetting", "0")
        ElseIf optStartupNewDocument.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "StartupSetting", "1")
        ElseIf optStartupWait.Checked = True Then
            ' The three options share GroupBox1, so at most one branch runs. If none is checked,
            ' the old value is kept.
            SaveSetting("Aurora Web Editor", "Settings", "StartupSetting", "2")
        End If
        'If checked, word wrap on
        If chkWordWrap.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "WordWrap", "true")
        Else
            'If unchecked, don't show
            SaveSetting("Aurora Web Editor", "Settings", "WordWrap", "false")
        End If
        'If checked, auto refresh
        If chkAutoRefreshColourCoding.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "AutoRefresh", "true")
        Else
            'If unchecked, don't show
            SaveSetting("Aurora Web Editor", "Settings", "AutoRefresh", "false")
        End If
        'If checked, save window settings
        If chkSaveWindowSettings.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "WindowSettingsSave", "true")
        Else
            'If unchecked, don't save
            SaveSetting("Aurora Web Editor", "Settings", "WindowSettingsSave", "false")
        End If
        'If checked, show hyperlinks
        If chkActivateHyperlinks.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "ShowHyperlinks", "true")
        Else
            'If unchecked, don't show
            SaveSetting("Aurora Web Editor", "Settings", "ShowHyperlinks", "false")
        End If
        'If checked, ask editing mode
        If chkAskEditingMode.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "AskEditingMode", "true")
        Else
            'If unchecked, don't show
            SaveSetting("Aurora Web Editor", "Settings", "AskEditingMode", "false")
        End If
        'If checked, colour code syntax
        If chkColourCode.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "ColourCodeSyntax", "true")
        Else
            'If unchecked, don't show
            SaveSetting("Aurora Web Editor", "Settings", "ColourCodeSyntax", "false")
        End If
        'If checked, select title upon new document
        If chkSelectTitle.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "SelectTitle", "true")
        Else
            'If unchecked, don't show
            SaveSetting("Aurora Web Editor", "Settings", "SelectTitle", "false")
        End If
        'No visual editing for CSS and PHP files
        If chkNoCSSandPHPVisualEditing.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "PHPandCSSNoVisualEdit", "true")
        Else
            'If unchecked, don't show
            SaveSetting("Aurora Web Editor", "Settings", "PHPandCSSNoVisualEdit", "false")
        End If
        'Save start-up code
        SaveSetting("Aurora Web Editor", "Settings", "StartUpCode", txtStartupCode.Text)
        'If checked, use start-up code
        If chkUseStartupCode.Checked = True Then
            SaveSetting("Aurora Web Editor", "Settings", "UseStartUpCode", "true")
        Else
            'If unchecked, don't use start-up code
            SaveSetting("Aurora Web Editor", "Settings", "UseStartUpCode", "false")
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' cmdCancel is also the form's CancelButton, so Escape ends here too. Nothing is saved.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next 'Error trap
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disabling the box keeps its text, which OK still saves.
    ''' </summary>
    Private Sub chkUseStartupCode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseStartupCode.CheckedChanged
        On Error Resume Next 'Error trap
        'If unchecked, disable the text box
        If chkUseStartupCode.Checked = False Then
            txtStartupCode.Enabled = False
        Else
            'If checked, enable the text box
            txtStartupCode.Enabled = True
        End If
    End Sub

    Private Sub cmdResetCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetCode.Click
        On Error Resume Next 'Error trap
        'Clear the start-up code and display the default code
        'Display warning: this cannot be undone
        If MsgBox("This will reset the start-up code to the default Aurora Web Editor code." + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Do you wish to continue?", vbYesNo + vbCritical, "Reset Start-up Code") = MsgBoxResult.Yes = True Then
            txtStartupCode.Text = ReturnDefaultStartupCode()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the whole start-up code rather than inserting at the caret. The change is not saved
    ''' until OK.
    ''' </summary>
    Private Sub cmdPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPaste.Click
        'Paste code from clipboard
        If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) = True Then
            txtStartupCode.Text = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
        End If
    End Sub

End Class
