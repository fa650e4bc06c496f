''' <summary>
''' Checks the file helpers against a real temporary file and against slash-separated paths that
''' need not exist.
''' </summary>
Public Class FileProcessTests

    <Fact>
    Public Sub CheckIfFileExistsTellsExistingFromMissing()
        ' GetTempFileName creates the empty file; the Finally removes it even when an assertion
        ' fails.
        Dim Existing As String = Path.GetTempFileName()
        Try
            Assert.True(CheckIfFileExists(Existing))
            Assert.False(CheckIfFileExists(Existing & ".missing"))
        Finally
            File.Delete(Existing)
        End Try
    End Sub

    <Fact>
    Public Sub PathHelpersTakeSlashPaths()
        Assert.Equal("page.htm", StripFileNamePath("/home/me/site/page.htm"))
        Assert.Equal("/home/me/site/", ReturnPathFromFile("/home/me/site/page.htm"))
        Assert.Equal("/home/me/page/", ReturnPathFromFile("/home/me/page/page"))
        ' A dot in a folder name is no extension when the file name itself has none.
        Assert.Equal("", GetFileExtension("/home/me/v1.2/readme"))
    End Sub

End Class
