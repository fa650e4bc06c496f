' Routes the main form's table, indent, colour, gallery and panel-visibility events to shared
' helper routines, adding little logic beyond choosing arguments. Every table handler passes a
' DHTML editing command ID to TableModify. Paired toolbar buttons and menu items call the same
' helper with the same argument. The two panel toggles read the menu item's Checked state, show or
' hide the panel, and record the choice with SaveSetting. Album selection refreshes the photo
' pane, and opening a photo or pressing the add button inserts the selected photo's path.
Imports System.Windows.Forms
Imports System.IO.Path
Imports System.Drawing.Imaging

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The table handlers below differ only in the DHTMLEDITCMDID value passed to TableModify; On
    ''' Error Resume Next makes a failing command pass silently instead of surfacing an exception.
    ''' </summary>
    Private Sub mnuTableInsertRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTableInsertRow.Click
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTROW)
    End Sub

    Private Sub mnuTableInsertColumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTableInsertColumn.Click
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTCOL)
    End Sub

    Private Sub mnuTableMergeCells_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTableMergeCells.Click
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_MERGECELLS)
    End Sub

    Private Sub mnuTableInsertCell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTableInsertCell.Click
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_INSERTCELL)
    End Sub

    Private Sub mnuTableDeleteRows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTableDeleteRows.Click
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETEROWS)
    End Sub

    Private Sub mnuTableDeleteColumns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTableDeleteColumns.Click
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETECOLS)
    End Sub

    Private Sub mnuTableDeleteCells_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTableDeleteCells.Click
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETECELLS)
    End Sub

    Private Sub mnuTableSplitCell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTableSplitCell.Click
        On Error Resume Next
        TableModify(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SPLITCELL)
    End Sub

    ''' <summary>
    ''' Toolbar buttons and menu items share TextIndentOutDent, where True indents and False
    ''' outdents, so both entry points behave identically.
    ''' </summary>
    Private Sub btnIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndent.Click
        On Error Resume Next
        TextIndentOutDent(True)
    End Sub

    Private Sub btnOutdent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutdent.Click
        On Error Resume Next
        TextIndentOutDent(False)
    End Sub

    Private Sub mnuIndent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIndent.Click
        On Error Resume Next
        TextIndentOutDent(True)

    End Sub

    Private Sub mnuOutdent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOutdent.Click
        On Error Resume Next
        TextIndentOutDent(False)
    End Sub

    ''' <summary>
    ''' This handler and the two colour handlers below have no On Error Resume Next, so an exception
    ''' from LaunchBackgroundProperties or InsertColourCode leaves the event handler unhandled.
    ''' </summary>
    Private Sub mnuPageBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPageBackground.Click
        LaunchBackgroundProperties()
    End Sub

    Private Sub mnuInsertColourCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsertColourCode.Click
        InsertColourCode()
    End Sub

    Private Sub btnColourSelector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColourSelector.Click
        InsertColourCode()

    End Sub


    ''' <summary>
    ''' Keeps the photo pane in step with the album panel: each album change reloads thumbnails for
    ''' the newly selected album.
    ''' </summary>
    Private Sub panelGalleryAlbums_SelectedAlbumChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panelGalleryAlbums.SelectedAlbumChanged
        panePhotos.UpdateThumbnails(panelGalleryAlbums.SelectedAlbum)
    End Sub

    ''' <summary>
    ''' Unlike btnGalleryAddGraphic_Click, no error trap surrounds the SelectedPhoto access here.
    ''' </summary>
    Private Sub panePhotos_OpenPhoto(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles panePhotos.OpenPhoto
        InsertGalleryPhoto(panePhotos.SelectedPhoto.PhotoPath, True)
    End Sub


    ''' <summary>
    ''' Checked is read before anything here changes it: checked leads to hiding and storing
    ''' "false", unchecked to showing and storing "true"; this handler never sets Checked itself.
    ''' </summary>
    Private Sub mnuQuickStartBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuickStartBar.Click
        On Error Resume Next
        If mnuQuickStartBar.Checked Then
            ShowQuickStartBar(False)
            ' SaveSetting stores the text "false" or "true" under the Settings section of the
            ' application's settings key; Exit Sub stops the show branch below from also running.
            SaveSetting("Aurora Web Editor", "Settings", "ShowQuickStartBar", "false")
            Exit Sub
        End If
        ShowQuickStartBar(True)
        SaveSetting("Aurora Web Editor", "Settings", "ShowQuickStartBar", "true")

    End Sub

    ''' <summary>
    ''' The close button always hides without consulting mnuTaskManagerBar.Checked, recording
    ''' "false" exactly as the menu toggle's hide branch does.
    ''' </summary>
    Private Sub btnCloseTaskManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTaskManager.Click
        ShowTaskManagerBar(False)
        SaveSetting("Aurora Web Editor", "Settings", "ShowTaskManagerBar", "false")
    End Sub

    ''' <summary>
    ''' Same toggle pattern as the quick start bar, persisted under the ShowTaskManagerBar key.
    ''' </summary>
    Private Sub mnuTaskManagerBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTaskManagerBar.Click
        On Error Resume Next
        If mnuTaskManagerBar.Checked Then
            ShowTaskManagerBar(False)
            SaveSetting("Aurora Web Editor", "Settings", "ShowTaskManagerBar", "false")
            Exit Sub
        End If
        ShowTaskManagerBar(True)
        SaveSetting("Aurora Web Editor", "Settings", "ShowTaskManagerBar", "true")

    End Sub

    ''' <summary>
    ''' Performs the same insertion as opening a photo, but On Error Resume Next swallows failures
    ''' such as an unset SelectedPhoto.
    ''' </summary>
    Private Sub btnGalleryAddGraphic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGalleryAddGraphic.Click
        On Error Resume Next
        InsertGalleryPhoto(panePhotos.SelectedPhoto.PhotoPath, True)
    End Sub

   
End Class
