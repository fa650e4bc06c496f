''' <summary>
''' A dialog that builds an HTML img tag from the user's choices and leaves it in ImageCode, where
''' the caller reads it after the form closes; Cancel leaves ImageCode as it was. The caller sets
''' ParentDocumentFileName before showing the form so that a browsed file in the page's folder gets
''' a relative src. Browsing loads the picture into imgPreview and copies it to the hidden
''' imgProcess, whose size later acts as the actual image size. The size boxes hold either pixels or
''' percentages, and the two option handlers convert between them.
''' </summary>
Public Class frmInsImage
    Public ImageCode As String
    Public ParentDocumentFileName As String

    Private Sub ImageProcessing()
        'Image size scaling function
        On Error Resume Next
        'Load image for processing
        imgProcess.Image = imgPreview.Image
        imgPreview.SizeMode = PictureBoxSizeMode.AutoSize
        ' In percent mode the preview is scaled from imgProcess, e.g. a 400-pixel-wide image with
        ' 50 in txtWidth gives 400 / 100 * 50 = 200; Int turns the box text into a whole number
        ' first.
        If optImageSizePercent.Checked = True Then
            '%-based size scaling
            imgPreview.Width = imgProcess.Width / 100 * Int(txtWidth.Text)
            imgPreview.Height = imgProcess.Height / 100 * Int(txtHeight.Text)
        Else
            '(Pixel-based) one-on-one scaling
            imgPreview.Width = txtWidth.Text
            imgPreview.Height = txtHeight.Text
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Generate insert code
        On Error Resume Next
        Dim s As String
        Dim addHTML As String = "<img"
        If txtSrc.Text <> "" Then
            ' Path exclusion runs before the network conversion, so ConvertLocalToRemotePath gets
            ' the already shortened path; the results go back into txtSrc as well as into the tag.
            If chkExcludePath.Checked = True Then
                txtSrc.Text = ReturnExcludedPath(txtSrc.Text, Owner)
            End If
            If chkNetPathMethod.Checked = True Then
                txtSrc.Text = ConvertLocalToRemotePath(txtSrc.Text)
            End If
            ' An attribute is only added when its box is non-empty, and the values go into the
            ' quotes as typed.
            addHTML = addHTML & " src=""" & txtSrc.Text & """"
        End If
        If txtImgName.Text <> "" Then
            addHTML = addHTML & " name=""" & txtImgName.Text & """"
        End If
        If txtAlt.Text <> "" Then
            addHTML = addHTML & " alt=""" & txtAlt.Text & """"
        End If
        If cboAlignment.Text <> "" Then
            addHTML = addHTML & " align=""" & cboAlignment.Text & """"
        End If
        s = ""
        ' In percent mode both sizes get a % suffix, so 50 becomes width="50%"; pixel mode writes
        ' the bare number.
        If optImageSizePercent.Checked = True Then
            s = "%"
        End If
        ' A box that is disabled still counts if it has text; what decides is the checkbox, not
        ' the box's state.
        If chkSpecifySize.Checked = True Then
            If txtWidth.Text <> "" Then
                addHTML = addHTML & " width=""" & txtWidth.Text & s & """"
            End If
            If txtHeight.Text <> "" Then
                addHTML = addHTML & " height=""" & txtHeight.Text & s & """"
            End If
        End If
        If chkBorder.Checked = True Then
            If txtBorder.Text <> "" Then
                addHTML = addHTML & " border=""" & txtBorder.Text & """"
            End If
        End If
        If chkSpecifyWhiteSpace.Checked = True Then
            If txtHSpace.Text <> "" Then
                addHTML = addHTML & " hspace=""" & txtHSpace.Text & """"
            End If
            If txtVSpace.Text <> "" Then
                addHTML = addHTML & " vspace=""" & txtVSpace.Text & """"
            End If
        End If
        addHTML = addHTML & ">"
        ImageCode = addHTML
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub chkSpecifySize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecifySize.CheckedChanged
        On Error Resume Next
        lblWidth.Enabled = chkSpecifySize.Checked
        lblHeight.Enabled = chkSpecifySize.Checked
        txtWidth.Enabled = chkSpecifySize.Checked
        txtHeight.Enabled = chkSpecifySize.Checked
        optImageSizePixels.Enabled = chkSpecifySize.Checked
        optImageSizePercent.Enabled = chkSpecifySize.Checked
        cmdUseActual.Enabled = chkSpecifySize.Checked
    End Sub

    Private Sub chkSpecifyWhiteSpace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecifyWhiteSpace.CheckedChanged
        'Specify whitespace
        On Error Resume Next
        lblHorizontal.Enabled = chkSpecifyWhiteSpace.Checked
        lblVertical.Enabled = chkSpecifyWhiteSpace.Checked
        txtHSpace.Enabled = chkSpecifyWhiteSpace.Checked
        txtVSpace.Enabled = chkSpecifyWhiteSpace.Checked
    End Sub

    Private Sub chkBorder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBorder.CheckedChanged
        'Specify border thickness
        On Error Resume Next
        txtBorder.Enabled = chkBorder.Checked
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        On Error GoTo NotValidImage
        ' Only when no default folder is saved does the dialog start in the user's documents
        ' folder; otherwise InitialDirectory is left as it is.
        If GetSetting("Aurora Web Editor", "Settings", "DefaultDir", "") = "" Then
            cdlBrowse.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End If
        If cdlBrowse.ShowDialog() = DialogResult.OK Then
            ' When the document has a file name and the picked file's path starts with the
            ' document's folder, that folder is dropped so src is written relative to the document.
            If Len(ParentDocumentFileName) > 1 And InStr(cdlBrowse.FileName, ReturnPathFromFile(ParentDocumentFileName)) = 1 Then
                ' If ReturnPathFromFile gives C:\site\ (8 characters) and the pick is
                ' C:\site\img\a.png, Mid from position 9 leaves img\a.png.
                txtSrc.Text = Mid(cdlBrowse.FileName, Len(ReturnPathFromFile(ParentDocumentFileName)) + 1)
            Else
                txtSrc.Text = cdlBrowse.FileName
            End If
            If chkNoPreview.Checked = False Then
                lblNoPicture.Visible = False
                ' The chosen file itself: src may now be relative to the page, and the current folder
                ' need not be the page's
                imgPreview.Load(cdlBrowse.FileName)
                cmdUseActual.Enabled = True
                ImageProcessing()
            End If
            'Set values to actual image dimensions if pixel scaling enabled
            If optImageSizePixels.Checked = True Then
                ' Pixel mode starts from the preview's size after loading; percent mode starts at
                ' 100, meaning full size.
                txtWidth.Text = imgPreview.Width
                txtHeight.Text = imgPreview.Height
            Else
                txtWidth.Text = "100"
                txtHeight.Text = "100"
            End If
        End If
        Exit Sub
NotValidImage:
        ' Reached when the picked file cannot be loaded as an image; txtSrc keeps the path already
        ' written.
        lblNoPicture.Visible = True
    End Sub

    Private Sub optImageSizePixels_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optImageSizePixels.CheckedChanged
        'Make text boxes reflect pixel dimension scaling mode
        On Error Resume Next
        ' Switching options raises CheckedChanged on both buttons, and only the newly checked one
        ' converts, so the values change once.
        If optImageSizePixels.Checked = True Then
            ' Percent to pixels, e.g. 50 on a 400-pixel preview gives 200; the second pair of Int
            ' calls drops any fraction so the boxes hold whole numbers.
            txtWidth.Text = Int(txtWidth.Text) / 100 * imgPreview.Width
            txtHeight.Text = Int(txtHeight.Text) / 100 * imgPreview.Height
            txtWidth.Text = Int(txtWidth.Text)
            txtHeight.Text = Int(txtHeight.Text)
        End If
    End Sub

    Private Sub optImageSizePercent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optImageSizePercent.CheckedChanged
        'Make text boxes reflect percent scaling mode
        On Error Resume Next
        If optImageSizePercent.Checked = True Then
            ' Pixels to percent, e.g. 300 on a 400-pixel preview gives 300 * 100 / 400 = 75.
            txtWidth.Text = Int(txtWidth.Text) * 100 / imgPreview.Width
            txtHeight.Text = Int(txtHeight.Text) * 100 / imgPreview.Height
            txtWidth.Text = Int(txtWidth.Text)
            txtHeight.Text = Int(txtHeight.Text)
        End If
    End Sub

    Private Sub cmdUseActual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUseActual.Click
        'Set text boxes to placeholder image width (loaded in the background), then get actual dimensions
        'Produces more accurate results than weird percent calculations
        On Error Resume Next
        ' Checking the pixel option runs its conversion handler first; the next two lines then
        ' overwrite that result with imgProcess's size.
        optImageSizePixels.Checked = True
        txtWidth.Value = imgProcess.Width
        txtHeight.Value = imgProcess.Height
    End Sub
End Class
