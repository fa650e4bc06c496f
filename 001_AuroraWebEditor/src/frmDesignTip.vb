''' <summary>
''' On OK, sets the public DisableColourCoding flag and saves HideTips according to the two
''' checkboxes, then closes the form.
''' </summary>
Public Class frmDesignTip
    Public DisableColourCoding As Boolean

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If chkNoColourCoding.Checked Then DisableColourCoding = True
        If chkNoTipShow.Checked Then SaveSetting("Aurora Web Editor", "Settings", "HideTips", "true")
        Me.Close()
    End Sub
End Class
