Public Class frmPageBackground
    ''' <summary>
    ''' Filled only by OK: the body tag with the dialog's style properties merged in, or the tag
    ''' with the old settings removed if nothing was entered. Cancel leaves it unassigned.
    ''' </summary>
    Public BodyCodeOutput As String
    ''' <summary>
    ''' The caller sets this to the existing body tag before showing the dialog. Load and
    ''' ExtractExistingItem strip each setting out of it as they read it, so by OK it holds only
    ''' what the dialog does not manage.
    ''' </summary>
    Public BodyCodeInput As String
    ''' <summary>
    ''' Used by Browse to turn a picked image path into one relative to the document's folder.
    ''' </summary>
    Public ParentDocumentFileName As String
    ''' <summary>
    ''' Finds a CSS property by its name plus colon, returns its trimmed value, and cuts the
    ''' property and its separator out of BodyCodeInput so it is not written twice. Returns an empty
    ''' string when the property is absent.
    ''' </summary>
    Function ExtractExistingItem(ByVal RequestedText As String)
        On Error Resume Next
        ExtractExistingItem = ""
        If InStr(LCase(BodyCodeInput), LCase(RequestedText)) = 0 Then Exit Function
        Dim ItemPrecedingChar As String
        Dim Element As String
        Dim ElementEnd As Integer
        Dim ExtractedItemContents As String

        Element = RequestedText

        If Not InStr(LCase(BodyCodeInput), LCase(Element)) < 1 Then
            'Begin extraction routine...
            ElementEnd = InStr(LCase(BodyCodeInput), LCase(Element)) + Len(Element)

            ' Chooses where the value ends. If the closing quote of the style attribute comes
            ' before any semicolon, it is the last property and ends at that quote. Otherwise it
            ' ends at the first ";", with the space after it when there is one.
            Dim QuoteCharacter As String = Chr(34)
            If InStrRev(LCase(BodyCodeInput), "style='", ElementEnd) > InStrRev(LCase(BodyCodeInput), "style=" & Chr(34), ElementEnd) Then QuoteCharacter = "'"
            Dim SemicolonPosition As Integer = InStr(ElementEnd, BodyCodeInput, Chr(59))
            Dim QuotePosition As Integer = InStr(ElementEnd, BodyCodeInput, QuoteCharacter)
            If SemicolonPosition = 0 Or (QuotePosition >= 1 And QuotePosition < SemicolonPosition) Then
                ItemPrecedingChar = QuoteCharacter
            ElseIf InStr(ElementEnd, BodyCodeInput, Chr(59) + Chr(32)) <> SemicolonPosition Then
                ItemPrecedingChar = Chr(59)
            Else
                ItemPrecedingChar = Chr(59) + Chr(32)
            End If

            If ElementEnd >= 1 Then
                ' For example, in style="background-color: red; margin-top: 5px" the request
                ' "background-color:" takes " red" up to "; ", and the removal takes out
                ' "background-color: red; ".
                ExtractedItemContents = Mid$(BodyCodeInput, ElementEnd, InStr(ElementEnd, BodyCodeInput, ItemPrecedingChar) - ElementEnd)
                If ItemPrecedingChar = QuoteCharacter Then
                    ' With the closing quote as the terminator, the quote must stay in the tag, so
                    ' only the property text is removed. For example, "margin-top: 5px" is removed
                    ' and the closing quote is kept.
                    ItemPrecedingChar = ""
                End If
                BodyCodeInput = Replace(BodyCodeInput, Element + ExtractedItemContents + ItemPrecedingChar, "", , , CompareMethod.Text)
                ExtractExistingItem = CleanUpCSSPropertyValue(ExtractedItemContents)
            End If

        End If
    End Function
    ''' <summary>
    ''' Drops every semicolon and the surrounding spaces, so " red;" becomes "red".
    ''' </summary>
    Public Function CleanUpCSSPropertyValue(ByVal RequestedText As String) As String
        On Error Resume Next
        Dim ReturnedString As String
        ReturnedString = RequestedText
        ReturnedString = Replace(ReturnedString, Chr(59), "")
        ReturnedString = LTrim(ReturnedString)
        ReturnedString = RTrim(ReturnedString)
        CleanUpCSSPropertyValue = ReturnedString
    End Function
    ''' <summary>
    ''' Adds "px" only when the checkbox is ticked and the value ends in a digit. "10" becomes
    ''' "10px" and "1.5" becomes "1.5px", while "10em", "auto" and empty text are returned
    ''' unchanged.
    ''' </summary>
    Function SetDefaultMeasuringValue(ByVal RequestedValue As String) As String
        On Error Resume Next
        SetDefaultMeasuringValue = RequestedValue
        If chkDefaultToPixels.Checked = False Then Exit Function
        If Len(RequestedValue) = 0 Then Exit Function
        Select Case Mid(RequestedValue, Len(RequestedValue), 1)
            Case "0"
                SetDefaultMeasuringValue = RequestedValue & "px"
            Case "1"
                SetDefaultMeasuringValue = RequestedValue & "px"
            Case "2"
                SetDefaultMeasuringValue = RequestedValue & "px"
            Case "3"
                SetDefaultMeasuringValue = RequestedValue & "px"
            Case "4"
                SetDefaultMeasuringValue = RequestedValue & "px"
            Case "5"
                SetDefaultMeasuringValue = RequestedValue & "px"
            Case "6"
                SetDefaultMeasuringValue = RequestedValue & "px"
            Case "7"
                SetDefaultMeasuringValue = RequestedValue & "px"
            Case "8"
                SetDefaultMeasuringValue = RequestedValue & "px"
            Case "9"
                SetDefaultMeasuringValue = RequestedValue & "px"
        End Select
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim BodyCodeToAdd As String
        BodyCodeToAdd = ""
        ' Each filled field adds one "name: value" pair, and "; " goes between pairs only once the
        ' string is non-empty, so there is never a leading or trailing separator.
        If Not txtSrc.Text = "" Then BodyCodeToAdd = BodyCodeToAdd & "background-image: url('" & txtSrc.Text & "')"
        If Not cboAttachment.Text = "" Then
            If Len(BodyCodeToAdd) >= 1 Then BodyCodeToAdd = BodyCodeToAdd & "; "
            BodyCodeToAdd = BodyCodeToAdd & "background-attachment: " & cboAttachment.Text
        End If
        If Not cboImagePosition.Text = "" Then
            If Len(BodyCodeToAdd) >= 1 Then BodyCodeToAdd = BodyCodeToAdd & "; "
            BodyCodeToAdd = BodyCodeToAdd & "background-position: " & cboImagePosition.Text
        End If
        If Not cboRepeat.Text = "" Then
            If Len(BodyCodeToAdd) >= 1 Then BodyCodeToAdd = BodyCodeToAdd & "; "
            BodyCodeToAdd = BodyCodeToAdd & "background-repeat: " & cboRepeat.Text
        End If
        If Not txtColourCode.Text = "" Then
            If Len(BodyCodeToAdd) >= 1 Then BodyCodeToAdd = BodyCodeToAdd & "; "
            BodyCodeToAdd = BodyCodeToAdd & "background-color: " & txtColourCode.Text
        End If
        If Not txtMarginTop.Text = "" Then
            If Len(BodyCodeToAdd) >= 1 Then BodyCodeToAdd = BodyCodeToAdd & "; "
            BodyCodeToAdd = BodyCodeToAdd & "margin-top: " & txtMarginTop.Text
        End If
        If Not txtMarginLeft.Text = "" Then
            If Len(BodyCodeToAdd) >= 1 Then BodyCodeToAdd = BodyCodeToAdd & "; "
            BodyCodeToAdd = BodyCodeToAdd & "margin-left: " & txtMarginLeft.Text
        End If
        If Not txtMarginRight.Text = "" Then
            If Len(BodyCodeToAdd) >= 1 Then BodyCodeToAdd = BodyCodeToAdd & "; "
            BodyCodeToAdd = BodyCodeToAdd & "margin-right: " & txtMarginRight.Text
        End If

        'Add body tag... or modify existing if exists.
        BodyCodeOutput = BodyCodeInput
        ' When nothing was entered, the output is the input with the old settings already stripped
        ' by Load.
        If Not BodyCodeToAdd = "" Then
            ' Upper-case tags are folded first so that the lower-case search below finds the tag.
            BodyCodeInput = Replace(BodyCodeInput, "<BODY", "<body")
            ' With no style attribute, a new one is inserted right after "<body". With an existing
            ' one, the new pairs are put at its front, followed by "; " so the remaining
            ' properties still parse.
            If InStr(BodyCodeInput, "style=" & Chr(34)) = 0 Then
                BodyCodeInput = Replace(BodyCodeInput, LCase("<body"), "<body style=" & Chr(34) & BodyCodeToAdd & Chr(34))
            Else
                BodyCodeInput = Replace(BodyCodeInput, "style=" & Chr(34), "style=" & Chr(34) & BodyCodeToAdd & "; ")
            End If
            BodyCodeOutput = BodyCodeInput
        End If

        Me.Close()

    End Sub

    Private Sub frmPageBackground_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next

        ' If no body tag is found, a bare "<body>" is used so that OK always has a tag to add a
        ' style to.
        BodyCodeInput = Replace(BodyCodeInput, "<BODY", "<body")
        If InStr(LCase(BodyCodeInput), "<body") = 0 Then BodyCodeInput = "<body>"


        ' Reads the old background attribute into the image field and removes it, so that OK
        ' writes the image only as a CSS property.
        If InStr(LCase(BodyCodeInput), " background=" & Chr(34)) >= 1 Then
            'Begin extraction routine...
            Dim ElementStart As Integer
            Dim ElementEnd As Integer
            Dim ExtractedItemStr As String
            ElementStart = InStr(LCase(BodyCodeInput), " background=" + Chr(34))
            ' The search starts 13 characters past the match, which is the length of the leading
            ' space, "background=" and the opening quote, so it finds the closing quote. In '
            ' background="a.gif"', Mid from position 13 gives "\"a.gif\"" and removing the quotes
            ' leaves "a.gif".
            ElementEnd = InStr(ElementStart + 13, BodyCodeInput, Chr(34))
            ExtractedItemStr = Mid$(BodyCodeInput, ElementStart, ElementEnd - ElementStart + 1)
            txtSrc.Text = Replace(Mid(ExtractedItemStr, 13), Chr(34), "")
            BodyCodeInput = Replace(BodyCodeInput, ExtractedItemStr, "")
        End If

        Dim ExtractedSrc As String
        ' Reading the style value runs after reading the attribute, so a style image overrides an
        ' attribute image. The quotes and closing parenthesis around the url value are stripped.
        ExtractedSrc = ExtractExistingItem("background-image: url(")
        If Not ExtractedSrc = "" Then
            txtSrc.Text = ExtractedSrc
            txtSrc.Text = Replace(txtSrc.Text, "'", "")
            txtSrc.Text = Replace(txtSrc.Text, ")", "")
        End If
        ' Each call also removes its property from BodyCodeInput, which is what lets the next line
        ' clean up an emptied style attribute.
        cboAttachment.Text = ExtractExistingItem("background-attachment:")
        cboImagePosition.Text = ExtractExistingItem("background-position:")
        cboRepeat.Text = ExtractExistingItem("background-repeat:")
        txtColourCode.Text = ExtractExistingItem("background-color:")
        txtMarginTop.Text = ExtractExistingItem("margin-top:")
        txtMarginLeft.Text = ExtractExistingItem("margin-left:")
        txtMarginRight.Text = ExtractExistingItem("margin-right:")

        ' Once every managed property has been extracted, an empty style attribute may remain, and
        ' this removes it.
        BodyCodeInput = Replace(BodyCodeInput, " style=" & Chr(34) & Chr(34), "")

    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        ' Opens in My Documents only when no DefaultDir setting is stored.
        If GetSetting("Aurora Web Editor", "Settings", "DefaultDir", "") = "" Then
            cdlBrowse.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If
        If cdlBrowse.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' If the chosen path starts with the parent document's folder, that folder is
            ' dropped, so that an image beside the page is stored relative to it.
            If Len(ParentDocumentFileName) > 1 And InStr(cdlBrowse.FileName, FileProcess.ReturnPathFromFile(ParentDocumentFileName)) = 1 Then
                txtSrc.Text = Mid(cdlBrowse.FileName, Len(FileProcess.ReturnPathFromFile(ParentDocumentFileName)) + 1)
            Else
                txtSrc.Text = cdlBrowse.FileName
            End If
        End If
    End Sub

    Private Sub cmdSelectColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectColour.Click
        On Error Resume Next
        Dim NewColourSelector As New frmColourSelector
        NewColourSelector.ShowDialog(Me)
        ' An empty code from the colour selector leaves the current colour as it is.
        If Not NewColourSelector.SelectedColourCode = "" Then
            txtColourCode.Text = NewColourSelector.SelectedColourCode
        End If
    End Sub

    Private Sub cmdMarginsBorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarginsBorder.Click
        On Error Resume Next
        ' The top, left and right margins are all set to 0px. No bottom margin is written by this
        ' dialog.
        txtMarginTop.Text = "0px"
        txtMarginLeft.Text = "0px"
        txtMarginRight.Text = "0px"
    End Sub

    Private Sub cmdMarginsReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarginsReset.Click
        On Error Resume Next
        ' Blank fields are skipped by OK, so no margin properties are written and the browser
        ' defaults apply.
        txtMarginTop.Text = ""
        txtMarginLeft.Text = ""
        txtMarginRight.Text = ""
    End Sub

    Private Sub txtMarginTop_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMarginTop.LostFocus
        ' The pixel default is applied when the field is left, so OK writes whatever the field
        ' shows at that point.
        txtMarginTop.Text = SetDefaultMeasuringValue(txtMarginTop.Text)
    End Sub

    Private Sub txtMarginLeft_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMarginLeft.LostFocus
        txtMarginLeft.Text = SetDefaultMeasuringValue(txtMarginLeft.Text)
    End Sub

    Private Sub txtMarginRight_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMarginRight.LostFocus
        txtMarginRight.Text = SetDefaultMeasuringValue(txtMarginRight.Text)
    End Sub
End Class
