' Lists the document templates in the application's Templates folder, shows a preview picture for
' the highlighted one, and on confirmation stores the choice in RequestedTemplate and closes.
' Loading fills the list with a fixed "Blank Document" entry followed by the .ctp files. Selection
' changes drive the preview, and both OK and double-click go through SelectTemplate.
Imports System.IO

Public Class frmNew

    ''' <summary>
    ''' Holds either the literal "Blank Document" or a full template path; cancelling closes without
    ''' changing it.
    ''' </summary>
    Public RequestedTemplate As String

    Private Sub LoadAvailableTemplates()
        On Error Resume Next
        Dim tmpItem As FileInfo
        lstNew.Items.Add("Blank Document", 0)
        Dim tmpTemplateFolder As New DirectoryInfo(ApplicationPath & "Templates\")
        Dim tmpTemplateFiles() As FileInfo = tmpTemplateFolder.GetFiles
        For Each tmpItem In tmpTemplateFiles
            If Not tmpItem.Name = "Blank Document" Then
                ' Only files whose GetFileExtension result lower-cases to "ctp" are listed.
                If LCase(GetFileExtension(tmpItem.Name)) = "ctp" Then
                    lstNew.Items.Add(tmpItem.Name, 0)
                End If
            End If
        Next
        If lstNew.Items.Count >= 1 Then lstNew.Items(0).Selected = True

    End Sub

    Public Sub SelectTemplate()
        On Error Resume Next
        ' The result is the literal "Blank Document" for the fixed entry, or the Templates folder
        ' path joined with the selected file name.
        If lstNew.Items(lstNew.SelectedItems(0).Index).Text = "Blank Document" Then
            RequestedTemplate = "Blank Document"
        Else
            RequestedTemplate = ApplicationPath & "Templates\" & lstNew.Items(lstNew.SelectedItems(0).Index).Text
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub frmNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        LoadAvailableTemplates()
        ' Overrides the index-0 selection made while loading, so the first real template, rather
        ' than the blank entry, starts highlighted whenever one exists.
        If lstNew.Items.Count >= 2 Then lstNew.Items(1).Selected = True
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        SelectTemplate()
    End Sub

    Private Sub lstNew_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstNew.DoubleClick
        SelectTemplate()
    End Sub

    Private Sub lstNew_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstNew.SelectedIndexChanged
        On Error Resume Next
        ' For example, a selected "Modern.ctp" maps to "Modern_preview.jpg" in the same Templates
        ' folder.
        Dim tmpImage As String = Replace(ApplicationPath & "Templates" & System.IO.Path.DirectorySeparatorChar & lstNew.SelectedItems(0).Text, ".ctp", "_preview.jpg") 'the picture loader takes no \ under Mono
        ' The blank entry or a missing preview image shows picClear's picture instead.
        If lstNew.SelectedItems(0).Text = "Blank Document" Or Not CheckIfFileExists(tmpImage) Then
            Me.picPreview.Image = Me.picClear.Image
            Exit Sub
        End If
        picPreview.Load(tmpImage)

    End Sub


End Class
