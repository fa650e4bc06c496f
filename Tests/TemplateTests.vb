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
        Finally
            Directory.Delete(Folder, True)
        End Try
    End Sub

End Class
