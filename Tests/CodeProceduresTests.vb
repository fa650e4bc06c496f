''' <summary>
''' Checks two helper procedures: point sizes become HTML font sizes, with a pt style added for 15
''' and 6 but not 12, and backslashes become forward slashes.
''' </summary>
Public Class CodeProceduresTests

    <Fact>
    Public Sub FontSizeMapsPointsToHtmlSizes()
        Assert.Equal(" size=3", ReturnFontSize(12))
        Assert.Equal(" size=4 style=""font-size: 15pt""", ReturnFontSize(15))
        Assert.Equal(" size=1 style=""font-size: 6pt""", ReturnFontSize(6))
    End Sub

    <Fact>
    Public Sub LocalPathBecomesRemotePath()
        Assert.Equal("site/images/a.png", ConvertLocalToRemotePath("site\images\a.png"))
    End Sub

End Class
