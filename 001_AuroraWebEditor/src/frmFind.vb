''' <summary>
''' A find and replace dialog that works on the txtEdit box of its owner, which must be a frmWrite.
''' FindText does every search by moving that box's selection to the next match, and the OK, Replace
''' and Replace All buttons all build on it. StartAsReplace decides whether the form opens in the
''' taller replace layout or the compact find-only one.
''' </summary>
Public Class frmFind
    Public StartAsReplace As Boolean

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        On Error Resume Next
        Me.Close()
    End Sub
    ''' <summary>
    ''' If this runs before the form loads, the StartAsReplace flag it sets also stops the Load
    ''' handler from applying the compact layout.
    ''' </summary>
    Public Sub SetUpReplace()
        On Error Resume Next
        Me.cboReplace.Visible = True
        Me.lblReplace.Visible = True
        Me.cmdReplaceAll.Visible = True
        Me.cboFindString.Focus()
        Me.cmdReplace.Text = "&Replace"
        Me.Height = 210
        Me.fmeOptions.Top = 72
        Me.cboSearchDirection.Top = 80
        Me.lblSearchDir.Top = 80
        StartAsReplace = True
    End Sub
    ''' <summary>
    ''' Searches forward from the caret without wrapping and selects the match, or returns False and
    ''' leaves the selection unchanged when nothing further is found.
    ''' </summary>
    Private Function FindText() As Boolean
        On Error Resume Next

        Dim NewForm As Form = Me.Owner
        Dim StartForm As frmWrite = NewForm
        Dim StartPoint As Integer
        Dim FoundPoint As Integer

        If Me.chkCase.Checked = True Then
            If StartForm.txtEdit.SelectedText = Me.cboFindString.Text Then
                ' When the current selection already is a match, the search starts just past it,
                ' so repeated calls step through the matches. For example, with "abc" selected at
                ' 0 in "abcabc", InStr starts at 4 and finds 4.
                FoundPoint = InStr(StartForm.txtEdit.SelectionStart + StartForm.txtEdit.SelectionLength + 1, StartForm.txtEdit.Text, Me.cboFindString.Text, CompareMethod.Binary)
            Else : FoundPoint = InStr(StartForm.txtEdit.SelectionStart + 1, StartForm.txtEdit.Text, Me.cboFindString.Text, CompareMethod.Binary)
            End If
        Else
            If LCase$(StartForm.txtEdit.SelectedText) = LCase$(Me.cboFindString.Text) Then
                ' A case-insensitive search lowercases both strings and then compares them
                ' exactly.
                FoundPoint = InStr(StartForm.txtEdit.SelectionStart + StartForm.txtEdit.SelectionLength + 1, LCase$(StartForm.txtEdit.Text), LCase$(Me.cboFindString.Text), CompareMethod.Binary)
            Else : FoundPoint = InStr(StartForm.txtEdit.SelectionStart + 1, LCase$(StartForm.txtEdit.Text), LCase$(Me.cboFindString.Text), CompareMethod.Binary)
            End If
        End If

        If FoundPoint = 0 Then
            FindText = False
            Exit Function
        Else
            FindText = True
        End If
        ' Converts the 1-based InStr result to the 0-based SelectionStart, so a hit at 4 selects
        ' from index 3.
        StartForm.txtEdit.SelectionStart = FoundPoint - 1
        StartForm.txtEdit.SelectionLength = Len(Me.cboFindString.Text)
    End Function
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        If FindText() = False Then
            MsgBox("Aurora Web Editor has finished searching the document.", MsgBoxStyle.Information, "Find")
        End If
    End Sub


    Private Sub cboFindString_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFindString.TextChanged
        On Error Resume Next
        If cboFindString.Text = "" Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True
        End If
    End Sub

    Private Sub cmdReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReplace.Click
        On Error Resume Next

        Dim NewForm As Form = Me.Owner
        Dim StartForm As frmWrite = NewForm
        Dim Curr As Integer
        Dim Matched As Boolean

        ' At first the button reads "&Replace..." and only reveals the replace controls.
        ' SetUpReplace renames it, so later clicks perform replacements.
        If cmdReplace.Text = "&Replace..." Then
            SetUpReplace()
        Else
            ' A match that is already highlighted is replaced where it stands.
            If Me.chkCase.Checked = True Then
                Matched = (StartForm.txtEdit.SelectedText = Me.cboFindString.Text)
            Else
                Matched = (LCase$(StartForm.txtEdit.SelectedText) = LCase$(Me.cboFindString.Text))
            End If
            ' If nothing is highlighted yet, FindText first moves the selection to the next match.
            ' After the replacement, the new text stays selected from the same start.
            If Matched OrElse FindText() = True Then
                Curr = StartForm.txtEdit.SelectionStart
                StartForm.txtEdit.SelectedText = Me.cboReplace.Text
                StartForm.txtEdit.SelectionStart = Curr
                StartForm.txtEdit.SelectionLength = Len(Me.cboReplace.Text)
            Else
                MsgBox("Aurora Web Editor has finished searching the document.", MsgBoxStyle.Information, "Find")
            End If
        End If
    End Sub

    Private Sub frmFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Unless SetUpReplace has run, the form shrinks to 178 and the options move up into the
        ' space the replace controls would use.
        If StartAsReplace = False Then
            Me.Height = 178
            Me.fmeOptions.Top = 40
            Me.cboSearchDirection.Top = 40
            Me.lblSearchDir.Top = 40
        End If
    End Sub

    Private Sub cmdReplaceAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReplaceAll.Click
        On Error Resume Next
        Dim NewForm As Form = Me.Owner
        Dim StartForm As frmWrite = NewForm
        Dim Replacements As Integer

        ' With an empty search string, InStr would return its start position every time, so the
        ' loop below would never end.
        If Me.cboFindString.Text = "" Then Exit Sub
        ' The search covers the whole document, from the first character.
        StartForm.txtEdit.SelectionStart = 0
        StartForm.txtEdit.SelectionLength = 0

        ' Each pass overwrites the selection that FindText made. The next search then goes on from
        ' the caret, because the now-empty selection no longer equals the search string.
        Do Until FindText() = False
            Replacements = Replacements + 1
            StartForm.txtEdit.SelectedText = Me.cboReplace.Text
        Loop

        MsgBox("Aurora Web Editor has finished searching the document. " & Replacements & " replacements were made.", MsgBoxStyle.Information, "Find")
    End Sub
End Class
