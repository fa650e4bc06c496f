''' <summary>
''' Asks which editing mode a newly opened document should start in.
''' </summary>
Public Class frmEditingMode

    ''' <summary>
    ''' True when visual editing was chosen; set only by OK, so Cancel leaves it False.
    ''' </summary>
    Public EditVisually As Boolean

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        EditVisually = optVisual.Checked
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
