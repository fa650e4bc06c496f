''' <summary>
''' A window for inserting a check box into a form.
''' </summary>
Public Class frmInsFormCheckBox
    Public ParentDocumentFileName As String

    ''' <summary>
    ''' Stores the code for the check box.
    ''' </summary>
    Public CodeOutput As String

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim strOutput As String

        ' For example, name "news", value "yes" and checked give
        ' <input type="checkbox" name="news" value="yes" checked>.
        strOutput = "<input type=""checkbox"""

        If txtName.Text <> "" Then strOutput = strOutput & " name=""" & txtName.Text & """"
        If txtValue.Text <> "" Then strOutput = strOutput & " value=""" & txtValue.Text & """"
        If chkChecked.Checked = True Then strOutput = strOutput & " checked"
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
