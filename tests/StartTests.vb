<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub NoSavedSiteOpensTheSettingsPanel()
        ResetSettings()
        Dim f = OpenForm()
        Assert.True(f.PanelSettings.Visible)
        Assert.Equal("Enter Account Settings", f.Text)
        Assert.Equal("Enter Account Settings", f.ToolStripStatusLabel1.Text)
        CloseForms()
    End Sub
End Class
