''' <summary>
''' Builds the markup for a new HTML table from the dialog's controls and leaves it in OutputCode
''' when OK is clicked. The checkbox handlers enable or disable the inputs that cmdOK_Click will
''' read or ignore. The colour buttons store a picked colour in a swatch label's BackColor and clear
''' its "N/A" text, and that empty text is what tells cmdOK_Click a colour was chosen. Load sets the
''' default combo selections before the user sees the form.
''' </summary>
Public Class frmInsTable

#Region "Form Events"

    ''' <summary>
    ''' Only cmdOK_Click in this class assigns this, so closing through Cancel or the window's close
    ''' box leaves it unchanged.
    ''' </summary>
    Public OutputCode As String

#End Region

#Region "GUI Events"

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim i As Integer
        Dim j As Integer
        Dim Code As String
        Dim CellStyle As String
        Dim LineColour As String
        Dim BackColour As String
        ' The form stays disabled and the wait panel shows until the string is built; with On
        ' Error Resume Next a failing step is skipped, so the form is still re-enabled and closed.
        Me.Enabled = False
        Me.pnlCreatingTable.Visible = True
        Code = "<table"
        If Me.chkSpecifyWidth.Checked = True Then
            ' For example, a width of 100 with Percent selected gives width="100%", and with
            ' Pixels it gives width="100".
            Code = Code & " width=""" & Me.txtWidth.Text
            If Me.optPercent.Checked = True Then
                Code = Code & "%"
            End If
            Code = Code & """"
        End If
        If Me.chkSimpleTableOnly.Checked = False Then
            If Not Me.txtSummary.Text = "" Then
                Code = Code & " summary=""" & Replace(Me.txtSummary.Text, """", "&quot;") & """"
            End If
            If Not Me.cboAlignment.Text = "" Then
                Code = Code & " align=""" & LCase(Me.cboAlignment.Text) & """"
            End If
            ' Maps the combo's wording to HTML frame values, e.g. "top and bottom" becomes hsides;
            ' any text not matched, such as an empty selection, becomes void.
            If Not Me.cboFrame.Text = "(none)" Then
                Code = Code & " frame="""
                Select Case Me.cboFrame.Text
                    Case "top"
                        Code = Code & "above"""
                    Case "bottom"
                        Code = Code & "below"""
                    Case "top and bottom"
                        Code = Code & "hsides"""
                    Case "right and left"
                        Code = Code & "vsides"""
                    Case "left"
                        Code = Code & "lhs"""
                    Case "right"
                        Code = Code & "rhs"""
                    Case "all (box)"
                        Code = Code & "box"""
                    Case "all (border)"
                        Code = Code & "border"""
                    Case Else
                        Code = Code & "void"""
                End Select
            End If
            If Not Me.cboRules.Text = "(none)" Then
                Code = Code & " rules=""" & LCase(Me.cboRules.Text) & """"
            End If
            ' The default 0 and an empty box omit the attribute, and 4 gives cellspacing="4".
            If Me.txtCellSpacing.Text <> "0" AndAlso Me.txtCellSpacing.Text <> "" Then
                Code = Code & " cellspacing=""" & Me.txtCellSpacing.Text & """"
            End If
            If Me.txtCellPadding.Text <> "0" AndAlso Me.txtCellPadding.Text <> "" Then
                Code = Code & " cellpadding=""" & Me.txtCellPadding.Text & """"
            End If
            ' The style always begins with border width and style, so it is never empty here; a
            ' border of 1 with solid gives "border-width: 1px; border-style: solid".
            CellStyle = ""
            CellStyle = CellStyle & "border-width: " & Me.txtBorder.Text & "px"
            If CellStyle <> "" Then
                CellStyle = CellStyle & "; "
            End If
            CellStyle = CellStyle & "border-style: " & Me.cboBorderStyle.Text
            ' Empty text means a colour was picked through cmdChangeColour_Click; the HTML form is
            ' lowercased, so #FF8000 is written as #ff8000.
            If Me.lblCurrentBackgroundColour.Text = "" Then
                If CellStyle <> "" Then
                    CellStyle = CellStyle & "; "
                End If
                BackColour = LCase(ColorTranslator.ToHtml(Me.lblCurrentBackgroundColour.BackColor))
                CellStyle = CellStyle & "background-color: " & BackColour
            End If
            If Me.lblCurrentBorderColour.Text = "" Then
                If CellStyle <> "" Then
                    CellStyle = CellStyle & "; "
                End If
                LineColour = LCase(ColorTranslator.ToHtml(Me.lblCurrentBorderColour.BackColor))
                CellStyle = CellStyle & "border-color: " & LineColour
            End If
            If Me.chkCollapseBorders.Checked = True Then
                If CellStyle <> "" Then
                    CellStyle = CellStyle & "; "
                End If
                CellStyle = CellStyle & "border-collapse: collapse"
            End If
            If CellStyle <> "" Then
                Code = Code & " style=""" & CellStyle & """"
            End If
        Else
            ' Simple mode keeps only the width and a fixed one-pixel border attribute.
            Code = Code & " border=""1"""
        End If
        Code = Code & ">"
        ' Writes one tr per row holding one indented empty td per column, so 2 rows and 3 columns
        ' give 2 tr blocks of 3 cells each.
        For i = 1 To Int(txtRows.Text)
            Code = Code & vbNewLine & "<tr>"
            For j = 1 To Int(txtColumns.Text)
                Code = Code & vbNewLine & "    <td></td>"
            Next
            Code = Code & vbNewLine & "</tr>"
        Next
        Code = Code & vbNewLine & "</table>"
        Me.Enabled = True
        Me.OutputCode = Code
        ' DialogResult is never set here, so closing makes ShowDialog return Cancel; the caller
        ' learns the result only through OutputCode.
        Me.Close()
    End Sub

    Private Sub chkSpecifyWidth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecifyWidth.CheckedChanged
        On Error Resume Next
        ' Keeps the width box and unit options usable only while a width is to be written.
        If Me.chkSpecifyWidth.Checked = True Then
            Me.txtWidth.Enabled = True
            Me.optPercent.Enabled = True
            Me.optPixels.Enabled = True
        Else
            Me.txtWidth.Enabled = False
            Me.optPercent.Enabled = False
            Me.optPixels.Enabled = False
        End If
    End Sub

    Private Sub frmInsTable_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Setting Text to an item's exact wording selects that item in these drop-down lists; the
        ' border style defaults to solid.
        Me.cboAlignment.Text = "left"
        Me.cboFrame.Text = "(none)"
        Me.cboRules.Text = "(none)"
        Me.cboBorderStyle.Text = "solid"
    End Sub

    Private Sub cmdChangeColour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdChangeBackgroundColour.Click
        On Error Resume Next
        ' Cancelling the colour dialog leaves the swatch and its "N/A" text as they were, so no
        ' background colour is written.
        If Me.cdlBackgroundColour.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblCurrentBackgroundColour.Text = ""
            Me.lblCurrentBackgroundColour.BackColor = Me.cdlBackgroundColour.Color
        End If
    End Sub

    Private Sub cmdChangeBorderColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeBorderColour.Click
        On Error Resume Next
        ' Same flag as the background swatch: clearing the text makes cmdOK_Click add
        ' border-color.
        If Me.cdlBorderColour.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblCurrentBorderColour.Text = ""
            Me.lblCurrentBorderColour.BackColor = Me.cdlBorderColour.Color
        End If
    End Sub

    Private Sub chkSimpleTableOnly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSimpleTableOnly.CheckedChanged
        On Error Resume Next
        Dim Enabling As Boolean
        If Me.chkSimpleTableOnly.Checked = True Then
            Enabling = False
        Else
            Enabling = True
        End If
        ' Disables exactly the inputs cmdOK_Click ignores in simple mode; the size group stays
        ' enabled because rows, columns and width are still used.
        Me.grpAlign.Enabled = Enabling
        Me.grpWidth.Enabled = Enabling
        Me.lblTableSummary.Enabled = Enabling
        Me.txtSummary.Enabled = Enabling
        Me.lblSidesVisible.Enabled = Enabling
        Me.cboFrame.Enabled = Enabling
        Me.lblRules.Enabled = Enabling
        Me.cboRules.Enabled = Enabling
    End Sub

#End Region

End Class
