''' <summary>
''' Simple form whose Continue button closes it, ignoring any close-time errors.
''' </summary>
Public Class frmEnvironment

    Private Sub cmdContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContinue.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
