''' <summary>
''' A window for inserting a hidden field into a form: a value sent with the form that the reader
''' never sees.
''' </summary>
Public Class frmInsFormHidden
    Public ParentDocumentFileName As String

    ''' <summary>
    ''' Stores the code for the hidden field.
    ''' </summary>
    Public CodeOutput As String

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim strOutput As String

        ' For example, name "page" and value "7" give <input type="hidden" name="page" value="7">.
        strOutput = "<input type=""hidden"""

        If txtName.Text <> "" Then strOutput = strOutput & " name=""" & txtName.Text & """"
        If txtValue.Text <> "" Then strOutput = strOutput & " value=""" & txtValue.Text & """"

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
