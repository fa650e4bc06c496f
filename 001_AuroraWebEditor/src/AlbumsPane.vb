''' <summary>
''' The gallery's categories pane: a caption over a list of the sub-folders (albums) of the
''' gallery folder in My Documents, the folder frmMain_Load copies the program's Gallery into.
''' </summary>
Public Class AlbumsPane
    Inherits System.Windows.Forms.UserControl

    Public Event SelectedAlbumChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private WithEvents lblCaption As New Label
    Private WithEvents lstAlbums As New ListBox
    Private strSelectedAlbum As String = ""

    ''' <summary>
    ''' The folder whose sub-folders are listed: the same path frmMain_Load builds for the copy.
    ''' </summary>
    Friend GalleryPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Aurora Web Editor Gallery"

    Public Sub New()
        lblCaption.Dock = DockStyle.Top
        lblCaption.Height = 20
        lblCaption.TextAlign = ContentAlignment.MiddleLeft
        lblCaption.Font = New Font(Me.Font, FontStyle.Bold)
        lstAlbums.Dock = DockStyle.Fill
        lstAlbums.IntegralHeight = False
        Me.Controls.Add(lstAlbums)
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
    ''' Full path of the chosen album's folder; "" while none is chosen.
    ''' </summary>
    Public Property SelectedAlbum() As String
        Get
            Return strSelectedAlbum
        End Get
        Set(ByVal value As String)
            strSelectedAlbum = value
        End Set
    End Property

    ''' <summary>
    ''' Lists the gallery folder's sub-folders by name, in name order.
    ''' </summary>
    Public Sub InitItems()
        lstAlbums.Items.Clear()
        strSelectedAlbum = ""
        If Not System.IO.Directory.Exists(GalleryPath) Then Exit Sub
        Dim Albums() As String = System.IO.Directory.GetDirectories(GalleryPath)
        For I As Integer = 0 To Albums.Length - 1
            Albums(I) = System.IO.Path.GetFileName(Albums(I))
        Next
        Array.Sort(Albums, StringComparer.CurrentCultureIgnoreCase)
        lstAlbums.Items.AddRange(Albums)
    End Sub

    Public Sub SelectFirstAlbum()
        If lstAlbums.Items.Count > 0 Then lstAlbums.SelectedIndex = 0
    End Sub

    Private Sub lstAlbums_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstAlbums.SelectedIndexChanged
        If lstAlbums.SelectedIndex < 0 Then Exit Sub
        ' Joined with a backslash, as the rest of the program joins its paths.
        strSelectedAlbum = GalleryPath & "\" & CStr(lstAlbums.SelectedItem)
        RaiseEvent SelectedAlbumChanged(Me, EventArgs.Empty)
    End Sub

End Class
