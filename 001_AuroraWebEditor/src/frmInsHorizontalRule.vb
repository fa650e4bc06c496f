''' <summary>
''' Builds an HTML hr tag from the dialog's choices and stores it in OutputCode when OK is clicked,
''' then closes the form; Cancel closes without setting it. The colour label doubles as a flag:
''' picking a colour blanks its text, and only a blank label makes OK add a color attribute. Size
''' and width are written only while chkSize is checked, which also enables their inputs.
''' </summary>
Public Class frmInsHorizontalRule
    ''' <summary>
    ''' Remains Nothing unless OK was clicked, so a caller can tell Cancel apart after the form
    ''' closes.
    ''' </summary>
    Public OutputCode As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub cmdChangeColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeColour.Click
        On Error Resume Next
        If Me.cdlChangeColour.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Blank text tells cmdOK_Click a colour was chosen.
            Me.lblCurrentColour.Text = ""
            Me.lblCurrentColour.BackColor = Me.cdlChangeColour.Color
        End If
    End Sub

    Private Sub chkSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSize.CheckedChanged
        On Error Resume Next
        Me.lblWidth.Enabled = Me.chkSize.Checked
        Me.lblSize.Enabled = Me.chkSize.Checked

        Me.txtWidth.Enabled = Me.chkSize.Checked
        Me.txtSize.Enabled = Me.chkSize.Checked

        Me.optSizePercent.Enabled = Me.chkSize.Checked
        Me.optSizePixels.Enabled = Me.chkSize.Checked
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim strCode As String, tempColour As String
        strCode = "<hr"
        ' Any other alignment text adds no align attribute.
        Select Case Me.cboAlign.Text
            Case "Left" : strCode = strCode & " align=""left"""
            Case "Center" : strCode = strCode & " align=""center"""
            Case "Right" : strCode = strCode & " align=""right"""
        End Select
        If Me.chkNoLineShading.Checked Then
            strCode = strCode & " noshade"
        End If
        If Me.chkSize.Checked Then
            If Me.txtSize.Text <> "" Then
                strCode = strCode & " size=""" & Me.txtSize.Text & """"
            End If
            If Me.txtWidth.Text <> "" Then
                ' Width 50 gives width="50%" with percent selected, otherwise width="50"; text is
                ' inserted unescaped.
                strCode = strCode & " width=""" & Me.txtWidth.Text
                If Me.optSizePercent.Checked Then
                    strCode = strCode & "%"""
                Else
                    strCode = strCode & """"
                End If
            End If
        End If
        If Me.lblCurrentColour.Text = "" Then
            ' ToHtml returns a colour name or "#rrggbb", lowercased here.
            tempColour = LCase(ColorTranslator.ToHtml(Me.lblCurrentColour.BackColor))
            strCode = strCode & " color=""" & tempColour & """"
        End If
        strCode = strCode & ">"
        Me.OutputCode = strCode
        Me.Close()
    End Sub
End Class
