''' <summary>
''' A settings form that tests and saves the site logins held by the UserSettings1 control into
''' numbered My.Settings entries, and also keeps a local show-closed flag. On load it clears the
''' status label and calls GetSettings, which has UserSettings1 load its sites and then reads the
''' string DefaultShowClosed setting. The Test and Save buttons both run TestSettings, which has
''' UserSettings1 validate itself and writes the outcome to StatusLabel. Saving happens only after
''' that check passes; SaveSettings then copies each site into its numbered slot and persists the
''' store. GetUpgradeSettings brings values forward from an earlier application version's settings.
''' </summary>
Public Class CS_Settings

    ''' <summary>
    ''' Set from the string setting DefaultShowClosed; only the exact text "True" gives True, so
    ''' "true" or an empty value gives False.
    ''' </summary>
    Dim DefaultShowClosed As Boolean = False

    Private Sub btnSettingReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingReturn.Click
        Me.Close()
    End Sub

    Private Sub CS_Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StatusLabel.Text = ""
        GetSettings()
    End Sub

    Public Sub GetSettings()

        ' UserSettings1 loads its site list before the flag is read.
        UserSettings1.LoadSites()

        Dim UserName As String = My.Settings.UserName
        If UserName IsNot Nothing Then
            If My.Settings.DefaultShowClosed = "True" Then
                DefaultShowClosed = True
            Else
                DefaultShowClosed = False
            End If
        End If

        ' This block sets the field again whatever the UserName check above found, so the final
        ' value depends only on the setting's text.
        If My.Settings.DefaultShowClosed = "True" Then
            DefaultShowClosed = True
        Else
            DefaultShowClosed = False
        End If

    End Sub

    Public Sub SaveSettings()
        Me.StatusLabel.Text = ""

        ' Counts sites in loop order so the nth site goes to the nth set of settings: 1 writes
        ' UserName and WebsiteURL, 2 writes UserName2 and WebsiteURL2, and so on.
        Dim SettingCount As Integer = 0

        For Each DBSetting As SiteSetting In UserSettings1.Sites

            Dim UserName As String = ""
            Dim Password As String = ""
            Dim url As String = ""
            Dim Name As String = ""

            SettingCount = SettingCount + 1

            UserName = DBSetting.SiteUsername
            Password = DBSetting.SitePassword
            url = DBSetting.SiteURL
            ' The display name falls back to the URL. With an empty SiteName and a URL of X,
            ' WebsiteName becomes X; a non-empty SiteName replaces it.
            Name = DBSetting.SiteURL
            If DBSetting.SiteName.Length > 0 Then
                Name = DBSetting.SiteName
            End If

            ' A site after the tenth matches no Case and is not stored. Numbered slots past the
            ' current site count are not written, so they keep their earlier values.
            Select Case SettingCount
                Case 1
                    My.Settings.UserName = UserName
                    My.Settings.Password = Password
                    My.Settings.WebsiteURL = url
                    My.Settings.WebsiteName = Name
                Case 2
                    My.Settings.UserName2 = UserName
                    My.Settings.Password2 = Password
                    My.Settings.WebsiteURL2 = url
                    My.Settings.WebsiteName2 = Name
                Case 3
                    My.Settings.UserName3 = UserName
                    My.Settings.Password3 = Password
                    My.Settings.WebsiteURL3 = url
                    My.Settings.WebsiteName3 = Name
                Case 4
                    My.Settings.UserName4 = UserName
                    My.Settings.Password4 = Password
                    My.Settings.WebsiteURL4 = url
                    My.Settings.WebsiteName4 = Name
                Case 5
                    My.Settings.UserName5 = UserName
                    My.Settings.Password5 = Password
                    My.Settings.WebsiteURL5 = url
                    My.Settings.WebsiteName5 = Name
                Case 6
                    My.Settings.UserName6 = UserName
                    My.Settings.Password6 = Password
                    My.Settings.WebsiteURL6 = url
                    My.Settings.WebsiteName6 = Name
                Case 7
                    My.Settings.UserName7 = UserName
                    My.Settings.Password7 = Password
                    My.Settings.WebsiteURL7 = url
                    My.Settings.WebsiteName7 = Name
                Case 8
                    My.Settings.UserName8 = UserName
                    My.Settings.Password8 = Password
                    My.Settings.WebsiteURL8 = url
                    My.Settings.WebsiteName8 = Name
                Case 9
                    My.Settings.UserName9 = UserName
                    My.Settings.Password9 = Password
                    My.Settings.WebsiteURL9 = url
                    My.Settings.WebsiteName9 = Name
                Case 10
                    My.Settings.UserName10 = UserName
                    My.Settings.Password10 = Password
                    My.Settings.WebsiteURL10 = url
                    My.Settings.WebsiteName10 = Name
            End Select
        Next

        ' Writes the changed values to the user settings store; without this call they last only
        ' for the running session.
        My.Settings.Save()

    End Sub

    Public Function TestSettings() As Boolean

        Me.StatusLabel.Text = ""

        UserSettings1.TestSettings()

        ' On failure the message from UserSettings1 is shown and the button states are left
        ' unchanged.
        If UserSettings1.SettingsValid = False Then
            Me.StatusLabel.Text = UserSettings1.SettingMsg
            Return False
        Else
            Me.StatusLabel.Text = "Settings Valid!"
            ' The return and save buttons are enabled only after a successful test.
            btnSettingReturn.Enabled = True
            Me.btnSaveSettings.Enabled = True
            Return True
        End If

    End Function


    Private Sub btnSaveSettings_Click(sender As Object, e As EventArgs) Handles btnSaveSettings.Click

        'Get current username and password 
        'Get the website URL too


        If TestSettings() = True Then
            SaveSettings()
            ' Replaces the "Settings Valid!" text that TestSettings wrote.
            Me.StatusLabel.Text = "Settings Saved"
        Else
            Me.StatusLabel.Text = "Save Failed - Site Settings Not Valid"
        End If

        ' Shows whichever status text the branch above left.
        MsgBox(Me.StatusLabel.Text)

    End Sub


    Public Sub GetUpgradeSettings()

        Try

            ' Copies the user's setting values from the previous application version before they
            ' are read below.
            My.Settings.Upgrade()

            Dim UserName As String = My.Settings.UserName
            If UserName IsNot Nothing Then
                ' The flag is read and the store saved only when a non-empty UserName came
                ' through.
                If UserName.Length > 0 Then

                    If My.Settings.DefaultShowClosed IsNot Nothing Then
                        If My.Settings.DefaultShowClosed = "True" Then
                            DefaultShowClosed = True
                        Else
                            DefaultShowClosed = False
                        End If
                    End If

                    My.Settings.Save()

                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnTestSettings_Click(sender As Object, e As EventArgs) Handles btnTestSettings.Click

        ' Runs the same check as Save, but never writes settings.
        TestSettings()
        MsgBox(Me.StatusLabel.Text)
    End Sub
End Class
