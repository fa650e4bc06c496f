''' <summary>
''' Builds an HTML table snippet from the dialog's inputs and leaves it in OutputCode for the caller
''' to read after the form closes. Load seeds the alignment, frame and rules defaults, and the width
''' checkbox turns the width controls on or off. OK appends attributes to an opening table tag, then
''' emits an empty grid of rows and cells. Cancel closes without assigning OutputCode, so a fresh
''' form leaves it Nothing.
''' </summary>
Public Class frmInsTable
    Public OutputCode As String
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' With Resume Next, any statement that throws is skipped and the next one runs.
        On Error Resume Next
        'Procesar la tabla (incertar HTML)
        Me.Enabled = False
        pnlCreatingTable.Visible = True
        'Vamos a crear el codigo HTML para insertar la tabla
        Dim Table As String = "<table"
        'Summary
        If txtSummary.Text <> "" Then
            ' Ampersands are escaped first so the entities added for quotes and brackets are not
            ' escaped twice, e.g. a "b" becomes a &quot;b&quot;.
            Table = Table & " summary=""" & txtSummary.Text.Replace("&", "&amp;").Replace("""", "&quot;").Replace("<", "&lt;").Replace(">", "&gt;") & """"
        End If
        'Aligment (align)
        If cboAlignment.Text <> "" Then
            Table = Table & " align=""" & LCase(cboAlignment.Text) & """"
        End If

        'Width
        If chkSpecifyWidth.Checked = True Then
            ' The width text goes in as typed, e.g. 80 becomes width="80%" when percent is
            ' selected and width="80" otherwise.
            Table = Table & " width=""" & txtWidth.Text
            If optPercent.Checked = True Then
                Table = Table & "%"
            End If
            Table = Table & """"
        End If

        'Style:
        'Frame
        If cboFrame.Text <> "(none)" Then
            Table = Table & " frame="""
            ' Combo wording is mapped to HTML frame keywords, and any other text, including empty,
            ' falls through to void.
            Select Case cboFrame.Text
                Case "top"
                    Table = Table & "above"""
                Case "bottom"
                    Table = Table & "below"""
                Case "top and bottom"
                    Table = Table & "hsides"""
                Case "right and left"
                    Table = Table & "vsides"""
                Case "left"
                    Table = Table & "lhs"""
                Case "right"
                    Table = Table & "rhs"""
                Case "all (box)"
                    Table = Table & "box"""
                Case "all (border)"
                    Table = Table & "border"""
                Case Else
                    Table = Table & "void"""
            End Select
        End If
        'Termina con el frame
        'Rules
        If cboRules.Text <> "(none)" Then
            Table = Table & " rules=""" & LCase(cboRules.Text) & """"
        End If

        'Terminó con el style
        'Cell spacing, padding, and border size
        If txtBorder.Text <> "0" AndAlso txtBorder.Text <> "" Then
            Table = Table & " border=""" & txtBorder.Text & """"
        End If
        If txtCellSpacing.Text <> "0" AndAlso txtCellSpacing.Text <> "" Then
            Table = Table & " cellspacing=""" & txtCellSpacing.Text & """"
        End If
        If txtCellPadding.Text <> "0" AndAlso txtCellPadding.Text <> "" Then
            Table = Table & " cellpadding=""" & txtCellPadding.Text & """"
        End If

        'Cerrar <table>
        Table += ">"

        ' Rows times columns empty cells are written, e.g. 2 and 3 give two tr blocks of three
        ' indented td lines; a count below 1 gives a table with no rows.
        For i As Integer = 1 To Int(txtRows.Text)
            Table += vbCrLf & "<tr>"
            For j As Integer = 1 To Int(txtColumns.Text)
                Table += vbCrLf & "    <td></td>"
            Next
            Table += vbCrLf & "</tr>"
        Next

        Table += vbCrLf & "</table>"
        Me.Enabled = True
        'Insertar HTML
        OutputCode = Table
        Me.Close()
    End Sub

    Private Sub chkSpecifyWidth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecifyWidth.CheckedChanged
        On Error Resume Next
        If chkSpecifyWidth.Checked = True Then
            txtWidth.Enabled = True
            optPercent.Enabled = True
            optPixels.Enabled = True
        Else
            txtWidth.Enabled = False
            optPercent.Enabled = False
            optPixels.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' These defaults match the "(none)" checks in cmdOK, so frame and rules are omitted unless
    ''' changed.
    ''' </summary>
    Private Sub frmInsTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        'Selecciona valores predeterminados
        cboAlignment.Text = "left"
        cboFrame.Text = "(none)"
        cboRules.Text = "(none)"
    End Sub
End Class
