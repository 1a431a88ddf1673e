<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub NoSavedSiteOpensTheSettingsPanel()
        Dim f = TestSupport.OpenForm()
        Assert.True(f.PanelSettings.Visible)
        Assert.Equal("Enter Account Settings", f.Text)
        Assert.Equal("Enter Account Settings", f.ToolStripStatusLabel1.Text)
        f.Dispose()
    End Sub
End Class
