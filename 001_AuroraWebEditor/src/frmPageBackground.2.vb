''' <summary>
''' Dialog that edits a page body tag's background and margin styling: on load it reads the legacy
''' background attribute and known CSS properties from BodyCodeInput into the controls, removing
''' each one it finds. On OK it rebuilds a style declaration from the non-empty controls and merges
''' it into the stripped tag. The caller must set BodyCodeInput (and ParentDocumentFileName, for
''' relative image paths) before showing the form, and reads BodyCodeOutput after it closes. Cancel
''' closes without assigning BodyCodeOutput.
''' </summary>
Public Class frmPageBackground
    ''' <summary>
    ''' Assigned only by the OK handler.
    ''' </summary>
    Public BodyCodeOutput As String
    ''' <summary>
    ''' Rewritten during load as each recognised property is cut out, so by OK it holds only the
    ''' declarations this form does not manage.
    ''' </summary>
    Public BodyCodeInput As String
    Public ParentDocumentFileName As String
    ''' <summary>
    ''' Returns the trimmed value that follows the first case-insensitive match of RequestedText, or
    ''' "" when there is no match, and deletes that property from BodyCodeInput so OK does not write
    ''' it twice. Example: for &lt;body style="margin-top: 5px; color: red"&gt; and "margin-top:",
    ''' the terminator is "; ", the result is "5px", and the tag becomes &lt;body style="color:
    ''' red"&gt;.
    ''' </summary>
    Function ExtractExistingItem(ByVal RequestedText As String)
        On Error Resume Next

        ExtractExistingItem = ""

        Dim StartSearchPosition As Integer
        Dim EndCharacterMatch As String

        Dim FindText As String
        Dim SelectedStyleData As String

        If InStr(LCase(BodyCodeInput), LCase(RequestedText)) = 0 Then
            Exit Function
        End If

        FindText = RequestedText

        If InStr(LCase(BodyCodeInput), LCase(FindText)) >= 1 Then
            StartSearchPosition = InStr(LCase(BodyCodeInput), LCase(FindText)) + Len(FindText)

            ' The value ends at the next "; " or ";", or at the closing quote of the attribute if
            ' that comes first.
            Dim QuoteCharacter As String
            QuoteCharacter = """"
            ' Uses whichever opening, style=' or style=", appears last before the value to decide
            ' which quote closes the attribute.
            If InStrRev(LCase(BodyCodeInput), "style='", StartSearchPosition) > InStrRev(LCase(BodyCodeInput), "style=""", StartSearchPosition) Then QuoteCharacter = "'"

            Dim SemicolonPosition As Integer
            Dim QuotePosition As Integer
            SemicolonPosition = InStr(StartSearchPosition, BodyCodeInput, ";")
            QuotePosition = InStr(StartSearchPosition, BodyCodeInput, QuoteCharacter)
            ' With no semicolon left, or the closing quote before it, the value is the last
            ' declaration and runs up to the quote.
            If SemicolonPosition = 0 Or (QuotePosition >= 1 And QuotePosition < SemicolonPosition) Then
                EndCharacterMatch = QuoteCharacter
            Else
                If InStr(StartSearchPosition, BodyCodeInput, "; ") <> SemicolonPosition Then
                    EndCharacterMatch = ";"
                Else
                    EndCharacterMatch = "; "
                End If
            End If

            If StartSearchPosition >= 1 Then
                SelectedStyleData = Mid(BodyCodeInput, StartSearchPosition, InStr(StartSearchPosition, BodyCodeInput, EndCharacterMatch) - StartSearchPosition)
                ' The quote is left out of the removed text so the attribute stays closed.
                If EndCharacterMatch = QuoteCharacter Then EndCharacterMatch = ""
                ExtractExistingItem = CleanUpCSSPropertyValue(SelectedStyleData)

                Dim FindCode As String
                FindCode = FindText & SelectedStyleData & EndCharacterMatch

                ' Removes every occurrence, ignoring case.
                BodyCodeInput = Replace(BodyCodeInput, FindCode, "", 1, -1, CompareMethod.Text)
            End If
        End If

        Exit Function
    End Function
    ''' <summary>
    ''' Strips every semicolon, then leading and trailing spaces only; other whitespace is kept.
    ''' </summary>
    Function CleanUpCSSPropertyValue(ByVal RequestedText As String) As String
        On Error Resume Next

        Dim ReturnValue As String
        ReturnValue = RequestedText

        ReturnValue = Replace(ReturnValue, ";", "")
        ReturnValue = LTrim(ReturnValue)
        ReturnValue = RTrim(ReturnValue)

        CleanUpCSSPropertyValue = ReturnValue

        Exit Function
    End Function
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next

        Me.Close()
    End Sub
    ''' <summary>
    ''' Joins declarations with "; " in a fixed order and adds no trailing semicolon, so an empty
    ''' control simply drops its property.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next

        Dim CSSCode As String
        CSSCode = ""

        If txtSrc.Text <> "" Then
            CSSCode = CSSCode & "background-image: url('" & txtSrc.Text & "')"
        End If

        If cboAttachment.Text <> "" Then
            If Len(CSSCode) >= 1 Then CSSCode = CSSCode & "; "
            CSSCode = CSSCode & "background-attachment: " & cboAttachment.Text
        End If

        If cboImagePosition.Text <> "" Then
            If Len(CSSCode) >= 1 Then CSSCode = CSSCode & "; "
            CSSCode = CSSCode & "background-position: " & cboImagePosition.Text
        End If

        If cboRepeat.Text <> "" Then
            If Len(CSSCode) >= 1 Then CSSCode = CSSCode & "; "
            CSSCode = CSSCode & "background-repeat: " & cboRepeat.Text
        End If

        If txtColourCode.Text <> "" Then
            If Len(CSSCode) >= 1 Then CSSCode = CSSCode & "; "
            CSSCode = CSSCode & "background-color: " & txtColourCode.Text
        End If

        If txtMarginTop.Text <> "" Then
            If Len(CSSCode) >= 1 Then CSSCode = CSSCode & "; "
            CSSCode = CSSCode & "margin-top: " & txtMarginTop.Text
        End If

        If txtMarginLeft.Text <> "" Then
            If Len(CSSCode) >= 1 Then CSSCode = CSSCode & "; "
            CSSCode = CSSCode & "margin-left: " & txtMarginLeft.Text
        End If

        If txtMarginRight.Text <> "" Then
            If Len(CSSCode) >= 1 Then CSSCode = CSSCode & "; "
            CSSCode = CSSCode & "margin-right: " & txtMarginRight.Text
        End If

        ' Even with no CSS, the output is the tag as stripped by load.
        BodyCodeOutput = BodyCodeInput
        If CSSCode <> "" Then
            ' LCase("<body") is a constant; the text comparison matches the tag in any case and
            ' adds a new double-quoted style attribute to it.
            If InStr(LCase(BodyCodeInput), "style=""") = 0 Then
                BodyCodeInput = Replace(BodyCodeInput, LCase("<body"), "<body style=""" & CSSCode & """", 1, -1, CompareMethod.Text)
            Else
                ' Puts the new declarations before the existing ones in every style=" occurrence,
                ' followed by "; " so the remaining declarations still parse.
                BodyCodeInput = Replace(BodyCodeInput, "style=""", "style=""" & CSSCode & "; ", 1, -1, CompareMethod.Text)
            End If
            BodyCodeOutput = BodyCodeInput
        End If

        Me.Close()
    End Sub
    Private Sub frmPageBackground_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' Falls back to a bare tag so the OK handler always has a tag to insert a style attribute
        ' into.
        If InStr(LCase(BodyCodeInput), "<body") = 0 Then
            BodyCodeInput = "<body>"
        End If

        Dim CSSBackgroundImage As String

        ' Handles the HTML background attribute; 13 is the length of ` background="`, counting its
        ' leading space.
        If InStr(LCase(BodyCodeInput), " background=""") >= 1 Then
            Dim LocBackgroundImage As Integer
            Dim FullBackgroundImageData As String

            Dim TempLoc As Integer
            LocBackgroundImage = InStr(LCase(BodyCodeInput), " background=""")

            ' Searches for the closing quote from the first character of the URL. For `
            ' background="a.png"`, Mid(...,13) gives "a.png" with its quotes, and those quotes are
            ' then removed.
            TempLoc = InStr(LocBackgroundImage + 13, BodyCodeInput, """")
            FullBackgroundImageData = Mid(BodyCodeInput, LocBackgroundImage, TempLoc - LocBackgroundImage + 1)

            txtSrc.Text = Replace(Mid(FullBackgroundImageData, 13), """", "")

            ' The attribute is dropped; OK writes the image back as background-image CSS.
            BodyCodeInput = Replace(BodyCodeInput, FullBackgroundImageData, "")
        End If

        ' A CSS url, if present, overrides the attribute value; its extracted form such as
        ' 'a.png') loses its quotes and parenthesis below.
        CSSBackgroundImage = ExtractExistingItem("background-image: url(")
        If CSSBackgroundImage <> "" Then
            txtSrc.Text = CSSBackgroundImage
            txtSrc.Text = Replace(txtSrc.Text, "'", "")
            txtSrc.Text = Replace(txtSrc.Text, ")", "")
        End If

        cboAttachment.Text = ExtractExistingItem("background-attachment:")
        cboImagePosition.Text = ExtractExistingItem("background-position:")
        cboRepeat.Text = ExtractExistingItem("background-repeat:")

        txtColourCode.Text = ExtractExistingItem("background-color:")

        txtMarginTop.Text = ExtractExistingItem("margin-top:")
        txtMarginLeft.Text = ExtractExistingItem("margin-left:")
        txtMarginRight.Text = ExtractExistingItem("margin-right:")

        ' Drops a style attribute that extraction left empty, so OK adds a fresh one instead of
        ' merging into an empty one.
        BodyCodeInput = Replace(BodyCodeInput, " style=""""", "")

        Exit Sub
    End Sub
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        ' GetSetting reads the application's stored settings; with no default directory saved, the
        ' dialog starts in the user's Personal folder.
        If GetSetting("Aurora Web Editor", "Settings", "DefaultDir") = "" Then cdlBrowse.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

        If cdlBrowse.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' When the chosen file starts with the parent document's folder path from
            ' FileProcess.ReturnPathFromFile, that prefix is cut off to leave a relative path;
            ' otherwise the full path is used.
            If Len(ParentDocumentFileName) > 1 And InStr(cdlBrowse.FileName, FileProcess.ReturnPathFromFile(ParentDocumentFileName)) = 1 Then
                txtSrc.Text = Mid(cdlBrowse.FileName, Len(FileProcess.ReturnPathFromFile(ParentDocumentFileName)) + 1)
            Else
                txtSrc.Text = cdlBrowse.FileName
            End If
        End If

        Exit Sub
    End Sub
    Private Sub cmdSelectColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectColour.Click
        On Error Resume Next

        Dim ColourSelectorForm As New frmColourSelector
        ColourSelectorForm.ShowDialog(Me)

        ' An empty code, which results when no colour is chosen, leaves the current value in
        ' place.
        If ColourSelectorForm.SelectedColourCode <> "" Then
            txtColourCode.Text = ColourSelectorForm.SelectedColourCode
        End If

        Exit Sub
    End Sub
    Private Sub cmdMarginsBorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarginsBorder.Click
        On Error Resume Next

        ' Sets the margins to explicit zeros, which OK then writes out as declarations.
        txtMarginTop.Text = "0px"
        txtMarginLeft.Text = "0px"
        txtMarginRight.Text = "0px"

        Exit Sub
    End Sub
    Private Sub cmdMarginsReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarginsReset.Click
        On Error Resume Next

        ' Empty margins are left out by OK entirely instead of being written as zero.
        txtMarginTop.Text = ""
        txtMarginLeft.Text = ""
        txtMarginRight.Text = ""

        Exit Sub
    End Sub
End Class
