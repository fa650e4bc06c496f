''' <summary>
''' Dialog whose only exposed result is RequestedCharacterNumber, set on OK by implicitly converting
''' the text box to Integer. Under On Error Resume Next, non-numeric text skips the assignment, so
''' the field keeps its earlier value (0 on a new form). Cancel closes without touching the field.
''' </summary>
Public Class frmGoToCharacter

    Public RequestedCharacterNumber As Integer

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        RequestedCharacterNumber = txtCharacterNumber.Text
        Me.Close()
    End Sub
End Class
