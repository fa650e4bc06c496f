Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Resources
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms
Imports System.ComponentModel.Design


Public Class frmInsHyperlink
    ''' <summary>
    ''' Assigned only in cmdOK_Click, just before the form closes; otherwise it keeps its prior
    ''' value, which is Nothing by default.
    ''' </summary>
    Public OutputCode As String

    Private Sub txtHyperlink_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHyperlink.TextChanged
        On Error Resume Next
        If InStr(txtHyperlink.Text, "http://") >= 1 Then
            cmdCheckHyperlink.Enabled = True
        Else
            cmdCheckHyperlink.Enabled = False
        End If
    End Sub

    Private Sub cmdCheckHyperlink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckHyperlink.Click
        On Error Resume Next
        ' Hands the raw text to the shell to open with its default handler; a bad address raises
        ' an error that is skipped.
        Process.Start(txtHyperlink.Text)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim Code As String = "<a"
        ' Exclusion runs before the net-path conversion, so the second step sees the first step's
        ' result; both also overwrite the visible text boxes.
        If chkExcludePath.Checked = True Then
            txtHyperlink.Text = ReturnExcludedPath(txtHyperlink.Text, Me.Owner)
            txtImagePath.Text = ReturnExcludedPath(txtImagePath.Text, Me.Owner)
        End If
        If chkNetPathMethod.Checked = True Then
            txtHyperlink.Text = ConvertLocalToRemotePath(txtHyperlink.Text)
            txtImagePath.Text = ConvertLocalToRemotePath(txtImagePath.Text)
        End If
        If txtHyperlink.Text <> "" And Not txtHyperlink.Text = "http://" Then
            Code = Code & " href=" & Chr(34) & txtHyperlink.Text & Chr(34)
        End If
        If txtTarget.Text <> "" Then
            Code = Code & " target=" & Chr(34) & txtTarget.Text & Chr(34)
        End If
        If txtTabIndex.Text <> "" Then
            ' Written unquoted, exactly as typed.
            Code = Code & " tabindex=" & txtTabIndex.Text
        End If
        ' When the checked display option's text or image path is empty, the address itself
        ' becomes the link text.
        If txtText.Text = "" And optLinkTypeText.Checked = True Or txtImagePath.Text = "" And optLinkTypeImage.Checked = True Then
            Code = Code & ">" & txtHyperlink.Text & "</a>"
        ElseIf optLinkTypeText.Checked = True Then
            Code = Code & ">" & txtText.Text & "</a>"
        Else
            ' Reached when the text option is unchecked and the image case was not caught above,
            ' normally the image option with a non-empty path.
            Code = Code & "><img src=" & Chr(34) & txtImagePath.Text & Chr(34)
            If txtImageAltText.Text <> "" Then
                Code = Code & " alt=" & Chr(34) & txtImageAltText.Text & Chr(34)
            End If
            Code = Code & "></a>"
        End If
        OutputCode = Code
        Me.Close()
    End Sub

    Private Sub frmInsHyperlink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Places the caret after any prefilled prefix, so typing appends to it.
        txtHyperlink.SelectionStart = Len(txtHyperlink.Text)
    End Sub

    Private Sub cmdFilePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFilePath.Click
        On Error Resume Next
        ' Falls back to the Personal (Documents) folder only when no DefaultDir setting is stored;
        ' otherwise the dialog's existing initial directory is left unchanged.
        If GetSetting("Aurora Web Editor", "Settings", "DefaultDir") = "" Then
            cdlGeneralFile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End If
        If cdlGeneralFile.ShowDialog = DialogResult.OK Then
            txtHyperlink.Text = cdlGeneralFile.FileName
        End If
    End Sub

    Private Sub optLinkTypeStandard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLinkTypeStandard.CheckedChanged
        On Error Resume Next
        If optLinkTypeStandard.Checked = True Then
            ' The address is replaced only when it is empty or still a bare prefix, so a typed
            ' address survives a change of link type.
            If txtHyperlink.Text = "http://" Or txtHyperlink.Text = "mailto:" Or _
            txtHyperlink.Text = "" Then
                txtHyperlink.Text = "http://"
            End If
        End If
    End Sub

    Private Sub optLinkTypeEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLinkTypeEmail.CheckedChanged
        On Error Resume Next
        If optLinkTypeEmail.Checked = True Then
            If txtHyperlink.Text = "http://" Or txtHyperlink.Text = "mailto:" Or _
            txtHyperlink.Text = "" Then
                txtHyperlink.Text = "mailto:"
            End If
        End If
    End Sub

    Private Sub optLinkTypeOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLinkTypeOther.CheckedChanged
        On Error Resume Next
        If optLinkTypeOther.Checked = True Then
            If txtHyperlink.Text = "http://" Or txtHyperlink.Text = "mailto:" Or _
            txtHyperlink.Text = "" Then
                ' Choosing Other strips a leftover bare prefix but keeps real input.
                txtHyperlink.Text = ""
            End If
        End If
    End Sub

    Private Sub optLinkTypeText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLinkTypeText.CheckedChanged
        On Error Resume Next
        If optLinkTypeText.Checked = True Then
            ' The text and image controls are kept mutually exclusive, matching the branch
            ' cmdOK_Click takes.
            txtText.Enabled = True
            txtImagePath.Enabled = False
            cmdBrowseImage.Enabled = False
            lblImageAltText.Enabled = False
            txtImageAltText.Enabled = False
        End If
    End Sub

    Private Sub optLinkTypeImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLinkTypeImage.CheckedChanged
        On Error Resume Next
        If optLinkTypeImage.Checked = True Then
            txtImagePath.Enabled = True
            cmdBrowseImage.Enabled = True
            lblImageAltText.Enabled = True
            txtImageAltText.Enabled = True
            txtText.Enabled = False
        End If
    End Sub

    Private Sub cmdBrowseImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseImage.Click
        On Error Resume Next
        If GetSetting("Aurora Web Editor", "Settings", "DefaultDir") = "" Then
            cdlBrowseImage.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End If
        If cdlBrowseImage.ShowDialog = DialogResult.OK Then
            txtImagePath.Text = cdlBrowseImage.FileName
        End If
    End Sub
End Class
