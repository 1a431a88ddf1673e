''' <summary>
''' Keeps a list of site entries (URL, user name, password, name) read from application settings and
''' lets the user edit them through a combo box and four text boxes. LoadSites fills Sites, putting
''' a placeholder whose URL is the text "WEBSITE URL" in each empty slot, then builds the combo with
''' one item per entry in list order, so a combo index is also a Sites index. Selecting an item
''' copies that entry into the text boxes and records SelectedSite, and each box writes back to
''' Sites(SelectedSite) when it loses focus. TestSettings checks every non-placeholder entry against
''' its web service and reports through SettingsValid and SettingMsg.
''' </summary>
Public Class UserSettings
    Dim TempDir As String = "C:\CS_Temp" '---collect what directory user has set for save
    Dim Username As String
    Dim WSUrl As String
    Dim Password As String
    Dim PublishCategory As String
    Dim WSSettingsValid As Boolean = False
    Dim UserValidated As Boolean = False
    Dim AttachementCnt As Integer = 0
    Dim SelectedClosingChanged As Boolean
    Dim PrevPanel As String
    Dim PublishEmail As Boolean = False
    Dim AttachGridHeight As Integer = 23
    Dim PublishAttachments As Boolean = False
    Dim PublishBoth As Boolean = False '---holds value for publish both (doc/pdf)
    Dim InternalUsers As String = ""
    Dim DefaultShowClosed As Boolean = False
    Dim SelectedSite As Integer '---used to hold index of selected site out of array of sites
    '---site settings
    Public Sites As New List(Of SiteSetting)
    ''' <summary>
    ''' Reset to False by TestSettings and set True only when its loop finishes without an early
    ''' exit, so callers should read it after TestSettings returns.
    ''' </summary>
    Public SettingsValid As Boolean = False
    ''' <summary>
    ''' Holds the first failure found, prefixed with that site's URL, or the success text; emptied
    ''' at the start of each TestSettings run.
    ''' </summary>
    Public SettingMsg As String = ""
    ''' <summary>
    ''' True while the selected entry is a placeholder; recomputed on every combo selection change.
    ''' </summary>
    Public NewSite As Boolean = True
    Private Sub btnTestSettings_Click(sender As Object, e As EventArgs)
        TestSettings()
    End Sub

    ''' <summary>
    ''' Reads the ten numbered setting groups in order, each in its own Try. An empty URL still adds
    ''' a placeholder, so ten reads that succeed give ten entries; a read that throws adds nothing
    ''' for that slot.
    ''' </summary>
    Public Sub LoadSites()
        '---create our array...check for settings to load
        Try
            If My.Settings.WebsiteURL.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL, .SiteUsername = My.Settings.UserName, .SitePassword = My.Settings.Password, .SiteName = My.Settings.WebsiteName}) Else Sites.Add(New SiteSetting With {.SiteURL = "WEBSITE URL", .SiteUsername = "ENTER USERNAME", .SitePassword = "ENTER PASSWORD", .SiteName = "SITE NAME"})
        Catch ex As Exception
        End Try
        Try
            If My.Settings.WebsiteURL2.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL2, .SiteUsername = My.Settings.UserName2, .SitePassword = My.Settings.Password2, .SiteName = My.Settings.WebsiteName2}) Else Sites.Add(New SiteSetting With {.SiteURL = "WEBSITE URL", .SiteUsername = "ENTER USERNAME", .SitePassword = "ENTER PASSWORD", .SiteName = "SITE NAME"})
        Catch ex As Exception
        End Try
        Try
            If My.Settings.WebsiteURL3.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL3, .SiteUsername = My.Settings.UserName3, .SitePassword = My.Settings.Password3, .SiteName = My.Settings.WebsiteName3}) Else Sites.Add(New SiteSetting With {.SiteURL = "WEBSITE URL", .SiteUsername = "ENTER USERNAME", .SitePassword = "ENTER PASSWORD", .SiteName = "SITE NAME"})
        Catch ex As Exception
        End Try
        Try
            If My.Settings.WebsiteURL4.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL4, .SiteUsername = My.Settings.UserName4, .SitePassword = My.Settings.Password4, .SiteName = My.Settings.WebsiteName4}) Else Sites.Add(New SiteSetting With {.SiteURL = "WEBSITE URL", .SiteUsername = "ENTER USERNAME", .SitePassword = "ENTER PASSWORD", .SiteName = "SITE NAME"})
        Catch ex As Exception
        End Try
        Try
            If My.Settings.WebsiteURL5.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL5, .SiteUsername = My.Settings.UserName5, .SitePassword = My.Settings.Password5, .SiteName = My.Settings.WebsiteName5}) Else Sites.Add(New SiteSetting With {.SiteURL = "WEBSITE URL", .SiteUsername = "ENTER USERNAME", .SitePassword = "ENTER PASSWORD", .SiteName = "SITE NAME"})
        Catch ex As Exception
        End Try
        Try
            If My.Settings.WebsiteURL6.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL6, .SiteUsername = My.Settings.UserName6, .SitePassword = My.Settings.Password6, .SiteName = My.Settings.WebsiteName6}) Else Sites.Add(New SiteSetting With {.SiteURL = "WEBSITE URL", .SiteUsername = "ENTER USERNAME", .SitePassword = "ENTER PASSWORD", .SiteName = "SITE NAME"})
        Catch ex As Exception
        End Try
        Try
            If My.Settings.WebsiteURL7.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL7, .SiteUsername = My.Settings.UserName7, .SitePassword = My.Settings.Password7, .SiteName = My.Settings.WebsiteName7}) Else Sites.Add(New SiteSetting With {.SiteURL = "WEBSITE URL", .SiteUsername = "ENTER USERNAME", .SitePassword = "ENTER PASSWORD", .SiteName = "SITE NAME"})
        Catch ex As Exception
        End Try
        Try
            If My.Settings.WebsiteURL8.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL8, .SiteUsername = My.Settings.UserName8, .SitePassword = My.Settings.Password8, .SiteName = My.Settings.WebsiteName8}) Else Sites.Add(New SiteSetting With {.SiteURL = "WEBSITE URL", .SiteUsername = "ENTER USERNAME", .SitePassword = "ENTER PASSWORD", .SiteName = "SITE NAME"})
        Catch ex As Exception
        End Try
        Try
            If My.Settings.WebsiteURL9.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL9, .SiteUsername = My.Settings.UserName9, .SitePassword = My.Settings.Password9, .SiteName = My.Settings.WebsiteName9}) Else Sites.Add(New SiteSetting With {.SiteURL = "WEBSITE URL", .SiteUsername = "ENTER USERNAME", .SitePassword = "ENTER PASSWORD", .SiteName = "SITE NAME"})
        Catch ex As Exception
        End Try
        Try
            If My.Settings.WebsiteURL10.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL10, .SiteUsername = My.Settings.UserName10, .SitePassword = My.Settings.Password10, .SiteName = My.Settings.WebsiteName10}) Else Sites.Add(New SiteSetting With {.SiteURL = "WEBSITE URL", .SiteUsername = "ENTER USERNAME", .SitePassword = "ENTER PASSWORD", .SiteName = "SITE NAME"})
        Catch ex As Exception
        End Try
        '---populate combo
        cbx_website.Items.Clear()
        ' Placeholders show as "Add Site" and every other entry shows its URL.
        For Each s In Sites
            If s.SiteURL = "WEBSITE URL" Then cbx_website.Items.Add("Add Site") Else cbx_website.Items.Add(s.SiteURL)
        Next
        SelectedSite = 0
        ' The index was -1 after Clear, so setting it raises SelectedIndexChanged, which copies
        ' entry 0 into the text boxes.
        cbx_website.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' For each site the checks run in this order: HTTPS, non-empty name, unique name, then a login
    ''' call. The first failure exits, leaving SettingsValid False and SettingMsg naming that site.
    ''' Placeholders are skipped, so a list holding only placeholders passes.
    ''' </summary>
    Public Sub TestSettings()
        '---loop through sites, and test each one's settings
        SettingMsg = ""
        SettingsValid = False
        ' Names are kept comma-wrapped so a match is exact: after A and BB the text is ",A,BB,",
        ' and checking a later name B searches for ",B,", which is not found.
        Dim sitenames As String = ","
        For Each Site As SiteSetting In Sites
            '---only check if not 'blank'
            If Site.SiteURL <> "WEBSITE URL" Then
                '---webservice settings (enter url) 
                Try
                    Dim SvcMiveNix As New CS_Document.MiveNix.CS_Outlook2019()
                    SvcMiveNix.Url = Site.SiteURL & "/CS_Outlook2019.asmx"
                    If Not Site.SiteURL.ToLower.Contains("local") Then
                        If Not Site.SiteURL.ToLower.Contains("https://") Then '---must have https for security reasons
                            SettingMsg = Site.SiteURL & " - URL must use HTTPS"
                            SettingsValid = False
                            Exit Sub
                        End If
                    End If
                    '---check for unique site name
                    If Not (Site.SiteName.Length > 0) Then '--if no entry, requires unique one
                        SettingMsg = Site.SiteURL & " - Please Provide a Unique Name For Site"
                        SettingsValid = False
                        Exit Sub
                    End If
                    '---check if it already exists
                    Dim s1 As String = "," & Site.SiteName & ","
                    If sitenames.Contains(s1) Then
                        '--already exists
                        SettingMsg = Site.SiteURL & " - Please Provide a Unique Name For Site"
                        SettingsValid = False
                        Exit Sub
                    Else
                        sitenames = sitenames & Site.SiteName & ","
                    End If
                    '---user credentials (test user credentials validate(
                    Dim validated As Boolean
                    Dim Msg As String = ""

                    ' The login runs after the local checks, so a bad URL or name is reported
                    ' without calling the service. An exception from the call lands in the Catch
                    ' below and reports "Settings Not Valid".
                    validated = SvcMiveNix.ckUserLogin(Site.SiteUsername, Site.SitePassword, Msg)
                    If Not validated Then
                        SettingMsg = Site.SiteURL & " - User Credentials not valid"
                        SettingsValid = False
                        Exit Sub
                    End If
                Catch ex As Exception
                    '---some exception
                    SettingMsg = Site.SiteURL & " - Settings Not Valid"
                    SettingsValid = False
                    Exit Sub
                End Try
            End If
        Next
        ' Reached only when no site exited early.
        SettingsValid = True
        SettingMsg = "Site Settings Valid!"
    End Sub

    Private Sub cbx_website_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_website.SelectedIndexChanged
        ' Clearing the items raises this with no selection; the reselect that follows fills the boxes.
        If cbx_website.SelectedIndex < 0 Then Exit Sub
        ' This index matches Sites because every rebuild of the combo adds exactly one item per
        ' entry in list order.
        Dim S As SiteSetting = Sites(cbx_website.SelectedIndex)
        txtSiteURL.Text = S.SiteURL
        txtUsername.Text = S.SiteUsername
        txtPassword.Text = S.SitePassword
        txtSiteName.Text = S.SiteName
        '---if the site selected is 'add new'...show the textbox
        SelectedSite = cbx_website.SelectedIndex
        ' A placeholder clears the name box instead of showing "SITE NAME", so a new site starts
        ' with an empty name. The line after shows the remove button only for a real entry above
        ' index 0, so the first site cannot be removed from this form.
        If Sites(SelectedSite).SiteURL = "WEBSITE URL" Then NewSite = True : txtSiteName.Text = "" Else NewSite = False

        '--- if swtich to another (non-blank and not first) show remove site button
        If SelectedSite > 0 Then If Not Sites(SelectedSite).SiteURL = "WEBSITE URL" Then btnRemoveSite.Visible = True Else btnRemoveSite.Visible = False Else btnRemoveSite.Visible = False
    End Sub
    Private Sub txtUsername_LostFocus(sender As Object, e As EventArgs) Handles txtUsername.LostFocus
        ' Each box writes only its own field, into whichever entry SelectedSite points at; nothing
        ' here saves back to application settings.
        Sites(SelectedSite).SiteUsername = txtUsername.Text
    End Sub
    Private Sub txtPassword_LostFocus(sender As Object, e As EventArgs) Handles txtPassword.LostFocus
        Sites(SelectedSite).SitePassword = txtPassword.Text
    End Sub
    Private Sub txtSiteName_LostFocus(sender As Object, e As EventArgs) Handles txtSiteName.LostFocus
        Sites(SelectedSite).SiteName = txtSiteName.Text
    End Sub
    ''' <summary>
    ''' Rebuilding the combo makes the item text follow the new URL, or show "Add Site" if the
    ''' placeholder text is typed. Clearing raises the selection event with index -1, which the
    ''' handler ignores; restoring SelectedSite then refills all four boxes from Sites, so the other
    ''' fields show whatever their own LostFocus handlers last stored.
    ''' </summary>
    Private Sub txtSiteURL_LostFocus(sender As Object, e As EventArgs) Handles txtSiteURL.LostFocus
        '---if it already has a value, treat as overwrite
        Sites(SelectedSite).SiteURL = txtSiteURL.Text
        '---repopulate the combo
        cbx_website.Items.Clear()
        For Each s In Sites
            If s.SiteURL = "WEBSITE URL" Then cbx_website.Items.Add("Add Site") Else cbx_website.Items.Add(s.SiteURL)
        Next
        cbx_website.SelectedIndex = SelectedSite
    End Sub
    ''' <summary>
    ''' Entry 0 is never cleared. A removed entry stays in the list as a placeholder with empty user
    ''' name, password and name, so later entries keep their positions; the combo then returns to
    ''' entry 0, and the selection handler refills the boxes and hides the remove button.
    ''' </summary>
    Private Sub btnRemoveSite_Click(sender As Object, e As EventArgs) Handles btnRemoveSite.Click
        '--removing an existing site
        Dim sindex As Integer = SelectedSite
        If sindex > 0 Then
            Sites(sindex).SiteURL = "WEBSITE URL"
            Sites(sindex).SiteUsername = ""
            Sites(sindex).SitePassword = ""
            Sites(sindex).SiteName = ""
            '---repopulate the combo
            cbx_website.Items.Clear()
            For Each s In Sites
                If s.SiteURL = "WEBSITE URL" Then cbx_website.Items.Add("Add Site") Else cbx_website.Items.Add(s.SiteURL)
            Next
            cbx_website.SelectedIndex = 0
        End If
    End Sub
End Class
