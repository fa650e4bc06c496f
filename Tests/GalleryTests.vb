' Builds a temporary gallery of two album folders, joins an AlbumsPane and a PhotosPane on a shown
' form, and drives them as a user does. Choosing an album raises SelectedAlbumChanged, whose
' handler fills the photo pane's ListView from that folder. The tests call InitItems before
' SelectFirstAlbum and then read the thumbnails or press on them. Dispose closes the form and
' removes the folder.
Imports System.Drawing
Imports System.Linq

Public Class GalleryTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "GalleryTests" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Form As New Form
    Private ReadOnly Albums As New AlbumsPane
    Private ReadOnly Photos As New PhotosPane

    ''' <summary>
    ''' A gallery of two categories; "Animals" holds two images and a text file. The panes are
    ''' joined as the main window joins them.
    ''' </summary>
    Public Sub New()
        ' Lines is made before Animals, yet the album list is expected in name order.
        Directory.CreateDirectory(Path.Combine(Folder, "Lines"))
        Directory.CreateDirectory(Path.Combine(Folder, "Animals"))
        Using Image As New Bitmap(20, 10)
            Image.Save(Path.Combine(Folder, "Animals", "cat.png"), Imaging.ImageFormat.Png)
            Image.Save(Path.Combine(Folder, "Animals", "bird.gif"), Imaging.ImageFormat.Gif)
            Image.Save(Path.Combine(Folder, "Lines", "line.gif"), Imaging.ImageFormat.Gif)
        End Using
        ' This file is not an image, so it is expected not to become a thumbnail.
        File.WriteAllText(Path.Combine(Folder, "Animals", "notes.txt"), "not an image")
        Albums.GalleryPath = Folder
        Albums.Dock = DockStyle.Top
        Photos.Dock = DockStyle.Fill
        ' Photos, docked to fill, is added before the top-docked Albums so that it takes the space
        ' left below the album list.
        Form.Controls.Add(Photos)
        Form.Controls.Add(Albums)
        AddHandler Albums.SelectedAlbumChanged, Sub(s, e) Photos.UpdateThumbnails(Albums.SelectedAlbum)
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    Private Function Thumbnails() As ListView
        ' Single fails the test if the pane holds no ListView or more than one.
        Return Photos.Controls.OfType(Of ListView)().Single()
    End Function

    <Fact>
    Public Sub FirstAlbumShowsItsImages()
        Dim Raised As Integer = 0
        AddHandler Albums.SelectedAlbumChanged, Sub(s, e) Raised += 1
        Albums.InitItems()
        Albums.SelectFirstAlbum()

        Assert.Equal({"Animals", "Lines"}, Albums.Controls.OfType(Of ListBox)().Single().Items.Cast(Of String)())
        Assert.Equal(1, Raised)
        Assert.Equal(Folder & "\Animals", Albums.SelectedAlbum)
        Assert.Equal({"bird.gif", "cat.png"}, Thumbnails().Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        Thumbnails().Items(1).Selected = True
        Assert.Equal(Folder & "\Animals\cat.png", Photos.SelectedPhoto.PhotoPath)
    End Sub

    ''' <summary>
    ''' A press on a thumbnail selects it and reaches the pane's MouseDown (the main window's drag);
    ''' the second press of a double click raises OpenPhoto instead.
    ''' </summary>
    <Fact>
    Public Sub PressDragsAndDoubleClickOpens()
        Dim Pressed As New List(Of String), Opened As New List(Of String)
        AddHandler Photos.MouseDown, Sub(s, e) Pressed.Add(Photos.SelectedPhoto.PhotoPath)
        AddHandler Photos.OpenPhoto, Sub(s, e) Opened.Add(Photos.SelectedPhoto.PhotoPath)
        Albums.InitItems()
        Albums.SelectFirstAlbum()
        ' A point 10 pixels into item 1, which is cat.png in name order.
        Dim Centre As Point = Thumbnails().Items(1).Bounds.Location + New Size(10, 10)
        Dim Press = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

        Press.Invoke(Thumbnails(), {New MouseEventArgs(MouseButtons.Left, 1, Centre.X, Centre.Y, 0)})
        ' Clicks = 2 makes this the second press of a double click. It is expected to raise
        ' OpenPhoto and not MouseDown, so each list ends with one entry.
        Press.Invoke(Thumbnails(), {New MouseEventArgs(MouseButtons.Left, 2, Centre.X, Centre.Y, 0)})

        Assert.Equal({Folder & "\Animals\cat.png"}, Pressed)
        Assert.Equal({Folder & "\Animals\cat.png"}, Opened)
    End Sub

End Class
