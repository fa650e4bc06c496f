''' <summary>
''' A dialog that builds an empty HTML list from the user's choices. Eight option buttons pick the
''' list style, and each picture beside an option checks that option when clicked. Each option's
''' CheckedChanged handler calls ListsClear to reset all eight panels, then highlights its own panel
''' in royal blue. The OK button assembles the opening tag, the blank items and the closing tag into
''' ListExportCode and closes the form, so a caller reads ListExportCode once the dialog has closed;
''' if OK is never clicked, the field is never assigned here.
''' </summary>
Public Class frmInsList
    ''' <summary>
    ''' Holds the generated markup. Only cmdOK_Click sets it, just before the form closes.
    ''' </summary>
    Public ListExportCode As String
    ''' <summary>
    ''' Puts every highlight panel back to the default control colour so that the next handler can
    ''' mark just its own panel.
    ''' </summary>
    Private Sub ListsClear()
        On Error Resume Next
        pnlListBulletDisc.BackColor = System.Windows.Forms.Control.DefaultBackColor
        pnlListBulletCircle.BackColor = System.Windows.Forms.Control.DefaultBackColor
        pnlListBulletSquare.BackColor = System.Windows.Forms.Control.DefaultBackColor
        pnlListNumberedNumeric.BackColor = System.Windows.Forms.Control.DefaultBackColor
        pnlListAlphaLower.BackColor = System.Windows.Forms.Control.DefaultBackColor
        pnlListAlphaUpper.BackColor = System.Windows.Forms.Control.DefaultBackColor
        pnlListRomanLower.BackColor = System.Windows.Forms.Control.DefaultBackColor
        pnlListRomanUpper.BackColor = System.Windows.Forms.Control.DefaultBackColor
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim c, ListType, ListTagCode As String
        Dim li As Integer
        Dim IsOList As Boolean
        ' Disc opens a bare "<ul" with no type attribute. Circle and square open "<ul type=\"" and
        ' wait for a value. Every other case, including no option checked, becomes an ordered
        ' list.
        If optListBulletDisc.Checked = True Then
            ListType = "<ul"
            IsOList = False
        ElseIf optListBulletCircle.Checked = True Or optListBulletSquare.Checked = True Then
            ListType = "<ul type="""
            IsOList = False
        Else
            ListType = "<ol type="""
            IsOList = True
        End If
        ' Appends the type value and its closing quote. Disc matches none of these branches, so
        ' its tag keeps no type attribute.
        If optListBulletCircle.Checked = True Then
            ListType = ListType & "circle"""
        ElseIf optListBulletSquare.Checked = True Then
            ListType = ListType & "square"""
        ElseIf optListNumberedNumeric.Checked = True Then
            ListType = ListType & "1"""
        ElseIf optListAlphaLower.Checked = True Then
            ListType = ListType & "a"""
        ElseIf optListAlphaUpper.Checked = True Then
            ListType = ListType & "A"""
        ElseIf optListRomanLower.Checked = True Then
            ListType = ListType & "i"""
        ElseIf optListRomanUpper.Checked = True Then
            ListType = ListType & "I"""
        End If
        ' The start attribute is added whenever the text is anything but "1", for unordered lists
        ' as well. For example, text 5 with lower roman gives <ol type="i" start="5".
        If txtStartorValue.Text <> "1" Then
            ListType = ListType & " start=""" & txtStartorValue.Text & """"
        End If
        If chkCompact.Checked = True Then
            ListType = ListType & " compact"
        End If

        ' Worked example: square, start "1", size 2 and compact off give <ul type="square">, then
        ' two indented <li></li> lines, then a blank line, then </ul>.
        ListType = ListType & ">" & vbCrLf
        ' The item count comes from CInt of the size text. A count of zero or less skips the loop,
        ' so the list has no items.
        For li = 1 To CInt(txtListSize.Text)
            ListType = ListType & "    <li></li>" & vbCrLf
        Next li
        ' Adds a blank line between the last item and the closing tag.
        ListType = ListType & vbCrLf
        ' IsOList was set together with the opening tag, so the closing tag always matches the
        ' kind of list that was opened.
        If IsOList = True Then
            ListType = ListType & "</ol>"
        Else
            ListType = ListType & "</ul>"
        End If
        ListExportCode = ListType
        Close()
    End Sub

    ''' <summary>
    ''' The same pattern holds for all eight handlers: clear every panel first, then colour this
    ''' option's panel.
    ''' </summary>
    Private Sub optListBulletDisc_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optListBulletDisc.CheckedChanged
        On Error Resume Next
        ListsClear()
        pnlListBulletDisc.BackColor = Color.RoyalBlue
    End Sub

    Private Sub optListBulletCircle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optListBulletCircle.CheckedChanged
        On Error Resume Next
        ListsClear()
        pnlListBulletCircle.BackColor = Color.RoyalBlue
    End Sub

    Private Sub optListBulletSquare_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optListBulletSquare.CheckedChanged
        On Error Resume Next
        ListsClear()
        pnlListBulletSquare.BackColor = Color.RoyalBlue
    End Sub

    Private Sub optListNumberedNumeric_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optListNumberedNumeric.CheckedChanged
        On Error Resume Next
        ListsClear()
        pnlListNumberedNumeric.BackColor = Color.RoyalBlue
    End Sub

    Private Sub optListAlphaLower_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optListAlphaLower.CheckedChanged
        On Error Resume Next
        ListsClear()
        pnlListAlphaLower.BackColor = Color.RoyalBlue
    End Sub

    Private Sub optListAlphaUpper_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optListAlphaUpper.CheckedChanged
        On Error Resume Next
        ListsClear()
        pnlListAlphaUpper.BackColor = Color.RoyalBlue
    End Sub

    Private Sub optListRomanLower_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optListRomanLower.CheckedChanged
        On Error Resume Next
        ListsClear()
        pnlListRomanLower.BackColor = Color.RoyalBlue
    End Sub

    Private Sub optListRomanUpper_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optListRomanUpper.CheckedChanged
        On Error Resume Next
        ListsClear()
        pnlListRomanUpper.BackColor = Color.RoyalBlue
    End Sub

    ''' <summary>
    ''' Checking the option raises its CheckedChanged handler, which moves the highlight to this
    ''' style.
    ''' </summary>
    Private Sub picListBulletDisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picListBulletDisc.Click
        optListBulletDisc.Checked = True
    End Sub

    Private Sub picListBulletCircle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picListBulletCircle.Click
        optListBulletCircle.Checked = True
    End Sub

    Private Sub picListBulletSquare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picListBulletSquare.Click
        optListBulletSquare.Checked = True
    End Sub

    Private Sub picListNumberedNumeric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picListNumberedNumeric.Click
        optListNumberedNumeric.Checked = True
    End Sub

    Private Sub picListAlphaLower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picListAlphaLower.Click
        optListAlphaLower.Checked = True
    End Sub

    Private Sub picListAlphaUpper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picListAlphaUpper.Click
        optListAlphaUpper.Checked = True
    End Sub

    Private Sub picListRomanLower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picListRomanLower.Click
        optListRomanLower.Checked = True
    End Sub

    Private Sub picListRomanUpper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picListRomanUpper.Click
        optListRomanUpper.Checked = True
    End Sub
End Class
