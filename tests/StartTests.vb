<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The start, choosing the document, files from the command line, and the shortcut buttons.
''' </summary>
Public Class StartTests
    Inherits ServiceTest

    <Fact>
    Public Sub NoSavedSiteOpensTheSettingsPanel()
        ' With no saved settings the form opens on the settings panel, with title and status
        ' asking for them.
        ResetSettings()
        Dim f = OpenForm()
        Assert.True(f.PanelSettings.Visible)
        Assert.Equal("Enter Account Settings", f.Text)
        Assert.Equal("Enter Account Settings", f.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub TheChosenFileBecomesTheDocument()
        Dim f = OpenWithSite(NewDocument("purchase agreement.txt"))
        Assert.Equal("Publishing: purchase agreement.txt", f.ToolStripStatusLabel1.Text)
        Assert.Equal("purchase agreement", f.txtAttachTitle1.Text)
        Assert.False(f.cbConvertPDF.Enabled)
    End Sub

    <Fact>
    Public Sub FilesOnTheCommandLineAreQueued()
        SaveSite(Site)
        Dim first = NewDocument("first.txt")
        Dim second = NewDocument("second.txt")
        ' The missing file in the middle is left out of the queue; the command line is reset in
        ' Finally so later tests start without it.
        SetCommandLine(first, Path.Combine(Path.GetDirectoryName(first), "missing.txt"), second)
        Dim f As Form1
        Try
            f = OpenForm()
        Finally
            SetCommandLine()
        End Try
        Dim queue = CType(f.DG_DocumentList.DataSource, DataTable).Rows.Cast(Of DataRow)
        Assert.Equal({first, second}, queue.Select(Function(r) r("FileName")))
        Assert.Equal({"N", "N"}, queue.Select(Function(r) r("Published")))
        Assert.Equal("Publishing: first.txt", f.ToolStripStatusLabel1.Text)
        ' With two files queued, the publish panel offers Next.
        f.ShowPanel("Publish")
        Assert.True(f.btnNextDoc.Visible)
    End Sub

    <Fact>
    Public Sub ShortcutButtonsWriteShortcutsToTheProgram()
        ResetSettings()
        Dim f = OpenForm()
        Dim desktop = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "MiveNix Publish.lnk")
        Dim sendTo = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.SendTo).Replace("\", "/") & "/", "MiveNix Publish.lnk")
        For Each shortcut In {desktop, sendTo}
            ' Deleting first keeps an earlier shortcut from passing the check.
            File.Delete(shortcut)
            Click(If(shortcut = desktop, f.btnDesktopShortcut, f.btnSendTo))
            Assert.Contains("TargetPath=" & Application.StartupPath & "\MiveNix Publish Document.exe", File.ReadAllText(shortcut))
            File.Delete(shortcut)
        Next
    End Sub
End Class
