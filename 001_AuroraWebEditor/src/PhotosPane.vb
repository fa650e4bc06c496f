''' <summary>
''' How the photos pane shows its album; the gallery uses thumbnails only.
''' </summary>
Public Enum PhotosMode
    Thumbnails
End Enum

''' <summary>
''' A photo chosen in the photos pane.
''' </summary>
Public Class Photo

    Private strPhotoPath As String

    Public Sub New(ByVal PhotoPath As String)
        strPhotoPath = PhotoPath
    End Sub

    ''' <summary>
    ''' Full path of the image file.
    ''' </summary>
    Public ReadOnly Property PhotoPath() As String
        Get
            Return strPhotoPath
        End Get
    End Property

End Class

''' <summary>
''' The gallery's graphics pane: a caption over the thumbnails of the image files of one album
''' folder. A double click on a thumbnail raises OpenPhoto; pressing a thumbnail selects it and
''' raises the pane's own MouseDown, where the main window starts a drag of its path.
''' </summary>
Public Class PhotosPane
    Inherits System.Windows.Forms.UserControl

    Public Event OpenPhoto(ByVal sender As Object, ByVal e As EventArgs)

    Private WithEvents lblCaption As New Label
    Private WithEvents lstPhotos As New ListView
    Private imlThumbnails As New ImageList

    Public Property CropMode As Boolean
    Public Property FullScreen As Boolean
    Public Property Mode As PhotosMode = PhotosMode.Thumbnails

    Public Sub New()
        lblCaption.Dock = DockStyle.Top
        lblCaption.Height = 20
        lblCaption.TextAlign = ContentAlignment.MiddleLeft
        lblCaption.Font = New Font(Me.Font, FontStyle.Bold)
        imlThumbnails.ColorDepth = ColorDepth.Depth32Bit
        imlThumbnails.ImageSize = New Size(48, 48)
        lstPhotos.Dock = DockStyle.Fill
        lstPhotos.View = View.LargeIcon
        lstPhotos.MultiSelect = False
        lstPhotos.HideSelection = False
        lstPhotos.LargeImageList = imlThumbnails
        Me.Controls.Add(lstPhotos)
        Me.Controls.Add(lblCaption)
    End Sub

    Public Property CaptionText() As String
        Get
            Return lblCaption.Text
        End Get
        Set(ByVal value As String)
            lblCaption.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The chosen thumbnail's photo, or Nothing while none is chosen.
    ''' </summary>
    Public ReadOnly Property SelectedPhoto() As Photo
        Get
            If lstPhotos.SelectedItems.Count = 0 Then Return Nothing
            Return New Photo(CStr(lstPhotos.SelectedItems(0).Tag))
        End Get
    End Property

    ''' <summary>
    ''' Shows a thumbnail of each image file (gif, jpg, jpeg, png, bmp) in the album folder, in
    ''' name order. A file that can't be read as an image is left out.
    ''' </summary>
    Public Sub UpdateThumbnails(ByVal album As String)
        lstPhotos.BeginUpdate()
        lstPhotos.Items.Clear()
        imlThumbnails.Images.Clear()
        If System.IO.Directory.Exists(album) Then
            Dim Files() As String = System.IO.Directory.GetFiles(album)
            For I As Integer = 0 To Files.Length - 1
                Files(I) = System.IO.Path.GetFileName(Files(I))
            Next
            Array.Sort(Files, StringComparer.CurrentCultureIgnoreCase)
            For Each FileName As String In Files
                Select Case LCase(System.IO.Path.GetExtension(FileName))
                    Case ".gif", ".jpg", ".jpeg", ".png", ".bmp"
                        ' Joined with a backslash, as the rest of the program joins its paths.
                        Dim PhotoPath As String = album & "\" & FileName
                        Dim Thumbnail As Image = MakeThumbnail(PhotoPath)
                        If Thumbnail IsNot Nothing Then
                            imlThumbnails.Images.Add(Thumbnail)
                            Dim Item As New ListViewItem(FileName, imlThumbnails.Images.Count - 1)
                            Item.Tag = PhotoPath
                            lstPhotos.Items.Add(Item)
                        End If
                End Select
            Next
        End If
        lstPhotos.EndUpdate()
    End Sub

    ''' <summary>
    ''' The image scaled to fit the thumbnail size and centred on it. The file is read through a
    ''' stream that is closed at once, so the gallery file stays free to copy, replace or delete.
    ''' </summary>
    Private Function MakeThumbnail(ByVal PhotoPath As String) As Image
        Try
            Using Stream As New System.IO.FileStream(PhotoPath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Using Original As Image = Image.FromStream(Stream)
                    Dim Box As Size = imlThumbnails.ImageSize
                    Dim Scale As Double = Math.Min(1.0, Math.Min(Box.Width / Original.Width, Box.Height / Original.Height))
                    Dim W As Integer = Math.Max(1, CInt(Original.Width * Scale))
                    Dim H As Integer = Math.Max(1, CInt(Original.Height * Scale))
                    Dim Thumbnail As New Bitmap(Box.Width, Box.Height)
                    Using G As Graphics = Graphics.FromImage(Thumbnail)
                        G.DrawImage(Original, (Box.Width - W) \ 2, (Box.Height - H) \ 2, W, H)
                    End Using
                    Return Thumbnail
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The second press of a double click opens the photo. Any other press on a thumbnail selects it
    ''' and is passed on as the pane's own MouseDown, where the main window starts a drag; that
    ''' drag takes the button's release, so the double click is caught here on the press.
    ''' </summary>
    Private Sub lstPhotos_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstPhotos.MouseDown
        Dim Item As ListViewItem = lstPhotos.GetItemAt(e.X, e.Y)
        If Item Is Nothing Then Exit Sub
        Item.Selected = True
        Item.Focused = True
        If e.Button = MouseButtons.Left AndAlso e.Clicks = 2 Then
            RaiseEvent OpenPhoto(Me, EventArgs.Empty)
            Exit Sub
        End If
        Dim Location As Point = Me.PointToClient(lstPhotos.PointToScreen(e.Location))
        OnMouseDown(New MouseEventArgs(e.Button, e.Clicks, Location.X, Location.Y, e.Delta))
    End Sub

End Class
