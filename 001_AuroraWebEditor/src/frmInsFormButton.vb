''' <summary>
''' A window for inserting a button into a form.
''' </summary>
Public Class frmInsFormButton
    Public ParentDocumentFileName As String

    ''' <summary>
    ''' Stores the code for the button.
    ''' </summary>
    Public CodeOutput As String

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim strOutput As String

        ' For example, a reset button named "clear" with the caption "Start again" gives
        ' <input type="reset" name="clear" value="Start again">.
        strOutput = "<input type="
        If optTypeReset.Checked = True Then
            strOutput = strOutput & """reset"""
        ElseIf optTypeButton.Checked = True Then
            strOutput = strOutput & """button"""
        Else
            strOutput = strOutput & """submit"""
        End If

        If txtName.Text <> "" Then strOutput = strOutput & " name=""" & txtName.Text & """"
        If txtCaption.Text <> "" Then strOutput = strOutput & " value=""" & txtCaption.Text & """"
        If txtTabIndex.Text <> "" Then strOutput = strOutput & " tabindex=" & txtTabIndex.Text

        strOutput = strOutput & ">"

        ' Only OK sets CodeOutput, so a cancelled dialog leaves it empty.
        CodeOutput = strOutput

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
