''' <summary>
''' The additional sites (CS_Settings with UserSettings) and picking the site at the start
''' (Select_Website).
''' </summary>
Public Class SitesTests
    Inherits ServiceTest

    ''' <summary>
    ''' Saves a second HTTPS site "Second", on a port where nothing answers, beside the stand-in
    ''' as the primary site "Main".
    ''' </summary>
    Private Sub SaveSecondSite()
        Dim saved = CS_Document.My.Settings
        saved.WebsiteName = "Main"
        saved.WebsiteURL2 = "https://localhost:1"
        saved.WebsiteName2 = "Second"
        saved.UserName2 = "second user"
        saved.Password2 = "second password"
    End Sub

    Private Function OpenSites() As CS_Settings
        Dim f = OpenWithSite(NewDocument("deed.txt"))
        SaveSecondSite()
        Click(f.btnSettings)
        Click(f.btnAdditionalSites)
        ' Additional Sites opens one CS_Settings form, which the test then drives directly.
        Return Application.OpenForms.OfType(Of CS_Settings).Single()
    End Function

    ''' <summary>
    ''' The box's LostFocus is raised after the change, as when the user leaves it.
    ''' </summary>
    Private Sub Edit(box As TextBox, text As String)
        box.Text = text
        RaiseClick(box, "OnLostFocus")
    End Sub

    <Fact>
    Public Sub SitesAreEditedTestedAndSaved()
        Dim cs = OpenSites()
        Dim us = cs.UserSettings1
        ' Ten slots: the primary and second sites, then eight empty slots shown as Add Site.
        Assert.Equal({Site.Url, "https://localhost:1"}.Concat(Enumerable.Repeat("Add Site", 8)), us.cbx_website.Items.Cast(Of String))
        us.cbx_website.SelectedIndex = 1
        Assert.Equal({"https://localhost:1", "second user", "second password", "Second"}, {us.txtSiteURL.Text, us.txtUsername.Text, us.txtPassword.Text, us.txtSiteName.Text})
        Assert.True(us.btnRemoveSite.Visible)
        ' Removing the second site clears slot 2, which the saved settings later show as WEBSITE
        ' URL.
        Click(us.btnRemoveSite)

        ' Slot 3 is empty, so the new site is entered there.
        us.cbx_website.SelectedIndex = 2
        Edit(us.txtSiteURL, "http://mivenix.example.com")
        Edit(us.txtSiteName, "Third")
        Assert.False(cs.TestSettings())
        Assert.Equal("http://mivenix.example.com - URL must use HTTPS", cs.StatusLabel.Text)

        Edit(us.txtSiteURL, Site.Url & "/")
        Edit(us.txtSiteName, "Main")
        cs.TestSettings()
        Assert.Equal(Site.Url & "/ - Please Provide a Unique Name For Site", cs.StatusLabel.Text)

        Edit(us.txtSiteName, "Third")
        ' sysadmin with a wrong password reaches the service and is refused.
        Edit(us.txtUsername, "sysadmin")
        Edit(us.txtPassword, "wrong")
        cs.TestSettings()
        Assert.Equal(Site.Url & "/ - User Credentials not valid", cs.StatusLabel.Text)

        Edit(us.txtPassword, "admin123")
        ' The test button reports through a message box, and Save then writes slot 3 with the URL
        ' exactly as typed, trailing slash included.
        Assert.Equal({"Settings Valid!"}, Messages(Sub() Click(cs.btnTestSettings)))
        Assert.Equal({"Settings Saved"}, Messages(Sub() Click(cs.btnSaveSettings)))
        Dim saved = CS_Document.My.Settings
        Assert.Equal({Site.Url, "Main", "WEBSITE URL", Site.Url & "/", "sysadmin", "admin123", "Third"},
                     {saved.WebsiteURL, saved.WebsiteName, saved.WebsiteURL2, saved.WebsiteURL3, saved.UserName3, saved.Password3, saved.WebsiteName3})
        ' Slot 3's password, like the primary one, is stored in a form other than the text typed.
        Assert.NotEqual("admin123", CStr(saved("Password3")))
    End Sub

    <Fact>
    Public Sub ThePickedSiteFillsTheSettings()
        ' Slot 4 gets an http URL and no name, besides the primary and second sites.
        SaveSite(Site)
        SaveSecondSite()
        CS_Document.My.Settings.WebsiteURL4 = "http://localhost:2"
        Dim listed As List(Of String) = Nothing
        Dim f As New Form1
        ' At start-up the form shows Select_Website; the handler records the listed names,
        ' double-clicks the first row and closes any other dialog.
        AnswerDialogs(Sub(d)
                          If TypeOf d Is Select_Website Then
                              Dim grid = CType(d, Select_Website).DG_SiteList
                              listed = grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToList()
                              grid.Rows(0).Selected = True
                              RaiseClick(grid, "OnDoubleClick")
                          Else
                              d.Close()
                          End If
                      End Sub)
        ' DoEvents lets the start-up dialog run before the checks.
        f.Show()
        Application.DoEvents()
        ' Only Second is listed: neither the primary site nor the nameless http slot 4 is offered.
        Assert.Equal({"Second"}, listed)
        ' Picking Second copies its URL, user and password into the main settings fields.
        Assert.Equal({"https://localhost:1", "second user", "second password"}, {f.txtWebsiteURL.Text, f.txtUsername.Text, f.txtPassword.Text})
        f.Dispose()
    End Sub
End Class
