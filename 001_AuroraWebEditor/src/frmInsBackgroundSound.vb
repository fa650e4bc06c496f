''' <summary>
''' Builds a bgsound HTML tag from a sound-file path and returns it through OutputCode. Browse fills
''' the text box from a file dialog, starting in the user's Documents folder when the stored
''' DefaultDir setting is empty. OK rejects an empty path with a warning. It then optionally
''' rewrites the path with ReturnExcludedPath against the owner form, then with
''' ConvertLocalToRemotePath, in that order, writing each result back into the text box before
''' quoting it. For example, sound.wav becomes &lt;bgsound src="sound.wav"&gt;. Cancel closes
''' without setting OutputCode.
''' </summary>
Public Class frmInsBackgroundSound

    Public ParentDocumentFileName As String
    Public OutputCode As String

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        If txtBgSound.Text = "" Then
            MsgBox("No sound file has been specified. Please enter a sound file then try again.", MsgBoxStyle.Exclamation, "No sound file specified")
            Me.txtBgSound.Focus()
            Exit Sub
        End If
        If Me.chkExcludePath.Checked = True Then
            txtBgSound.Text = ReturnExcludedPath(txtBgSound.Text, Me.Owner)
        End If
        If Me.chkNetPathMethod.Checked = True Then
            txtBgSound.Text = ConvertLocalToRemotePath(txtBgSound.Text)
        End If
        Dim BackgroundHTML As String
        BackgroundHTML = "<bgsound src=" & Chr(34) & txtBgSound.Text & Chr(34) & ">"
        OutputCode = BackgroundHTML
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub cmdFilePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFilePath.Click
        On Error Resume Next
        If GetSetting("Aurora Web Editor", "Settings", "DefaultDir", "") = "" Then
            cdlBrowse.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End If
        If cdlBrowse.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtBgSound.Text = cdlBrowse.FileName
        End If
    End Sub
End Class
