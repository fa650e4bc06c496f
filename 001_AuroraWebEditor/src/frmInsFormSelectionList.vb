''' <summary>
''' A window for inserting a selection list into a form, either as a combo box that drops down or
''' as a list box that shows several rows. The caller picks the style before showing the window.
''' </summary>
Public Class frmInsFormSelectionList
    Public ParentDocumentFileName As String

    ''' <summary>
    ''' Stores the code for the selection list.
    ''' </summary>
    Public CodeOutput As String

    ''' <summary>
    ''' The visible rows and the multiple choice apply to a list box only.
    ''' </summary>
    Private Sub optStyleListBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optStyleListBox.CheckedChanged
        On Error Resume Next
        Me.lblRows.Enabled = Me.optStyleListBox.Checked
        Me.txtRows.Enabled = Me.optStyleListBox.Checked
        Me.chkMultiple.Enabled = Me.optStyleListBox.Checked
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim strOutput As String
        Dim strItem As String

        ' For example, a list box named "fruit" with 3 rows and the items "Apple" and "Pear" gives
        ' <select name="fruit" size="3"><option>Apple</option><option>Pear</option></select>;
        ' as a combo box it gives the same without the size.
        strOutput = "<select"

        If txtName.Text <> "" Then strOutput = strOutput & " name=""" & txtName.Text & """"
        If optStyleListBox.Checked = True Then
            strOutput = strOutput & " size=""" & txtRows.Text & """"
            If chkMultiple.Checked = True Then strOutput = strOutput & " multiple"
        End If
        If txtTabIndex.Text <> "" Then strOutput = strOutput & " tabindex=" & txtTabIndex.Text

        strOutput = strOutput & ">"
        ' Each line of the items box becomes one option; blank lines are skipped.
        For Each strItem In txtItems.Lines
            If strItem <> "" Then strOutput = strOutput & "<option>" & strItem & "</option>"
        Next
        strOutput = strOutput & "</select>"

        ' Only OK sets CodeOutput, so a cancelled dialog leaves it empty.
        CodeOutput = strOutput

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
