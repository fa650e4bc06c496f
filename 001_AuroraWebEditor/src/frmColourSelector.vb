''' <summary>
''' A window for choosing a colour by its red, green and blue parts (0 to 255 each), with a preview
''' of the colour and its HTML code.
''' </summary>
Public Class frmColourSelector

    ''' <summary>
    ''' The chosen colour as an HTML code such as "#FF8000"; set only by OK, so it stays empty when
    ''' the window is cancelled.
    ''' </summary>
    Public SelectedColourCode As String

    ''' <summary>
    ''' Returns the HTML code of the colour the three boxes make: red 255, green 128 and blue 0
    ''' give "#FF8000".
    ''' </summary>
    Private Function ReturnColourCode() As String
        Return "#" & CInt(txtRed.Value).ToString("X2") & CInt(txtGreen.Value).ToString("X2") & CInt(txtBlue.Value).ToString("X2")
    End Function

    Private Sub txtColour_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRed.ValueChanged, txtGreen.ValueChanged, txtBlue.ValueChanged
        On Error Resume Next
        lblPreview.BackColor = Color.FromArgb(CInt(txtRed.Value), CInt(txtGreen.Value), CInt(txtBlue.Value))
        lblColourCode.Text = ReturnColourCode()
    End Sub

    Private Sub cmdMoreColours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoreColours.Click
        On Error Resume Next
        cdlColour.Color = lblPreview.BackColor
        If cdlColour.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtRed.Value = cdlColour.Color.R
            txtGreen.Value = cdlColour.Color.G
            txtBlue.Value = cdlColour.Color.B
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        SelectedColourCode = ReturnColourCode()
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
