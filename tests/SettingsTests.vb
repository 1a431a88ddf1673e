''' <summary>
''' The account settings on Form1's Settings panel, against the service stand-in.
''' </summary>
Public Class SettingsTests
    Inherits ServiceTest

    ''' <summary>
    ''' Starts from cleared settings and no document, then fills the Settings panel with a temp
    ''' folder path that doesn't exist yet.
    ''' </summary>
    Private Function FillSettings(url As String, password As String) As Form1
        ResetSettings()
        Dim f = OpenForm()
        f.txtWebsiteURL.Text = url
        f.txtUsername.Text = User
        f.txtPassword.Text = password
        f.txtTempDir.Text = Path.Combine(NewFolder(), "temp")
        Return f
    End Function

    <Fact>
    Public Sub TestSettingsChecksTheUrlAndTheLogin()
        ' An http URL is refused by its scheme alone.
        Dim f = FillSettings("http://mivenix.example.com", Pass)
        Click(f.btnTestSettings)
        Assert.Equal("Website URL must using HTTPS", f.lblSettingMsg.Text)

        f.txtWebsiteURL.Text = Site.Url
        f.txtPassword.Text = "wrong"
        Click(f.btnTestSettings)
        Assert.Equal("User Credentials (username or password) not valid.", f.lblSettingMsg.Text)
        ' After a failed test Save is disabled.
        Assert.False(f.btnSaveSettings.Enabled)

        f.txtPassword.Text = Pass
        Click(f.btnTestSettings)
        Assert.Equal("Settings Valid!", f.lblSettingMsg.Text)
        ' A passing test also creates the temp folder.
        Assert.True(Directory.Exists(f.txtTempDir.Text))
    End Sub

    <Fact>
    Public Sub AServiceThatDoesNotAnswerIsNotValid()
        ' Nothing listens on port 1, so the call fails and the form reports invalid settings
        ' rather than the credentials message.
        Dim f = FillSettings("http://localhost:1", Pass)
        Click(f.btnTestSettings)
        Assert.Equal("Settings Not Valid.", f.lblSettingMsg.Text)
        Assert.False(f.btnSettingReturn.Enabled)
    End Sub

    <Fact>
    Public Sub SaveStoresTheSettingsAndReturnGoesOnToTheDocument()
        Dim f = FillSettings(Site.Url, Pass)
        ' This checked text of the combo is stored as DefaultShowClosed True.
        f.cbSettingShowClosed.Text = "Checked (Show Closed)"
        f.cb_UseFileName.Checked = True
        Click(f.btnTestSettings)
        Click(f.btnSaveSettings)
        Dim saved = CS_Document.My.Settings
        Assert.Equal({Site.Url, User, Pass, f.txtTempDir.Text, "True"}, {saved.WebsiteURL, saved.UserName, saved.Password, saved.TempDir, saved.DefaultShowClosed})
        Assert.True(saved.UseFileName)
        ' The typed property gives back the plain password while the raw setting holds another
        ' form of it.
        Assert.NotEqual(Pass, CStr(saved("Password")))
        ' Saving loads the lists: the two templates plus one more entry, and all three files, the
        ' closed one included because show-closed is now the default.
        Assert.Equal(3, f.dd_DocTemplate.Items.Count)
        Assert.Equal(3, f.DG_FileList.Rows.Count)

        Dim document = NewDocument("deed.txt")
        ' The Open dialog is answered with the new document before Return shows it.
        AnswerDialogs(Sub(d) ChooseFiles(f.OpenFileDialog1, {document}))
        Click(f.btnSettingReturn)
        Assert.True(f.PanelSelectClosing.Visible)
        Assert.Equal("Publishing: deed.txt", f.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub OnlySysadminMayDeleteTheSettings()
        Dim f = OpenWithSite(NewDocument("deed.txt"))
        Click(f.btnSettings)
        Assert.False(f.btnEraseSettings.Visible)

        CloseForms()
        CS_Document.My.Settings.UserName = "sysadmin"
        CS_Document.My.Settings.Password = "admin123"
        f = OpenForm({NewDocument("deed.txt")})
        Click(f.btnSettings)
        Assert.True(f.btnEraseSettings.Visible)
        Click(f.btnEraseSettings)
        Dim saved = CS_Document.My.Settings
        Assert.Equal({"", "", ""}, {saved.UserName, saved.Password, saved.WebsiteURL})
    End Sub
End Class
