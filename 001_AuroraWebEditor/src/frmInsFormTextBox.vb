''' <summary>
''' A dialog that builds a single HTML text or password input tag from its fields; OK stores the tag
''' in CodeOutput and closes, while Cancel closes without touching CodeOutput, so the caller reads
''' CodeOutput after the form closes.
''' </summary>
Public Class frmInsFormTextBox
    Public ParentDocumentFileName As String
    Public CodeOutput As String

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim strFinalCode As String
        strFinalCode = "<input type="
        If chkPasswordField.Checked = True Then
            strFinalCode += """password"""
        Else
            strFinalCode += """text"""
        End If
        ' Each attribute is written only when its box is non-empty, with the typed text copied as
        ' is.
        If txtName.Text <> "" Then
            strFinalCode += " name=" + """" + txtName.Text + """"
        End If
        If txtInitValue.Text <> "" Then
            strFinalCode += " value=" + """" + txtInitValue.Text + """"
        End If
        If txtSize.Text <> "" Then
            strFinalCode += " size=" + """" + txtSize.Text + """"
        End If
        If txtMaxLen.Text <> "" Then
            strFinalCode += " maxlength=" + """" + txtMaxLen.Text + """"
        End If
        If txtTabIndex.Text <> "" Then
            ' Unlike the other attributes, tabindex is written without quotes, e.g. 3 gives
            ' tabindex=3.
            strFinalCode += " tabindex=" + txtTabIndex.Text
        End If
        If chkReadOnly.Checked = True Then
            strFinalCode += " readonly"
        End If

        strFinalCode += ">"
        ' For example, name "q" with read-only checked gives <input type="text" name="q"
        ' readonly>.
        CodeOutput = strFinalCode

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
