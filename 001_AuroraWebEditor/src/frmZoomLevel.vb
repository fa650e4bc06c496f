''' <summary>
''' A window for setting the zoom of the code view, shown in percent (100 is normal size). The
''' code view takes the zoom as a factor, so 150 percent is returned as 1.5.
''' </summary>
Public Class frmZoomLevel

    ''' <summary>
    ''' The zoom factor to use. It holds the starting value until OK is pressed, so Cancel returns
    ''' the zoom already in use.
    ''' </summary>
    Public RequestedZoomLevel As Single

    ''' <summary>
    ''' Seeds the window with the zoom factor already in use.
    ''' </summary>
    Public Sub SetInitialValue(ByVal InitialValue As Single)
        On Error Resume Next
        RequestedZoomLevel = InitialValue
        txtZoomPercent.Value = CDec(Math.Round(InitialValue * 100))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        RequestedZoomLevel = CSng(txtZoomPercent.Value / 100)
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
