Imports System.Drawing.ColorTranslator

Public Class frmInsHyperlink
    Public OutputCode As String

    ''' <summary>
    ''' Shows the image picker and copies the chosen path into txtImagePath. It is called from the
    ''' image button and from the OK handler when the user asks to pick a missing image.
    ''' </summary>
    Public Sub BrowseForImage()
        On Error Resume Next

        ' GetSetting reads the program's saved registry setting. My Documents becomes the start
        ' folder only when no default directory is stored; otherwise the dialog keeps its own
        ' start folder.
        If GetSetting("Aurora Web Editor", "Settings", "DefaultDir", "") = "" Then
            cdlBrowseImage.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If

        If cdlBrowseImage.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtImagePath.Text = cdlBrowseImage.FileName
        End If
    End Sub

    Private Sub txtHyperlink_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHyperlink.TextChanged
        On Error Resume Next

        If InStr(txtHyperlink.Text, "http://") >= 1 Then
            cmdCheckHyperlink.Enabled = True
        Else
            cmdCheckHyperlink.Enabled = False
        End If
    End Sub

    Private Sub cmdCheckHyperlink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCheckHyperlink.Click
        On Error Resume Next

        ' The address is handed to the shell, which opens it with the default handler; any failure
        ' is swallowed by the error handler.
        System.Diagnostics.Process.Start(txtHyperlink.Text)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next

        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' With Resume Next, a failing statement here is skipped and the build carries on, so a
        ' conversion that throws leaves its text box unchanged.
        On Error Resume Next

        ' The bare prefixes count as empty because the link-type buttons put them in as
        ' placeholders.
        If txtHyperlink.Text = "" Or txtHyperlink.Text = "http://" Or txtHyperlink.Text = "mailto:" Then
            MsgBox("No URL has been specified. Please enter a link and then try again.", vbExclamation + vbOKOnly, "No URL Specified")
            txtHyperlink.Focus()
            Exit Sub
        End If
        If optLinkTypeText.Checked = True And txtText.Text = "" Then
            If MsgBox("You have not entered clickable text for the hyperlink. Do you want to use the URL instead?" & vbNewLine & vbNewLine & "- Click 'Yes' to use the URL as the link text." & vbNewLine & "- Click 'No' to return to the insert window and specify your own text.", vbQuestion + vbYesNo, "No Link Text Specified") = vbNo Then
                txtText.Focus()
                Exit Sub
            End If
        End If
        If optLinkTypeImage.Checked = True And txtImagePath.Text = "" Then
            ' Answering No opens the image picker and returns without building; Yes falls through
            ' with the image path still empty.
            If MsgBox("You have not entered an image for the hyperlink. Do you want to use the URL as a text link instead?" & vbNewLine & vbNewLine & "- Click 'Yes' to use the URL as the link text." & vbNewLine & "- Click 'No' to return to the insert window and specify the image.", vbQuestion + vbYesNo, "No Link Image Specified") = vbNo Then
                BrowseForImage()
                Exit Sub
            End If
        End If

        Dim LinkCode As String
        LinkCode = "<a"

        ' Exclusion runs before the Internet-path conversion, and both write their results back
        ' into the text boxes, so the dialog shows the converted paths afterwards.
        If chkExcludePath.Checked = True Then
            txtHyperlink.Text = modExcludePath.ReturnExcludedPath(txtHyperlink.Text, Me.Owner)
            txtImagePath.Text = modExcludePath.ReturnExcludedPath(txtImagePath.Text, Me.Owner)
        End If

        If chkNetPathMethod.Checked = True Then
            txtHyperlink.Text = Code_Procedures.ConvertLocalToRemotePath(txtHyperlink.Text)
            txtImagePath.Text = Code_Procedures.ConvertLocalToRemotePath(txtImagePath.Text)
        End If

        ' The text is checked again because the conversions above may have changed it since the
        ' first check.
        If Not (txtHyperlink.Text = "" Or txtHyperlink.Text = "http://") Then
            ' Make the hyperlink
            LinkCode = LinkCode & " href=" & Chr(34) & txtHyperlink.Text & Chr(34)
        End If

        If txtTarget.Text <> "" Then
            LinkCode = LinkCode & " target=" & Chr(34) & txtTarget.Text & Chr(34)
        End If
        If txtTabIndex.Text <> "" Then
            ' The tab index is inserted exactly as typed, without quotes.
            LinkCode = LinkCode & " tabindex=" & txtTabIndex.Text
        End If
        ' An empty label text means a colour was picked, because the colour button clears the
        ' "N/A" caption. ToHtml returns a colour name or a hex code, lowercased here, so a colour
        ' with RGB 26, 43, 60 gives "#1a2b3c".
        If lblCurrentColour.Text = "" Then
            Dim sHTMLColourCode As String
            sHTMLColourCode = LCase(ToHtml(lblCurrentColour.BackColor))
            LinkCode = LinkCode & " style=" & Chr(34) & "color: " & sHTMLColourCode & Chr(34)
        End If

        ' And binds tighter than Or, so the URL becomes the link text when the chosen text or
        ' image path is empty (the user agreed to that above) or "Use URL for text" is checked.
        If txtText.Text = "" And optLinkTypeText.Checked = True Or txtImagePath.Text = "" And optLinkTypeImage.Checked = True Or optLinkTypeURL.Checked = True Then
            LinkCode = LinkCode & ">" & txtHyperlink.Text & "</a>"
        ElseIf optLinkTypeText.Checked = True Then
            LinkCode = LinkCode & ">" & txtText.Text & "</a>"
        ElseIf optLinkTypeImage.Checked = True Then
            ' The image branch adds a border attribute to the anchor, then an img element with the
            ' image path as its source.
            LinkCode = LinkCode & " border=" & Chr(34) & "0" & Chr(34) & "><img src=" & Chr(34) & txtImagePath.Text & Chr(34)
            If txtImageAltText.Text <> "" Then
                LinkCode = LinkCode & " alt=" & Chr(34) & txtImageAltText.Text & Chr(34)
            End If
            LinkCode = LinkCode & "></a>"
        End If

        ' OutputCode is set only on this path, so closing with Cancel leaves it unchanged for the
        ' caller.
        Me.OutputCode = LinkCode

        Me.Close()
    End Sub

    Private Sub frmInsHyperlink_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        txtHyperlink.SelectionStart = Len(txtHyperlink.Text)
    End Sub

    Private Sub cmdFilePath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFilePath.Click
        On Error Resume Next

        If GetSetting("Aurora Web Editor", "Settings", "DefaultDir", "") = "" Then
            cdlGeneralFile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If

        If cdlGeneralFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtHyperlink.Text = cdlGeneralFile.FileName
        End If
    End Sub

    Private Sub optLinkTypeStandard_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLinkTypeStandard.CheckedChanged
        On Error Resume Next

        If optLinkTypeStandard.Checked = True Then
            If txtHyperlink.Text = "http://" Or txtHyperlink.Text = "mailto:" Or txtHyperlink.Text = "" Then
                txtHyperlink.Text = "http://"
            End If
        End If
    End Sub

    Private Sub optLinkTypeEmail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLinkTypeEmail.CheckedChanged
        On Error Resume Next

        If optLinkTypeEmail.Checked = True Then
            If txtHyperlink.Text = "http://" Or txtHyperlink.Text = "mailto:" Or txtHyperlink.Text = "" Then
                txtHyperlink.Text = "mailto:"
            End If
        End If
    End Sub

    Private Sub optLinkTypeOther_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLinkTypeOther.CheckedChanged
        On Error Resume Next

        If optLinkTypeOther.Checked = True Then
            If txtHyperlink.Text = "http://" Or txtHyperlink.Text = "mailto:" Or txtHyperlink.Text = "" Then
                txtHyperlink.Text = ""
            End If
        End If
    End Sub

    Private Sub optLinkTypeText_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLinkTypeText.CheckedChanged
        On Error Resume Next

        ' Text, image and URL options share one group box, so only one can be checked. Checking
        ' "Use URL for text" runs neither handler, so the fields keep their last enabled state.
        If optLinkTypeText.Checked = True Then
            txtText.Enabled = True
            txtImagePath.Enabled = False
            cmdBrowseImage.Enabled = False
            lblImageAltText.Enabled = False
            txtImageAltText.Enabled = False
        End If
    End Sub

    Private Sub optLinkTypeImage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLinkTypeImage.CheckedChanged
        On Error Resume Next

        If optLinkTypeImage.Checked = True Then
            txtImagePath.Enabled = True
            cmdBrowseImage.Enabled = True
            lblImageAltText.Enabled = True
            txtImageAltText.Enabled = True
            txtText.Enabled = False
        End If
    End Sub

    Private Sub cmdBrowseImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrowseImage.Click
        On Error Resume Next
        BrowseForImage()
    End Sub

    Private Sub cmdChangeColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeColour.Click
        On Error Resume Next
        If cdlChangeColour.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Clearing the "N/A" caption is what tells the OK handler to emit a colour style.
            lblCurrentColour.Text = ""
            lblCurrentColour.BackColor = cdlChangeColour.Color
        End If
    End Sub
End Class
