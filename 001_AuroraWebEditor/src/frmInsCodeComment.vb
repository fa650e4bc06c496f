''' <summary>
''' A window for inserting a comment into the page code. Browsers do not show it.
''' </summary>
Public Class frmInsCodeComment
    Public ParentDocumentFileName As String

    ''' <summary>
    ''' Stores the finished comment markup.
    ''' </summary>
    Public HTMLCommentOutput As String

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next

        ' For example, the text "menu starts here" gives <!-- menu starts here -->.
        ' Only OK sets HTMLCommentOutput, so a cancelled dialog leaves it empty.
        HTMLCommentOutput = "<!-- " & txtComment.Text & " -->"

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
