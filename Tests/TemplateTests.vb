Public Class TemplateTests

    <Fact>
    Public Sub ShippedTemplateGivesPageAndCompanionFile()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        Try
            Dim Page As String = Path.Combine(Folder, "mypage.htm")
            ' The shipped copy beside Tests.dll (xunit runs the program from a shadow copy without it)
            Dim Template As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates", "Simple.ctp")
            Assert.True(OpenCombinedTemplateFile(Template, Page))
            Assert.Contains("<title>Simple Page</title>", File.ReadAllText(Page))
            Assert.Contains("h1 { color: #336699; }", File.ReadAllText(Path.Combine(Folder, "style.css")))

            ' A table that ends with the empty entry opens the same way.
            File.Copy(Template, Path.Combine(Folder, "Ended.ctp"))
            File.AppendAllText(Path.Combine(Folder, "Ended.ctp"), New String(vbNullChar, 9))
            Assert.True(OpenCombinedTemplateFile(Path.Combine(Folder, "Ended.ctp"), Path.Combine(Folder, "ended.htm")))
            Assert.Contains("<title>Simple Page</title>", File.ReadAllText(Path.Combine(Folder, "ended.htm")))
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

End Class
