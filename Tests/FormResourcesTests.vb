Public Class FormResourcesTests

    ' Each form's InitializeComponent reads its images, icons, image lists and filters from the
    ' form's .resx; a missing file or name throws MissingManifestResourceException here.
    <Fact>
    Public Sub FormsLoadTheirResources()
        Dim forms As Form() = {New About(), New Welcome(), New frmEnvironment(), New frmSplash(),
            New frmEvaluation(), New frmNew(), New frmInsFormTextArea(), New frmInsFormTextBox(), New frmInsList(),
            New frmMain(), New frmWrite(), New SpellingDialogForm(), New frmPageBackground(), New frmInsBackgroundSound(),
            New frmInsHyperlink(), New frmInsImage()}
        Assert.Equal(1, CType(forms(5), frmNew).imlTemplates.Images.Count)
        For Each f As Form In forms
            f.Dispose()
        Next
    End Sub

End Class
