Option Strict On
Option Explicit On

''' <summary>
''' A window for inserting a text area into a form.
''' </summary>
Public Class frmInsFormTextArea
    Public ParentDocumentFileName As String

    ''' <summary>
    ''' Stores the code for the Text Area.
    ''' </summary>
    Public CodeOutput As String

    ''' <summary>
    ''' Insert button clicked; insert the code.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next

        'GENERATE CODE
        Dim strOutput As String

        ' For example, name "msg", 3 rows, 10 columns and read-only give <textarea name="msg"
        ' rows="3" cols="10" readonly></textarea>.
        strOutput = "<textarea"

        If txtName.Text <> "" Then strOutput = strOutput & " name=""" & txtName.Text & """"
        If txtRows.Text <> "" Then strOutput = strOutput & " rows=""" & txtRows.Text & """"
        If txtCols.Text <> "" Then strOutput = strOutput & " cols=""" & txtCols.Text & """"
        If txtTabIndex.Text <> "" Then strOutput = strOutput & " tabindex=" & txtTabIndex.Text

        If chkReadOnly.Checked = True Then
            strOutput = strOutput & " readonly"
        End If

        strOutput = strOutput & ">"
        ' A text area takes its starting text as element content between the tags, not as a value
        ' attribute.
        If txtInitValue.Text <> "" Then strOutput = strOutput & txtInitValue.Text

        strOutput = strOutput & "</textarea>"

        ' Only this handler assigns CodeOutput, so a cancelled dialog leaves it unchanged.
        CodeOutput = strOutput

        Me.Close()

    End Sub

    ''' <summary>
    ''' Cancel button clicked; exit the dialog.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next

        Me.Close()

    End Sub
End Class
