''' <summary>
''' Each dialog is shown, filled in and confirmed with its OK button, the way a user does it.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' The dialog is shown modelessly so its controls and handlers are live. The click runs the OK
    ''' or Cancel handler, which closes the window, and the tests then read the public fields, which
    ''' remain set after Close.
    ''' </summary>
    Private Shared Sub Press(ByVal dialog As Form, ByVal button As Button)
        dialog.Show()
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub FormButtonWritesInputOfChosenType()
        Dim f As New frmInsFormButton
        f.txtName.Text = "clear"
        f.txtCaption.Text = "Start again"
        ' No tab index is typed, so no tabindex attribute should appear.
        f.optTypeReset.Checked = True
        Press(f, f.cmdOK)
        Assert.Equal("<input type=""reset"" name=""clear"" value=""Start again"">", f.CodeOutput)
    End Sub

    <Fact>
    Public Sub FormFieldWritesFormElement()
        Dim f As New frmInsFormField
        f.txtName.Text = "order"
        f.txtAction.Text = "send.php"
        ' The text must match "post" exactly for the method attribute to be written.
        f.cboMethod.Text = "post"
        Press(f, f.cmdOK)
        Assert.Equal("<form name=""order"" action=""send.php"" method=""post""></form>", f.CodeOutput)
    End Sub

    <Fact>
    Public Sub FormCheckBoxWritesCheckedInput()
        Dim f As New frmInsFormCheckBox
        f.txtName.Text = "news"
        f.txtValue.Text = "yes"
        f.chkChecked.Checked = True
        ' The tab index is written unquoted and comes after "checked", in the order cmdOK_Click
        ' appends them.
        f.txtTabIndex.Text = "3"
        Press(f, f.cmdOK)
        Assert.Equal("<input type=""checkbox"" name=""news"" value=""yes"" checked tabindex=3>", f.CodeOutput)
    End Sub

    <Fact>
    Public Sub FormHiddenWritesHiddenInput()
        Dim f As New frmInsFormHidden
        f.txtName.Text = "page"
        f.txtValue.Text = "7"
        Press(f, f.cmdOK)
        Assert.Equal("<input type=""hidden"" name=""page"" value=""7"">", f.CodeOutput)
    End Sub

    <Fact>
    Public Sub FormRadioButtonWritesRadioInput()
        Dim f As New frmInsFormRadioButton
        f.txtName.Text = "size"
        f.txtValue.Text = "L"
        ' With no tab index typed, the output ends straight after "checked".
        f.chkChecked.Checked = True
        Press(f, f.cmdOK)
        Assert.Equal("<input type=""radio"" name=""size"" value=""L"" checked>", f.CodeOutput)
    End Sub

    <Fact>
    Public Sub SelectionListWritesListBoxWithSizeAndComboWithout()
        ' The style is preset before the dialog is shown, as Insert > Form List Box / Combo Box do.
        Dim f As New frmInsFormSelectionList
        ' The blank middle line of the items must be skipped. A rows value of 3 gives size="3",
        ' and the multiple box adds "multiple".
        f.optStyleListBox.Checked = True
        f.txtName.Text = "fruit"
        f.txtItems.Text = "Apple" & vbCrLf & vbCrLf & "Pear"
        f.txtRows.Value = 3
        f.chkMultiple.Checked = True
        Press(f, f.cmdOK)
        Assert.Equal("<select name=""fruit"" size=""3"" multiple><option>Apple</option><option>Pear</option></select>", f.CodeOutput)

        Dim c As New frmInsFormSelectionList
        ' In combo style, neither size nor multiple is written, whatever value the rows box holds.
        c.optStyleCombo.Checked = True
        c.txtName.Text = "fruit"
        c.txtItems.Text = "Apple"
        Press(c, c.cmdOK)
        Assert.Equal("<select name=""fruit""><option>Apple</option></select>", c.CodeOutput)
    End Sub

    <Fact>
    Public Sub CodeCommentWrapsText()
        Dim f As New frmInsCodeComment
        f.txtComment.Text = "menu starts here"
        Press(f, f.cmdOK)
        Assert.Equal("<!-- menu starts here -->", f.HTMLCommentOutput)
    End Sub

    <Fact>
    Public Sub ColourSelectorGivesHtmlCodeOnOkAndNothingOnCancel()
        Dim f As New frmColourSelector
        f.txtRed.Value = 255
        f.txtGreen.Value = 128
        ' The three values give FF, 80 and 0A; the X2 format pads 10 to two digits.
        f.txtBlue.Value = 10
        Press(f, f.cmdOK)
        Assert.Equal("#FF800A", f.SelectedColourCode)

        Dim c As New frmColourSelector
        c.txtRed.Value = 255
        Press(c, c.cmdCancel)
        ' Cancel leaves the field Nothing. With VB's = operator, Nothing equals "", so this passes
        ' where Assert.Equal("") would not.
        Assert.True(c.SelectedColourCode = "")
    End Sub

    <Fact>
    Public Sub ZoomLevelGivesFactorOnOkAndInitialValueOnCancel()
        Dim f As New frmZoomLevel
        f.SetInitialValue(1.0F)
        f.txtZoomPercent.Value = 150
        Press(f, f.cmdOK)
        ' The percent 150 is divided by 100 to give the factor 1.5.
        Assert.Equal(1.5F, f.RequestedZoomLevel)

        Dim c As New frmZoomLevel
        c.SetInitialValue(0.75F)
        c.txtZoomPercent.Value = 300
        ' Although the box shows 300, Cancel keeps the seeded 0.75.
        Press(c, c.cmdCancel)
        Assert.Equal(0.75F, c.RequestedZoomLevel)
    End Sub

    <Fact>
    Public Sub EditingModeReportsVisualChoice()
        Dim f As New frmEditingMode
        ' Only OK copies optVisual into EditVisually, so the field reads True only after the
        ' press.
        f.optVisual.Checked = True
        Press(f, f.cmdOK)
        Assert.True(f.EditVisually)
    End Sub

    <Fact>
    Public Sub HyperlinkWithImageWritesBorderAsOwnAttribute()
        Dim f As New frmInsHyperlink
        f.txtHyperlink.Text = "http://example.com/"
        f.optLinkTypeImage.Checked = True
        f.txtImagePath.Text = "pic.png"
        Press(f, f.cmdOK)
        ' With the image type chosen, border="0" goes on the anchor as its own attribute, and the
        ' image is the link's content.
        Assert.Equal("<a href=""http://example.com/"" border=""0""><img src=""pic.png""></a>", f.OutputCode)

        ' Text mode with no text after an image path was typed: Yes to the prompt links the URL.
        f = New frmInsHyperlink
        f.txtHyperlink.Text = "http://example.com/"
        f.txtImagePath.Text = "pic.png"
        ' The prompt is modal, so AnswerModal presses its AcceptButton while Press is still
        ' running.
        AnswerModal(Of Form)(Sub(m) If m.Modal Then m.AcceptButton.PerformClick(), Sub() Press(f, f.cmdOK))
        Assert.Equal("<a href=""http://example.com/"">http://example.com/</a>", f.OutputCode)
    End Sub

    <Fact>
    Public Sub PageBackgroundKeepsCaseOfRestOfBodyTag()
        Dim f As New frmPageBackground
        f.BodyCodeInput = "<body class=""MainPage"" style=""background-color: red"" onLoad=""StartUp()"">"
        Press(f, f.cmdOK)
        ' The style attribute is moved to the front, while class and onLoad keep their case and
        ' their order.
        Assert.Equal("<body style=""background-color: red"" class=""MainPage"" onLoad=""StartUp()"">", f.BodyCodeOutput)

        f = New frmPageBackground With {.BodyCodeInput = "<body style=""margin-top:5px;margin-left:3px"" onload=""a(); b()"">"}
        Press(f, f.cmdOK)
        ' The style's declarations get a space after each colon and semicolon, but the onload
        ' script text is left untouched.
        Assert.Equal("<body style=""margin-top: 5px; margin-left: 3px"" onload=""a(); b()"">", f.BodyCodeOutput)
    End Sub

    <Fact>
    Public Sub NewDocumentOpensCodeViewWhenCodeIsChosen()
        ' With AskEditingMode on, the answer to the prompt decides the starting tab.
        Dim oldSetting As String = GetSetting("Aurora Web Editor", "Settings", "AskEditingMode", "false")
        ' The old value is read first and restored in Finally, so other tests see the setting as
        ' it was.
        SaveSetting("Aurora Web Editor", "Settings", "AskEditingMode", "true")
        ' This handler runs on Application.Idle while the prompt is open, finds frmEditingMode
        ' among the open forms, chooses Code and presses OK.
        Dim answer As EventHandler = Sub(s, e)
                                         For Each f As Form In Application.OpenForms
                                             If TypeOf f Is frmEditingMode Then
                                                 CType(f, frmEditingMode).optCode.Checked = True
                                                 CType(f, frmEditingMode).cmdOK.PerformClick()
                                                 Exit For
                                             End If
                                         Next
                                     End Sub
        AddHandler Application.Idle, answer
        Dim doc As New frmWrite
        Try
            doc.Show()
            ' After Code is chosen, the editing-mode tabs should show index 0.
            Assert.Equal(0, doc.tabEditingMode.SelectedIndex)
        Finally
            ' The handler is removed first, so it cannot answer a prompt in any later test.
            RemoveHandler Application.Idle, answer
            SaveSetting("Aurora Web Editor", "Settings", "AskEditingMode", oldSetting)
            doc.Hide()
            doc.Dispose()
        End Try
    End Sub

End Class
