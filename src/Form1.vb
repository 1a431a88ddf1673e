' Drives a desktop window that uploads one or more local files to a web service as documents
' attached to a selected file or transaction. At start-up, paths from the command line go into the
' FilesDS queue. GetSettings then picks a site and copies its credentials into the Username,
' Password and WSUrl fields that every service call reads, and TestSettings checks them. ShowPanel
' switches between the settings, file list, attachment options and publish summary panels, and
' reloads tasks and parties when the selected file changed. Publish sends the current file with
' the chosen template, task, access list and flags, then marks it done so btnNextDoc can move on
' through the queue.
Option Explicit On
Imports System.IO
Imports CS_Document.MiveNix
Public Class Form1
    ''' <summary>
    ''' Default temp folder; GetSettings replaces it with the saved TempDir setting.
    ''' </summary>
    Dim TempDir As String = "C:\CS_Temp"
    Dim Username As String
    Dim WSUrl As String
    Dim Password As String
    Dim PublishCategory As String
    ''' <summary>
    ''' Set True only by TestSettings, after the credentials pass and the temp folder exists;
    ''' Form1_Load and LoadFile open the file list only while it is True.
    ''' </summary>
    Dim WSSettingsValid As Boolean = False
    ''' <summary>
    ''' Caches a successful login for the session, so each service method calls ckUserLogin only
    ''' until one check succeeds; a failed check leaves it False and the calling method stops.
    ''' </summary>
    Dim UserValidated As Boolean = False
    ''' <summary>
    ''' File list from GetFileList; GetClosings returns early while it holds rows, and the search
    ''' box filters its first table in place.
    ''' </summary>
    Dim MyFiles As DataSet
    Dim TaskList As DataSet
    Dim DocumentTemplates As DataSet
    Dim ClosingParties As DataSet
    Dim AttachementCnt As Integer = 0
    ''' <summary>
    ''' Set by SetClosing; the next ShowPanel call reloads tasks and parties for Sel_closing_id and
    ''' then clears it.
    ''' </summary>
    Dim SelectedClosingChanged As Boolean
    Dim PrevPanel As String
    Dim CurrentPanel As String = "Closing"
    Dim InternalUsers As String = ""
    Dim DefaultShowClosed As Boolean = False
    Dim Sel_closing_id As Integer
    ''' <summary>
    ''' Holds "NotSelected" until GetSettings resolves a site, and an empty string after the picker
    ''' means no site was chosen. While it is non-empty, a failed TestSettings closes the form
    ''' instead of showing the settings panel.
    ''' </summary>
    Public SetWebsite As String = "NotSelected"
    Dim File_PDF As String = ""
    ''' <summary>
    ''' Full path of the file being published; an empty value means none is chosen yet, which makes
    ''' LoadFile prompt for one.
    ''' </summary>
    Dim PublishFile As String = ""
    Dim PublishFileNbr As String = ""
    Dim PublishDocument As String = ""
    Dim extension As String
    ''' <summary>
    ''' Queue of files to publish, one row per path, with Published "N" until Publish or btnNextDoc
    ''' sets it to "Y".
    ''' </summary>
    Dim FilesDS As PublishDocs = New PublishDocs
    ''' <summary>
    ''' Advanced by btnNextDoc before it looks for a queue row whose FileId matches.
    ''' </summary>
    Dim CurDoc As Integer = 1000
    ''' <summary>
    ''' Starts at 1 and rises by one per queued file, so a value above 1 means at least one file was
    ''' queued. The first queued path becomes PublishFile only while it is still 1.
    ''' </summary>
    Dim DocCnt As Integer = 1
    Dim PublishCnt As Integer = 1
    Public SplashScreen1 As New SplashScreen1
    Public Timer_Splash As New System.Timers.Timer
    ''' <summary>
    ''' Set when the file list panel's own file prompt ended with no file, so later visits to that
    ''' panel don't prompt again; btnSettingReturn clears it.
    ''' </summary>
    Public LoadCancel As Boolean = False

    Public Sub New()
        ' Forces TLS 1.2 for the process before any HTTPS request to the service is made.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
        ' The splash is shown and given one second to paint before the form's controls are built;
        ' ShowPanel and CloseSplash close it later.
        Me.SplashScreen1.Show()
        Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        InitializeComponent()
        StartPosition = FormStartPosition.CenterScreen
    End Sub

    ''' <summary>
    ''' Loads the file list for the current search text and show-closed box into MyFiles and binds
    ''' it to DG_FileList.
    ''' </summary>
    Public Sub GetClosings()
        Try
            Try

                ' A list that already has rows is reused, so the repeated calls from Form1_Load,
                ' LoadFile and the save button don't refetch it. If the check itself throws, the
                ' fetch goes ahead.
                If MyFiles IsNot Nothing Then
                    If MyFiles.Tables(0).Rows.Count > 0 Then
                        Exit Sub
                    End If
                End If
            Catch ex As Exception

            End Try

            Dim SvcMiveNix As New CS_Outlook2019
            SvcMiveNix.Url = WSUrl & "/CS_Outlook2019.asmx"

            ' Login guard shared by the service methods: after the first successful ckUserLogin in
            ' a session, later calls skip the login. On failure the status bar says so and nothing
            ' is loaded.
            If UserValidated = False Then
                Dim CcvUser As Boolean
                Dim errMsg As String = ""
                CcvUser = SvcMiveNix.ckUserLogin(Username, Password, errMsg)
                If CcvUser = False Then
                    ToolStripStatusLabel1.Text = "User Credentials not valid"
                    UserValidated = False
                    Exit Sub
                Else
                    UserValidated = True
                End If
            End If
            Dim ErrNbr As Integer = -1
            Dim ErrDsc As String = ""
            Dim Sel_FileNbr As String = ""
            Dim SearchShowClosed As String = "N"
            ' The trimmed search text goes to the server as a file-number filter, and empty text
            ' asks for every file. Closed files are included only when the box is checked ("Y").
            If txtSearch.Text.Length > 0 Then
                Sel_FileNbr = Trim(txtSearch.Text)
            End If
            If cbShowClosed.Checked = True Then SearchShowClosed = "Y"
            SvcMiveNix.GetFileList(Username, Password, Sel_FileNbr, SearchShowClosed, ErrNbr, ErrDsc, MyFiles)
            ' Columns come from the designer, so the grid shows only the mapped fields of the
            ' returned table.
            DG_FileList.AutoGenerateColumns = False
            DG_FileList.DataSource = MyFiles.Tables(0)


            ' Nothing is preselected, so the user must click a row, which fires SetClosing.
            DG_FileList.ClearSelection()
        Catch ex As Exception
            ' Any exception from the login, the call or the binding ends up here; the search box
            ' is still made visible afterwards.
            ToolStripStatusLabel1.Text = "An Error Occured Obtaining Transactions/Files"
        End Try
        txtSearch.Visible = True

    End Sub
    ''' <summary>
    ''' Loads the templates only once: a dropdown that already has items is left as it is.
    ''' </summary>
    Public Sub GetDocumentTemplates()
        Try
            If dd_DocTemplate.Items.Count > 0 Then
                Exit Sub
            End If
            Dim SvcMiveNix As New CS_Outlook2019
            SvcMiveNix.Url = WSUrl & "/CS_Outlook2019.asmx"
            Dim SBC As Boolean
            Dim ErrNbr As Integer = -1
            Dim ErrDsc As String = ""
            If UserValidated = False Then
                Dim CcvUser As Boolean
                Dim errMsg As String = ""
                CcvUser = SvcMiveNix.ckUserLogin(Username, Password, errMsg)
                If CcvUser = False Then
                    ToolStripStatusLabel1.Text = "User Credentials not valid"
                    UserValidated = False
                    Exit Sub
                Else
                    UserValidated = True
                End If
            End If

            ' The placeholder row below is added before the result flag is read, and only a True
            ' result binds the table to the dropdown.
            SBC = SvcMiveNix.GetDocumentTemplates(Username, Password, ErrNbr, ErrDsc, DocumentTemplates)

            'Add the empty selection record to the template data table 
            Dim newDr As DataRow = DocumentTemplates.Tables(0).NewRow()
            ' The placeholder uses id 0, which the rest of the form treats as no template; Publish
            ' then sends 0. It is appended last, so it is selected by value rather than by
            ' position.
            newDr("Document_Template_Id") = 0
            newDr("DocumentTemplate") = "Select Document Template"
            DocumentTemplates.Tables(0).Rows.Add(newDr)

            If SBC = True Then

                dd_DocTemplate.DataSource = DocumentTemplates.Tables(0)
                dd_DocTemplate.SelectedValue = 0
            End If

        Catch ex As Exception
            ToolStripStatusLabel1.Text = "An Error Occured Obtaining Document Templates"
        End Try
    End Sub
    ''' <summary>
    ''' Builds the publish panel summary from the attachment choices. For title Deed, one party
    ''' checked, template Warranty, notify on and a .docx without PDF conversion, the text is Deed,
    ''' a blank line, then SECURED, Template: Warranty, Sending Notification Email and Publishing as
    ''' .docx, one per line.
    ''' </summary>
    Public Sub SetPublishInfo()
        lblPublishInfo.Text = lblSelectedFile.Text
        Dim DocInfo As String = ""
        lblPublishDocs.Text = ""

        DocInfo += txtAttachTitle1.Text & vbCrLf
        Dim i As Integer
        ' Any checked party turns Secured on before the summary is written, matching what
        ' SetSecurity does on the attachment panel.
        For i = 0 To cbDocAccess1.Items.Count - 1
            If cbDocAccess1.GetItemChecked(i) Then
                cbAttachSecure.Checked = True
                Exit For
            End If

        Next
        If cbAttachSecure.Checked = True Then
            DocInfo += vbCrLf & "   SECURED"
        Else
            DocInfo += vbCrLf & "   NOT SECURED"
        End If
        ' Values above 0 are real templates or tasks; 0 is the placeholder row each list carries.
        If dd_DocTemplate.SelectedValue > 0 Then
            DocInfo += vbCrLf + "   Template: " & dd_DocTemplate.Text
        End If
        If cbCompleteTask1.SelectedValue > 0 Then
            DocInfo += vbCrLf + "   Complete: " & cbCompleteTask1.Text
        End If
        If cbNotify1.Checked = True Then
            DocInfo += vbCrLf & "   Sending Notification Email "
        End If
        If cbConvertPDF.Checked = True Then
            DocInfo += vbCrLf & "   Publishing as PDF "
        Else
            DocInfo += vbCrLf & "   Publishing as " & extension
        End If
        lblPublishDocs.Visible = False
        lbDP.Visible = False
        If DocInfo.Length > 0 Then
            lblPublishDocs.Text += DocInfo
            lblPublishDocs.Visible = True
            lbDP.Visible = True
        End If
        ' A file moved or deleted since it was picked disables both Confirm and Back, so Publish
        ' is not started from this panel for a missing path.
        If File.Exists(PublishFile) = False Then
            lblPublishResults.Text = "Unable to find publish document.  Check to verify the file has not been renamed or deleted."
            lblPublishResults.ForeColor = Color.Red
            ToolStripStatusLabel1.Text = "Document Error - Unable to find publish document."
            btnConfirmPublish.Enabled = False
            btnPublishBack.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' All four panels share the origin and are hidden first, so afterwards one panel is visible. A
    ''' name that matches no case, such as "None" from LoadFile, leaves them all hidden.
    ''' </summary>
    Public Sub ShowPanel(ByVal PName As String)
        PanelAttachements.Location = New Point(0, 0)
        PanelSelectClosing.Location = New Point(0, 0)
        PanelPublish.Location = New Point(0, 0)
        PanelSettings.Location = New Point(0, 0)
        PanelSelectClosing.Visible = False
        PanelSettings.Visible = False
        PanelPublish.Visible = False
        PanelAttachements.Visible = False
        ' Tasks and parties are refetched here, not on the grid click, and only when the selected
        ' file changed; the task pick is reset to the placeholder.
        If SelectedClosingChanged = True Then
            GetTaskList(Sel_closing_id)
            GetClosingParties(Sel_closing_id)
            SelectedClosingChanged = False
            cbCompleteTask1.SelectedValue = 0
        End If
        CurrentPanel = PName
        ' Enter has no default button unless the chosen panel sets one.
        Me.AcceptButton = Nothing
        Select Case PName
            Case "Publish"
                SetPublishInfo()
                PanelPublish.Visible = True
            Case "Settings"
                PanelSettings.Visible = True
                txtWebsiteURL.Focus()
                Me.AcceptButton = btnTestSettings
            Case "Closings"
                ' Opening the file list with no file loaded asks for one through LoadFile; if that
                ' still leaves no file, LoadCancel stops later visits from asking again.
                If PublishFile.Length = 0 And LoadCancel = False Then
                    LoadFile()
                    If PublishFile.Length = 0 Then
                        LoadCancel = True
                    End If
                End If
                PanelSelectClosing.Visible = True
                txtSearch.Focus()
                Me.AcceptButton = btnSearch
            Case "Attachment1"
                ' Stretches the attachment panel down to the form's bottom edge.
                PanelAttachements.Height = Me.Height - PanelAttachements.Top
                PanelAttachements.Visible = True
                dd_DocTemplate.Focus()


        End Select

        ' The splash is closed on every panel change; the Try absorbs the error when it is already
        ' closed or disposed.
        Try
            SplashScreen1.Close()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Binds the parties of a file to the access check list, shown by Name2 with UserId as the
    ''' value, and gathers the internal users.
    ''' </summary>
    Public Sub GetClosingParties(ByVal Closing_id As Integer)
        Try
            Dim SvcMiveNix As New CS_Outlook2019
            SvcMiveNix.Url = WSUrl & "/CS_Outlook2019.asmx"
            If UserValidated = False Then
                Dim CcvUser As Boolean
                Dim errMsg As String = ""
                CcvUser = SvcMiveNix.ckUserLogin(Username, Password, errMsg)
                If CcvUser = False Then
                    ToolStripStatusLabel1.Text = "User Credentials not valid"
                    UserValidated = False
                    Exit Sub
                Else
                    UserValidated = True
                End If
            End If
            Dim SBC As Boolean
            Dim ErrNbr As Integer = -1
            Dim ErrDsc As String = ""
            SBC = SvcMiveNix.GetClosingParties(Username, Password, Closing_id, ErrNbr, ErrDsc, ClosingParties)
            If SBC = True Then
                cbDocAccess1.DataSource = ClosingParties.Tables(0)
                cbDocAccess1.DisplayMember = "Name2"
                cbDocAccess1.ValueMember = "UserId"

                ' Rebuilt from empty on each call as a comma list of the Userid values whose
                ' InternalRole is True: rows 12 (internal), 15 and 20 (internal) give "12,20".
                InternalUsers = ""
                For Each dRow As DataRow In ClosingParties.Tables(0).Rows
                    If dRow("InternalRole") = True Then

                        If InternalUsers.Length = 0 Then
                            InternalUsers = dRow("Userid")
                        Else
                            InternalUsers += "," & dRow("Userid")
                        End If
                    End If
                Next

            Else
                MsgBox("error returning party list")
            End If

        Catch ex As Exception
            ToolStripStatusLabel1.Text = "An Error Occured Obtaining Parties"
        End Try
    End Sub
    ''' <summary>
    ''' Loads the file's tasks into the task dropdown, appends a "No Task Selected" row with id 0
    ''' and selects it when the call succeeds.
    ''' </summary>
    Public Sub GetTaskList(ByVal Closing_id As Integer)
        Try
            Dim SvcMiveNix As New CS_Outlook2019
            SvcMiveNix.Url = WSUrl & "/CS_Outlook2019.asmx"
            If UserValidated = False Then
                Dim CcvUser As Boolean
                Dim errMsg As String = ""
                CcvUser = SvcMiveNix.ckUserLogin(Username, Password, errMsg)
                If CcvUser = False Then
                    ToolStripStatusLabel1.Text = "User Credentials not valid"
                    UserValidated = False
                    Exit Sub
                Else
                    UserValidated = True
                End If
            End If
            Dim SBC As Boolean
            Dim ErrNbr As Integer = -1
            Dim ErrDsc As String = ""
            SBC = SvcMiveNix.GetCompleteTasks(Username, Password, Closing_id, ErrNbr, ErrDsc, TaskList)
            'Add the No Task record to the task data table 
            Dim newDr As DataRow = TaskList.Tables(0).NewRow()
            newDr("Closing_Event_id") = 0
            newDr("Title") = "No Task Selected"
            TaskList.Tables(0).Rows.Add(newDr)
            If SBC = True Then
                Me.cbCompleteTask1.DataSource = TaskList.Tables(0)
                cbCompleteTask1.SelectedValue = 0
            End If

        Catch ex As Exception
            ToolStripStatusLabel1.Text = "An Error Occured Obtaining File Tasks"
        End Try
    End Sub
    ''' <summary>
    ''' Decides which configured site to use, fills the credential boxes and fields from it, shows
    ''' the buttons tied to settings, and ends by running TestSettings. It returns False when the
    ''' settings panel is shown for missing sites or when no site is picked.
    ''' </summary>
    Public Function GetSettings(Optional ByVal ShowLoadFile As Boolean = False) As Boolean
        Dim WebsiteCount As Integer = 1
        Try
            If My.Settings.WebsiteURL2.Length > 0 Then
                If My.Settings.WebsiteURL2.ToLower.Contains("https://") = True Then WebsiteCount += 1
            End If
            If My.Settings.WebsiteURL3.Length > 0 Then
                If My.Settings.WebsiteURL3.ToLower.Contains("https://") = True Then WebsiteCount += 1
            End If
            If My.Settings.WebsiteURL4.Length > 0 Then
                If My.Settings.WebsiteURL4.ToLower.Contains("https://") = True Then WebsiteCount += 1
            End If
            If My.Settings.WebsiteURL5.Length > 0 Then
                If My.Settings.WebsiteURL5.ToLower.Contains("https://") = True Then WebsiteCount += 1
            End If
            If My.Settings.WebsiteURL6.Length > 0 Then
                If My.Settings.WebsiteURL6.ToLower.Contains("https://") = True Then WebsiteCount += 1
            End If
            If My.Settings.WebsiteURL7.Length > 0 Then
                If My.Settings.WebsiteURL7.ToLower.Contains("https://") = True Then WebsiteCount += 1
            End If
            If My.Settings.WebsiteURL8.Length > 0 Then
                If My.Settings.WebsiteURL8.ToLower.Contains("https://") = True Then WebsiteCount += 1
            End If
            If My.Settings.WebsiteURL9.Length > 0 Then
                If My.Settings.WebsiteURL9.ToLower.Contains("https://") = True Then WebsiteCount += 1
            End If
            If My.Settings.WebsiteURL10.Length > 0 Then
                If My.Settings.WebsiteURL10.ToLower.Contains("https://") = True Then WebsiteCount += 1
            End If
        Catch ex As Exception

        End Try

        If WebsiteCount = 0 Then
            ' Shows the settings panel with default choices and a default temp folder, and loads
            ' nothing.
            ShowPanel("Settings")
            cb_UseFileName.Checked = False
            cbSettingShowClosed.Text = "Checked (Show Closed)"
            If txtTempDir.Text.Length = 0 Then txtTempDir.Text = "C:\CS_Temp"

            txtWebsiteURL.Focus()
            Return False
        End If

        ' With more than one site the user picks one, once per session, because SetWebsite keeps
        ' the choice. An empty pick closes the form and ends the application.
        If WebsiteCount > 1 And SetWebsite = "NotSelected" Then
            CloseSplash()
            Dim SelWS As New Select_Website
            SelWS.ShowDialog()
            SetWebsite = SelWS.SelectedSite
            If SetWebsite = "" Then
                Me.Close()
                GetSettings = False
                Application.Exit()
                Exit Function
            End If
        End If
        If WebsiteCount = 1 Then
            SetWebsite = My.Settings.WebsiteURL.ToString
        End If
        If WebsiteCount >= 1 Then
            btnAdditionalSites.Visible = True
        End If
        Dim ReturnValid = True
        Try
            ' Choosing an alternate site hides the Settings button, so only the primary site's
            ' settings can be edited here.
            If SetWebsite <> My.Settings.WebsiteURL And SetWebsite.Length > 0 Then
                btnSettings.Visible = False
            End If
        Catch ex As Exception

        End Try

        ' A chosen site loads its own credentials through SetSite. When the boxes still hold the
        ' literal USERNAME and PASSWORD, GetUpgradeSettings runs first.
        If SetWebsite.Length > 0 Then
            Try
                If txtUsername.Text = "USERNAME" And txtPassword.Text = "PASSWORD" Then
                    GetUpgradeSettings()
                End If
            Catch ex As Exception

            End Try
            SetSite(SetWebsite)

        Else
            ' With no site chosen, the boxes get the primary slot's saved values.
            If My.Settings.UserName IsNot Nothing Then
                txtUsername.Text = My.Settings.UserName
                txtPassword.Text = My.Settings.Password
                txtWebsiteURL.Text = My.Settings.WebsiteURL
            End If
            Try
                If txtUsername.Text = "USERNAME" And txtPassword.Text = "PASSWORD" Then
                    GetUpgradeSettings()
                End If
            Catch ex As Exception

            End Try
        End If
        ' Only a saved user name of sysadmin, in any letter case, shows the erase button.
        If My.Settings.UserName.ToLower = "sysadmin" Then

            btnEraseSettings.Visible = True
        End If

        txtTempDir.Text = My.Settings.TempDir
        ' The show-closed option is stored as the strings "True" and "False", so it is compared as
        ' text.
        If My.Settings.DefaultShowClosed = "True" Then
            DefaultShowClosed = True
        Else
            DefaultShowClosed = False
        End If
        Try
            cb_UseFileName.Checked = My.Settings.UseFileName
        Catch ex As Exception

        End Try

        If DefaultShowClosed = True Then
            cbSettingShowClosed.Text = "Checked (Show Closed)"
        Else
            cbSettingShowClosed.Text = "Not Checked"
        End If
        If txtTempDir.Text.Length = 0 Then txtTempDir.Text = "C:\CS_Temp"
        ' These fields, not the boxes, are what every service method reads, so they must be set
        ' before any of those methods runs.
        Username = txtUsername.Text
        Password = txtPassword.Text
        WSUrl = txtWebsiteURL.Text
        TempDir = My.Settings.TempDir
        If My.Settings.DefaultShowClosed = "True" Then
            DefaultShowClosed = True
        Else
            DefaultShowClosed = False
        End If
        If DefaultShowClosed = True Then
            cbSettingShowClosed.SelectedValue = "Checked (Show Closed)"
        Else
            cbSettingShowClosed.SelectedValue = "Not Checked"
        End If

        ' TestSettings sets WSSettingsValid and UserValidated from the box values; the value
        ' returned here does not depend on its result.
        TestSettings()

        Return ReturnValid
    End Function
    ''' <summary>
    ''' Reads stored values through the settings library's Upgrade call. When they hold a non-empty
    ''' user name, they are copied into the boxes and options and saved, so later starts find them
    ''' directly. Any failure is ignored.
    ''' </summary>
    Public Sub GetUpgradeSettings()

        Try
            My.Settings.Upgrade()
            If My.Settings.UserName IsNot Nothing Then
                If My.Settings.UserName.Length > 0 Then
                    txtUsername.Text = My.Settings.UserName
                    txtPassword.Text = My.Settings.Password
                    If My.Settings.WebsiteURL IsNot Nothing Then txtWebsiteURL.Text = My.Settings.WebsiteURL
                    If My.Settings.TempDir IsNot Nothing Then txtTempDir.Text = My.Settings.TempDir
                    If My.Settings.DefaultShowClosed IsNot Nothing Then
                        If My.Settings.DefaultShowClosed = "True" Then
                            DefaultShowClosed = True
                        Else
                            DefaultShowClosed = False
                        End If
                        If DefaultShowClosed = True Then
                            cbSettingShowClosed.Text = "Checked (Show Closed)"
                        Else
                            cbSettingShowClosed.Text = "Not Checked"
                        End If

                    End If
                    Try
                        cb_UseFileName.Checked = My.Settings.UseFileName
                    Catch ex As Exception

                    End Try

                    My.Settings.Save()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Writes the boxes into the primary site slot only, then copies the show-closed option to the
    ''' file list box. That refetches the list through its handler when the value changes.
    ''' </summary>
    Public Sub SaveSettings()
        My.Settings.UserName = txtUsername.Text
        My.Settings.Password = txtPassword.Text
        My.Settings.WebsiteURL = txtWebsiteURL.Text
        My.Settings.TempDir = txtTempDir.Text
        My.Settings.UseFileName = cb_UseFileName.Checked
        If cbSettingShowClosed.Text = "Checked (Show Closed)" Then
            My.Settings.DefaultShowClosed = "True"
            DefaultShowClosed = True
        Else
            My.Settings.DefaultShowClosed = "False"
            DefaultShowClosed = False
        End If

        My.Settings.Save()
        cbShowClosed.Checked = DefaultShowClosed
    End Sub
    ''' <summary>
    ''' Copies into the boxes the credentials of the first slot, from the primary slot through slot
    ''' 10, whose address equals SiteURL. Each slot has its own Try, so a slot whose setting is
    ''' missing is skipped rather than ending the search. No match leaves the boxes as they were.
    ''' </summary>
    Public Sub SetSite(ByVal SiteURL As String)
        Try
            If My.Settings.WebsiteURL.Length > 0 Then
                If My.Settings.WebsiteURL = SiteURL Then
                    txtUsername.Text = My.Settings.UserName
                    txtPassword.Text = My.Settings.Password
                    txtWebsiteURL.Text = My.Settings.WebsiteURL
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL2.Length > 0 Then
                If My.Settings.WebsiteURL2 = SiteURL Then
                    txtUsername.Text = My.Settings.UserName2
                    txtPassword.Text = My.Settings.Password2
                    txtWebsiteURL.Text = My.Settings.WebsiteURL2

                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL3.Length > 0 Then
                If My.Settings.WebsiteURL3 = SiteURL Then
                    txtUsername.Text = My.Settings.UserName3
                    txtPassword.Text = My.Settings.Password3
                    txtWebsiteURL.Text = My.Settings.WebsiteURL3

                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL4.Length > 0 Then
                If My.Settings.WebsiteURL4 = SiteURL Then
                    txtUsername.Text = My.Settings.UserName4
                    txtPassword.Text = My.Settings.Password4
                    txtWebsiteURL.Text = My.Settings.WebsiteURL4

                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL5.Length > 0 Then
                If My.Settings.WebsiteURL5 = SiteURL Then
                    txtUsername.Text = My.Settings.UserName5
                    txtPassword.Text = My.Settings.Password5
                    txtWebsiteURL.Text = My.Settings.WebsiteURL5

                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL6.Length > 0 Then
                If My.Settings.WebsiteURL6 = SiteURL Then
                    txtUsername.Text = My.Settings.UserName6
                    txtPassword.Text = My.Settings.Password6
                    txtWebsiteURL.Text = My.Settings.WebsiteURL6

                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL7.Length > 0 Then
                If My.Settings.WebsiteURL7 = SiteURL Then
                    txtUsername.Text = My.Settings.UserName7
                    txtPassword.Text = My.Settings.Password7
                    txtWebsiteURL.Text = My.Settings.WebsiteURL7

                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL8.Length > 0 Then
                If My.Settings.WebsiteURL8 = SiteURL Then
                    txtUsername.Text = My.Settings.UserName8
                    txtPassword.Text = My.Settings.Password8
                    txtWebsiteURL.Text = My.Settings.WebsiteURL8

                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL9.Length > 0 Then
                If My.Settings.WebsiteURL9 = SiteURL Then
                    txtUsername.Text = My.Settings.UserName9
                    txtPassword.Text = My.Settings.Password9
                    txtWebsiteURL.Text = My.Settings.WebsiteURL9

                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL10.Length > 0 Then
                If My.Settings.WebsiteURL10 = SiteURL Then
                    txtUsername.Text = My.Settings.UserName10
                    txtPassword.Text = My.Settings.Password10
                    txtWebsiteURL.Text = My.Settings.WebsiteURL10

                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Checks the address, then the credentials, then the temp folder, all from the boxes, and
    ''' stops at the first failure. Only a full pass sets WSSettingsValid and enables Return,
    ''' Confirm and Save.
    ''' </summary>
    Public Sub TestSettings()
        lblSettingMsg.Text = ""
        lblSettingMsg.ForeColor = Color.Black
        Try

            Dim SvcMiveNix As New CS_Outlook2019
            SvcMiveNix.Url = txtWebsiteURL.Text & "/CS_Outlook2019.asmx"
            If txtWebsiteURL.Text.ToLower.Contains("local") = False Then
                If txtWebsiteURL.Text.ToLower.Contains("https://") = False Then
                    lblSettingMsg.Text = "Website URL must using HTTPS"
                    lblSettingMsg.ForeColor = Color.Red
                    ShowPanel("Settings")
                    Exit Sub
                End If
            End If
            Dim CcvUser As Boolean
            Dim errMsg As String = ""
            ' The box values are used, so settings can be tested before they are saved or copied
            ' into the fields.
            CcvUser = SvcMiveNix.ckUserLogin(txtUsername.Text, txtPassword.Text, errMsg)


            If CcvUser = False Then

                lblSettingMsg.Text = "User Credentials (username or password) not valid."
                lblSettingMsg.ForeColor = Color.Red
                btnSettingReturn.Enabled = False
                UserValidated = False
                ShowPanel("Settings")
                Exit Sub
            Else
                UserValidated = True
            End If


        Catch ex As Exception
            ' An exception, such as an unreachable address, disables publishing. The form then
            ' closes if a site was already chosen; otherwise the settings panel is shown.
            btnConfirmPublish.Enabled = False
            lblSettingMsg.Text = "Settings Not Valid."
            lblSettingMsg.ForeColor = Color.Red
            btnSettingReturn.Enabled = False
            If SetWebsite.Length > 0 Then
                MsgBox(lblSettingMsg.Text)
                Me.Close()
            Else
                ShowPanel("Settings")
            End If
            Exit Sub
        End Try

        Try
            ' The temp folder is created if it is absent and then checked again, so a path that
            ' cannot be created fails the same way as one that throws.
            If Directory.Exists(txtTempDir.Text) = False Then
                Directory.CreateDirectory(txtTempDir.Text)
            End If
            If Directory.Exists(txtTempDir.Text) = False Then

                lblSettingMsg.Text = "Temp directory not valid."
                lblSettingMsg.ForeColor = Color.Red
                btnSettingReturn.Enabled = False
                If SetWebsite.Length > 0 Then
                    MsgBox(lblSettingMsg.Text)
                    Me.Close()
                Else
                    ShowPanel("Settings")
                End If
                btnConfirmPublish.Enabled = False
                Exit Sub
            End If
        Catch ex As Exception
            lblSettingMsg.Text = "Temp directory not valid."
            lblSettingMsg.ForeColor = Color.Red
            btnSettingReturn.Enabled = False
            If SetWebsite.Length > 0 Then
                MsgBox(lblSettingMsg.Text)
                Me.Close()
            Else
                ShowPanel("Settings")
            End If
            btnConfirmPublish.Enabled = False
            Exit Sub
        End Try

        WSSettingsValid = True
        lblSettingMsg.Text = "Settings Valid!"
        lblSettingMsg.ForeColor = Color.Green
        btnSettingReturn.Enabled = True
        btnConfirmPublish.Enabled = True
        btnSaveSettings.Enabled = True


    End Sub

    Private Sub btnTestSettings_Click(sender As Object, e As EventArgs) Handles btnTestSettings.Click
        TestSettings()
    End Sub


    ''' <summary>
    ''' Saves, then reruns the whole load: GetSettings copies and tests again, then templates and
    ''' the file list load unless already held.
    ''' </summary>
    Private Sub btnSaveSettings_Click(sender As Object, e As EventArgs) Handles btnSaveSettings.Click
        SaveSettings()
        GetSettings()
        GetDocumentTemplates()
        GetClosings()
        ToolStripStatusLabel1.Text = PublishFile
        lblPublishFile.Text = PublishFile
    End Sub

    Private Sub btnSettingReturn_Click(sender As Object, e As EventArgs) Handles btnSettingReturn.Click

        ' Clearing LoadCancel lets LoadFile prompt for a file again before the file list is shown.
        LoadCancel = False

        LoadFile()
        ShowPanel("Closings")

    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        ' The filter runs on the rows already loaded. Brackets, * and % are put in brackets so they
        ' match as plain text, and single quotes are doubled so they stay inside the RowFilter
        ' literal, for example O'Neil becomes 'O''Neil'. There is nothing to filter while no list
        ' has come back.
        If MyFiles Is Nothing Then Exit Sub
        MyFiles.Tables(0).DefaultView.RowFilter = "PrimaryDisplay like '%" & System.Text.RegularExpressions.Regex.Replace(Trim(txtSearch.Text), "[\[\]*%]", "[$0]").Replace("'", "''") & "%'"

        ' The grid is rebound to the filtered view so only matching rows show. Setting the box
        ' from code, as Form1_Load does with PublishFileNbr, filters the same way.
        DG_FileList.ClearSelection()
        DG_FileList.DataSource = MyFiles.Tables(0).DefaultView
    End Sub

    Private Sub DG_FileList_Click(sender As Object, e As EventArgs) Handles DG_FileList.Click
        SetClosing()

    End Sub
    ''' <summary>
    ''' Takes the closing id from the first cell and the display text from the second cell of the
    ''' single selected row. Tasks load now; parties wait for the next ShowPanel call through
    ''' SelectedClosingChanged.
    ''' </summary>
    Public Sub SetClosing()
        Try


            If DG_FileList.SelectedRows.Count = 1 Then
                Me.Text = "LOADING PLEASE WAIT"
                Sel_closing_id = DG_FileList.SelectedRows(0).Cells(0).Value
                lblSelectedFile.Text = DG_FileList.SelectedRows(0).Cells(1).Value
                btnPubAttachement.Enabled = True
                btnPubAttachement.Focus()
                Me.Text = "Publishing to " + lblSelectedFile.Text
                SelectedClosingChanged = True
                GetTaskList(Sel_closing_id)
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnPubAttachement_Click(sender As Object, e As EventArgs) Handles btnPubAttachement.Click
        ' The panel is switched first so that ApplyTemplate1's panel check passes. The template
        ' whose name equals PublishDocument is then preselected, and any template other than the
        ' placeholder is applied.
        ShowPanel("Attachment1")
        If PublishDocument.Length > 0 Then
            Try
                For Each dRow In DocumentTemplates.Tables(0).Rows
                    If dRow("DocumentTemplate") = PublishDocument Then
                        dd_DocTemplate.SelectedValue = dRow("Document_Template_Id")
                        Exit For
                    End If
                Next
            Catch ex As Exception

            End Try
        End If
        If dd_DocTemplate.SelectedValue <> 0 Then
            ApplyTemplate1()
        End If

    End Sub

    Private Sub btnCloseClosings_Click(sender As Object, e As EventArgs) Handles btnCloseClosings.Click
        ClosePublish()
    End Sub
    Public Sub ClosePublish()

        ' DialogResult OK is set before the form closes.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        ShowPanel("Settings")
    End Sub

    ''' <summary>
    ''' Copies the selected template's defaults into the attachment controls. It runs only while the
    ''' attachment panel is current, so selection changes made while binding or on other panels
    ''' don't overwrite choices.
    ''' </summary>
    Public Sub ApplyTemplate1()
        If CurrentPanel <> "Attachment1" Then Exit Sub

        cbAttachSecure.Enabled = True

        If dd_DocTemplate.SelectedValue = 0 Then
            cbAttachSecure.Enabled = True
            Exit Sub
        End If
        For Each dRow As DataRow In DocumentTemplates.Tables(0).Rows
            If dRow("Document_Template_Id") = dd_DocTemplate.SelectedValue Then


                cbAttachSecure.Enabled = False

                ' txtDocTemplate remembers the last template applied; picking the same id again
                ' returns early, so edits made after it are kept.
                If IsNumeric(txtDocTemplate.Text) Then
                    If dd_DocTemplate.SelectedValue = txtDocTemplate.Text Then
                        Exit Sub
                    End If
                End If
                txtDocTemplate.Text = dd_DocTemplate.SelectedValue

                ' With UseFileName off, the template's friendly name replaces the title; with it
                ' on, the title taken from the file stays unless it is empty.
                If My.Settings.UseFileName = False Then
                    txtAttachTitle1.Text = dRow("FileFriendlyName").ToString
                End If
                If txtAttachTitle1.Text.Length = 0 Then txtAttachTitle1.Text = dRow("FileFriendlyName").ToString
                Dim NotifyY As String = Trim(dRow("Fax_Notify").ToString)
                If NotifyY = "Y" Then
                    cbNotify1.Checked = True
                Else
                    cbNotify1.Checked = False
                End If
                ' Secure "N" leaves the option open; any other value turns Secured on and locks
                ' it.
                Dim ccvSecure = dRow("Secure").ToString
                If ccvSecure = "N" Then
                    cbAttachSecure.Checked = False

                    cbAttachSecure.Enabled = True
                Else
                    cbAttachSecure.Checked = True

                    cbAttachSecure.Enabled = False
                End If
                If dRow("Category").ToString.Length > 0 Then
                    txtNotes1.Text = dRow("Category").ToString
                End If

                ' Selects the task whose Title equals LinkEvent, ignoring case. Each pass first
                ' selects the last item, the placeholder appended by GetTaskList, so no match
                ' leaves "No Task Selected".
                If dRow("LinkEvent").ToString.Length > 0 Then
                    Dim LinkEvent As String = dRow("LinkEvent").ToString
                    Dim i As Integer
                    For i = 0 To cbCompleteTask1.Items.Count - 1
                        cbCompleteTask1.SelectedIndex = cbCompleteTask1.Items.Count - 1
                        Dim drv As DataRowView = cbCompleteTask1.Items.Item(i)
                        Dim EventName As String = drv.Item("Title")
                        If EventName.ToLower = LinkEvent.ToLower Then
                            cbCompleteTask1.SelectedIndex = i
                            Exit For
                        End If
                    Next
                End If
                ' The template's default access list is then applied to the party checks for the
                ' current file.
                If IsNumeric(Sel_closing_id) Then
                    SetTemplateAccess(dRow("Document_Template_Id"), Sel_closing_id)
                End If


            End If
        Next

    End Sub
    ''' <summary>
    ''' Replaces the party checks with the template's default access for this file. Every item is
    ''' unchecked first, then each returned userid checks the matching party and is appended to
    ''' txtDocAccess. Returned ids 12 and 20 against parties 12, 15 and 20 check the first and third
    ''' and give "12,20".
    ''' </summary>
    Public Sub SetTemplateAccess(Document_Template_Id As Integer, Closing_id As Integer)
        Me.cbDocAccess1.ClearSelected()
        Try


            Dim SvcMiveNix As New CS_Outlook2019
            SvcMiveNix.Url = WSUrl & "/CS_Outlook2019.asmx"
            If UserValidated = False Then
                Dim CcvUser As Boolean
                Dim errMsg As String = ""
                CcvUser = SvcMiveNix.ckUserLogin(Username, Password, errMsg)
                If CcvUser = False Then
                    ToolStripStatusLabel1.Text = "User Credentials not valid"
                    UserValidated = False
                    Exit Sub
                Else
                    UserValidated = True
                End If
            End If
            Dim SBC As Boolean
            Dim ErrNbr As Integer = -1
            Dim ErrDsc As String = ""
            Dim TmpDs As DataSet = Nothing
            SBC = SvcMiveNix.GetTemplateAccess(Username, Password, Closing_id, Document_Template_Id, ErrNbr, ErrDsc, TmpDs)
            If SBC = True Then
                Dim i As Integer
                For i = 0 To cbDocAccess1.Items.Count - 1
                    cbDocAccess1.SetItemChecked(i, False)
                Next
                txtDocAccess.Text = ""
                For Each DRow As DataRow In TmpDs.Tables(0).Rows
                    For i = 0 To cbDocAccess1.Items.Count - 1
                        Dim drv As DataRowView = cbDocAccess1.Items.Item(i)
                        Dim TmpId As Integer = drv.Item("Userid")
                        If TmpId = DRow("userid") Then
                            If txtDocAccess.Text.Length > 0 Then txtDocAccess.Text += ","
                            txtDocAccess.Text += DRow("userid").ToString
                            cbDocAccess1.SetItemChecked(i, True)
                        End If


                    Next


                Next

            End If

        Catch ex As Exception
            ToolStripStatusLabel1.Text = "An Error Occured Obtaining File Tasks"
        End Try
    End Sub
    Private Sub dd_DocTemplate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dd_DocTemplate.SelectedIndexChanged
        ApplyTemplate1()
        ' Any template change, including back to the placeholder, enables Continue again.
        btnAttachContinue.Enabled = True
    End Sub

    Private Sub txtAttachTitle1_TextChanged(sender As Object, e As EventArgs) Handles txtAttachTitle1.TextChanged
        btnAttachContinue.Enabled = True
        ' Validate commits the edit to any bound data before moving on.
        Me.Validate()
    End Sub
    Private Sub cbDocAccess1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDocAccess1.SelectedIndexChanged

        SetSecurity()


    End Sub
    Private Sub cbDocAccess1_Click(sender As Object, e As EventArgs) Handles cbDocAccess1.Click
        SetSecurity()
    End Sub
    ''' <summary>
    ''' Keeps Secured consistent with the template and party checks and rewrites txtDocAccess as a
    ''' comma list of checked UserIds. With no template and no party checked, Secured is cleared and
    ''' editable. Otherwise it is locked, and any checked party also turns it on.
    ''' </summary>
    Public Sub SetSecurity()
        If dd_DocTemplate.SelectedValue = 0 Then
            cbAttachSecure.Enabled = True
        Else
            cbAttachSecure.Enabled = False
        End If
        Dim i As Integer
        Dim SecItems As String = ""
        For i = 0 To cbDocAccess1.Items.Count - 1
            If cbDocAccess1.GetItemChecked(i) Then
                Dim drv As DataRowView = cbDocAccess1.Items.Item(i)
                Dim TmpId As Integer = drv.Item("Userid")
                If SecItems.Length > 0 Then SecItems += ","
                SecItems += TmpId.ToString
                cbAttachSecure.Checked = True
                cbAttachSecure.Enabled = False
            End If

        Next
        txtDocAccess.Text = SecItems
        If dd_DocTemplate.SelectedValue = 0 And SecItems.Length = 0 Then
            cbAttachSecure.Checked = False
            cbAttachSecure.Enabled = True
        Else
            cbAttachSecure.Enabled = False
        End If

        Me.Validate()
    End Sub
    Private Sub btnAttachBack_Click(sender As Object, e As EventArgs) Handles btnAttachBack.Click
        Me.Validate()
        ShowPanel("Closings")
    End Sub

    Private Sub btnClose1_Click(sender As Object, e As EventArgs) Handles btnClose1.Click
        ClosePublish()
    End Sub

    Private Sub btnViewFile_Click(sender As Object, e As EventArgs) Handles btnViewFile.Click
        If File.Exists(PublishFile) = True Then
            Process.Start(PublishFile)
        Else
            MsgBox("Unable To Open document.")
        End If
    End Sub

    Private Sub btnAttachContinue_Click(sender As Object, e As EventArgs) Handles btnAttachContinue.Click
        ' The title is trimmed and must not be empty; an empty one disables Continue until the
        ' text changes, since txtAttachTitle1_TextChanged enables it again.
        txtAttachTitle1.Text = Trim(txtAttachTitle1.Text)
        If txtAttachTitle1.Text.Length = 0 Then
            MsgBox("Enter a document name.", vbOKOnly, "MiveNix Publish")
            txtAttachTitle1.Focus()
            btnAttachContinue.Enabled = False
            Exit Sub
        End If
        Me.Validate()

        ShowPanel("Publish")

    End Sub

    Private Sub btnPubComplete_Click(sender As Object, e As EventArgs) Handles btnPubComplete.Click
        ClosePublish()
    End Sub

    Private Sub btnPublishBack_Click(sender As Object, e As EventArgs) Handles btnPublishBack.Click
        ShowPanel("Attachment1")
    End Sub

    Private Sub btnConfirmPublish_Click(sender As Object, e As EventArgs) Handles btnConfirmPublish.Click
        ' Complete is disabled while the upload runs and enabled again afterwards, whatever the
        ' outcome.
        btnPubComplete.Enabled = False
        Publish()
        btnPubComplete.Enabled = True
    End Sub
    Public Sub Publish()
        lblPublishResults.Text = ""
        ' Confirm and Back stay disabled after this call, whether it succeeds or fails;
        ' btnNextDoc_Click enables them again.
        btnConfirmPublish.Enabled = False
        btnPublishBack.Enabled = False
        lblPublishResults.ForeColor = Color.Green
        Try
            Dim SvcMiveNix As New CS_Outlook2019
            SvcMiveNix.Url = WSUrl & "/CS_Outlook2019.asmx"

            If UserValidated = False Then
                Dim CcvUser As Boolean
                Dim errMsg As String = ""
                CcvUser = SvcMiveNix.ckUserLogin(Username, Password, errMsg)
                If CcvUser = False Then
                    ToolStripStatusLabel1.Text = "User Credentials not valid"
                    UserValidated = False
                    Exit Sub
                Else
                    UserValidated = True
                End If
            End If
            Dim ClosId As Integer = Sel_closing_id
            Dim AttTitle As String = txtAttachTitle1.Text
            ' The whole file is read into memory and sent in one request.
            Dim AttContent As Byte() = File.ReadAllBytes(PublishFile)
            Dim ErrNbr As Integer = -1
            Dim ErrDsc As String = ""
            ' Secured sends InternalOnly "Y" and notify sends "Y"; unchecked boxes send "N".
            Dim InternalOnly As String = "Y"
            If cbAttachSecure.Checked = False Then
                InternalOnly = "N"
            End If
            Dim Notify As String = "N"
            If cbNotify1.Checked = True Then
                Notify = "Y"
            End If
            Dim DocTemplateID As Integer = dd_DocTemplate.SelectedValue
            Dim TaskLinkId As Integer = 0
            ' With no task selected, 0 is sent, the same id as the placeholder row.
            If cbCompleteTask1.SelectedIndex > -1 Then
                TaskLinkId = cbCompleteTask1.SelectedValue
            End If

            ' The locked-user list is rebuilt from the current checks rather than taken from
            ' txtDocAccess; checked ids 12 and 20 send "12,20".
            Dim TmpLockedUsers As String = ""
            For i As Integer = 0 To cbDocAccess1.Items.Count - 1
                If cbDocAccess1.GetItemChecked(i) Then
                    Dim drv As DataRowView = cbDocAccess1.Items.Item(i)
                    Dim TmpId As Integer = drv.Item("Userid")
                    If TmpLockedUsers.Length > 0 Then TmpLockedUsers += ","
                    TmpLockedUsers += TmpId.ToString
                End If
            Next
            Dim ConvToPDF As String = "N"
            ' PDF conversion sends the text "True" when checked and "N" otherwise.
            If cbConvertPDF.Checked = True Then ConvToPDF = "True"
            Dim notes As String = txtNotes1.Text
            Dim SBC As Boolean = SvcMiveNix.AddDocument(Username, Password, ClosId, AttTitle, AttContent, extension, DocTemplateID, InternalOnly, TaskLinkId, notes, TmpLockedUsers, Notify, ConvToPDF, ErrNbr, ErrDsc)
            ' A True result with a positive ErrNbr is success, and the summary turns green. Anything
            ' else is shown as a publish error and the file stays queued.
            If SBC = True And ErrNbr > 0 Then
                lblPublishDocs.ForeColor = Color.Green
                lblPublish1.ForeColor = Color.Green
                lbDP.ForeColor = Color.Green
                lblPublishInfo.ForeColor = Color.Green
            Else
                lblPublishResults.Text = "Publish Error"
                lblPublishResults.ForeColor = Color.Red
                ToolStripStatusLabel1.Text = "Publish Error"
                Exit Sub
            End If
            ToolStripStatusLabel1.Text = "Publish Complete: " + AttTitle
            lblPublishResults.Text = "Publish Complete: " + AttTitle
            lblPubMsg.Text = "Publish Complete - click Close to Exit"
            btnPubComplete.Text = "Close"
            Try
                ' The queue row for this path is marked published, and Next is enabled only if any
                ' row is still "N".
                For Each dRow As DataRow In FilesDS.DocumentList.DataSet.Tables(0).Rows
                    If dRow("FileName") = PublishFile Then
                        dRow("Published") = "Y"
                        FilesDS.DocumentList.DataSet.Tables(0).AcceptChanges()
                    End If
                Next
                btnNextDoc.Enabled = False
                For Each dRow As DataRow In FilesDS.DocumentList.DataSet.Tables(0).Rows
                    If dRow("Published") = "N" Then
                        btnNextDoc.Enabled = True
                        Exit For
                    End If
                Next
            Catch ex As Exception

            End Try


            ' Counts successful publishes.
            PublishCnt += 1
        Catch ex As SystemException
            ' A failing file read or service call lands here and shows the same error text as a
            ' rejected upload.
            lblPublishResults.Text = "Publish Error"
            lblPublishResults.ForeColor = Color.Red
            ToolStripStatusLabel1.Text = "Publish Error"
        End Try

    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Clearing the tables makes the early-exit check in GetClosings throw, and its empty catch
        ' lets the code go on, so Search always fetches a fresh list from the service. MyFiles is
        ' Nothing when no list has come back yet.
        If MyFiles IsNot Nothing Then MyFiles.Tables.Clear()

        ' The search controls are disabled while the fetch runs, so a second search cannot start
        ' meanwhile.
        btnSearch.Enabled = False
        txtSearch.Enabled = False
        GetClosings()
        btnSearch.Enabled = True
        txtSearch.Enabled = True
    End Sub

    Private Sub cbShowClosed_CheckedChanged(sender As Object, e As EventArgs) Handles cbShowClosed.CheckedChanged
        ' Dropping the loaded list makes GetClosings ask the service again, with or without
        ' closed files.
        MyFiles = Nothing
        btnSearch.Enabled = False
        txtSearch.Enabled = False
        GetClosings()
        btnSearch.Enabled = True
        txtSearch.Enabled = True

    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

    End Sub


    ''' <summary>
    ''' Arms a three-second timer whose Elapsed handler closes the splash through CloseSplash, which
    ''' also disables the timer.
    ''' </summary>
    Private Sub CreateSplashTimer()
        Timer_Splash.Interval = 3000 ' wait 3 seconds, then close the splash screen
        Timer_Splash.Enabled = True
        AddHandler Timer_Splash.Elapsed, AddressOf Timer_Splash_Elapsed
    End Sub
    Private Sub Timer_Splash_Elapsed(sender As Object, e As System.Timers.ElapsedEventArgs)
        CloseSplash()
    End Sub
    ''' <summary>
    ''' Closes the splash, stops the timer and pumps pending messages; errors such as an already
    ''' closed splash are ignored.
    ''' </summary>
    Public Sub CloseSplash()
        Try
            SplashScreen1.Close()
            Timer_Splash.Enabled = False
            Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' The single-argument and multi-argument cases run the same loop body. Each existing
            ' path other than the current PublishFile is queued as unpublished, and the first one
            ' becomes PublishFile. For a.pdf, b.docx, a.pdf the result is PublishFile a.pdf, two
            ' queued rows, the third skipped, and DocCnt ending at 3.
            If My.Application.CommandLineArgs.Count = 1 Then
                For Each arg As String In My.Application.CommandLineArgs
                    Dim ccvFile As String = arg
                    If System.IO.File.Exists(ccvFile) = True And ccvFile <> PublishFile Then
                        If DocCnt = 1 Then
                            PublishFile = ccvFile
                        End If
                        Dim dRow As DataRow = FilesDS.DocumentList.DataSet.Tables(0).NewRow
                        DocCnt += 1
                        dRow("FileName") = ccvFile
                        dRow("Published") = "N"
                        FilesDS.Tables(0).Rows.Add(dRow)
                    End If
                Next
                If DocCnt > 1 Then
                    btnNextDoc.Visible = True

                End If
            End If
        Catch ex As Exception

        End Try
        Try
            If My.Application.CommandLineArgs.Count > 1 Then
                For Each arg As String In My.Application.CommandLineArgs

                    Dim ccvFile As String = arg
                    If System.IO.File.Exists(ccvFile) = True And ccvFile <> PublishFile Then
                        If DocCnt = 1 Then
                            PublishFile = ccvFile
                        End If
                        Dim dRow As DataRow = FilesDS.DocumentList.DataSet.Tables(0).NewRow
                        DocCnt += 1
                        dRow("FileName") = ccvFile
                        dRow("Published") = "N"
                        FilesDS.Tables(0).Rows.Add(dRow)
                    End If
                Next
                If DocCnt > 1 Then
                    btnNextDoc.Visible = True

                End If
            End If

        Catch ex As Exception

        End Try

        Try
            ' The document grid shows the queue directly, so Published changes appear there.
            DG_DocumentList.DataSource = FilesDS.Tables(0)
        Catch ex As Exception

        End Try


        ' The file list opens only when settings loaded, all three fields are filled and
        ' TestSettings passed; otherwise the settings panel is shown.
        Dim SBC As Boolean = GetSettings()

        If SBC = True Then
            If WSUrl.Length > 0 And Username.Length > 0 And Password.Length > 0 Then


                If WSSettingsValid = True Then
                    ShowPanel("Closings")
                    GetDocumentTemplates()

                    If DefaultShowClosed = True Then

                        ' Checking the box, when it was unchecked, runs its change handler, which
                        ' fetches the list; the GetClosings call below then reuses that list if it
                        ' has rows.
                        Me.cbShowClosed.Checked = True
                    End If
                    GetClosings()

                    txtSearch.Focus()
                    If PublishFileNbr.Length > 0 Then
                        txtSearch.Text = PublishFileNbr
                    End If
                    ' LoadFile prompts for a file when none came from the command line and no
                    ' earlier prompt was cancelled.
                    If LoadCancel = False Then
                        LoadFile()
                    End If
                Else
                    WSSettingsValid = False
                    ShowPanel("Settings")
                    Me.Text = "Enter Account Settings"
                    ToolStripStatusLabel1.Text = "Enter Account Settings"
                End If
            Else
                WSSettingsValid = False

                ShowPanel("Settings")
                Me.Text = "Enter Account Settings"
                ToolStripStatusLabel1.Text = "Enter Account Settings"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Makes sure a file is chosen and prepares the attachment defaults for it, or ends the
    ''' application when none is chosen.
    ''' </summary>
    Public Sub LoadFile()

        Dim SBC As Boolean

        ' "None" matches no panel, so every panel stays hidden while the file is chosen.
        ShowPanel("None")
        SBC = GetSettings()
        If SBC = True Then
            lblPublishResults.Text = ""
            ' With no file and an empty queue, the open dialog is shown in the last folder used.
            ' The folder is saved as the path up to and including the last backslash:
            ' C:\Docs\a.pdf gives C:\Docs\.
            If PublishFile.Length = 0 Then

                OpenFileDialog1.InitialDirectory = My.Settings.LastFolder
                OpenFileDialog1.Multiselect = True
                CloseSplash()
                If FilesDS.Tables(0).Rows.Count = 0 Then
                    If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        PublishFile = OpenFileDialog1.FileName
                        My.Settings.LastFolder = Mid(PublishFile, 1, InStrRev(PublishFile, "\"))
                        My.Settings.Save()
                        ' When several files are picked, every selected file is queued, including
                        ' the first.
                        If OpenFileDialog1.FileNames.Length > 1 Then
                            For Each arg As String In OpenFileDialog1.FileNames
                                Dim ccvFile As String = arg
                                If System.IO.File.Exists(ccvFile) = True Then
                                    DocCnt += 1
                                    Dim drow As DataRow = FilesDS.DocumentList.DataSet.Tables(0).NewRow
                                    drow("FileName") = ccvFile
                                    drow("Published") = "N"
                                    FilesDS.Tables(0).Rows.Add(drow)
                                    btnNextDoc.Visible = True
                                End If
                            Next
                        End If
                    End If
                Else
                    ' With files already queued, the first row's path is taken and the method
                    ' returns at once, before the title and extension are set.
                    For Each dRow As DataRow In FilesDS.Tables(0).Rows
                        PublishFile = dRow("FileName").ToString
                        Exit Sub
                    Next
                End If
            End If
            ' Still having no file here disposes the form and ends the application.
            If PublishFile.Length = 0 Then
                Me.Dispose()
                Me.Close()
                Application.Exit()
            Else
                CloseSplash()
                Dim finfo As New IO.FileInfo(PublishFile)
                ToolStripStatusLabel1.Text = "Publishing: " + finfo.Name
                Try
                    txtAttachTitle1.Text = CleanFileName(finfo.Name, finfo.Extension)
                Catch ex As Exception

                End Try

                lblPublishFile.Text = finfo.Name
                extension = finfo.Extension
                extension = extension.ToLower
                ' PDF conversion is offered only for .doc and .docx; any other type clears it.
                If extension = ".doc" Or extension = ".docx" Then
                    cbConvertPDF.Enabled = True
                Else
                    cbConvertPDF.Enabled = False
                    cbConvertPDF.Checked = False
                End If
                ' Repeats the start-up path to the file list, but only when the settings passed
                ' TestSettings.
                If WSUrl.Length > 0 And Username.Length > 0 And Password.Length > 0 Then
                    If WSSettingsValid = True Then
                        ShowPanel("Closings")
                        GetDocumentTemplates()

                        If DefaultShowClosed = True Then

                            Me.cbShowClosed.Checked = True
                        End If
                        GetClosings()

                        txtSearch.Focus()
                        If PublishFileNbr.Length > 0 Then
                            txtSearch.Text = PublishFileNbr
                        End If
                    End If
                Else
                    ShowPanel("Settings")
                    Me.Text = "Enter Account Settings"
                    ToolStripStatusLabel1.Text = "Enter Account Settings"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes every occurrence of Extension from the name, matching case: report.pdf with .pdf
    ''' gives report.
    ''' </summary>
    Public Function CleanFileName(filename As String, Extension As String) As String
        Return Replace(filename, Extension, "")
    End Function

    Private Sub btnAdditionalSites_Click(sender As Object, e As EventArgs) Handles btnAdditionalSites.Click
        Dim CS As New CS_Settings
        CS.Show()

    End Sub


    ''' <summary>
    ''' Resets the attachment and summary state and moves to the next unpublished file in the queue.
    ''' </summary>
    Private Sub btnNextDoc_Click(sender As Object, e As EventArgs) Handles btnNextDoc.Click

        btnConfirmPublish.Enabled = True
        btnPublishBack.Enabled = True
        lblPublishFile.Text = ""
        lblPublishInfo.Text = ""
        lblPublishDocs.Text = ""
        lblPublishResults.Text = ""
        lblPublishFile.ForeColor = Color.Black
        lblPublishInfo.ForeColor = Color.Black
        lblPublishDocs.ForeColor = Color.Black
        lblPublishResults.ForeColor = Color.Black
        Label2.ForeColor = Color.Black
        lblPublish1.ForeColor = Color.Black
        lbDP.ForeColor = Color.Black
        ' Resetting to the placeholder values 0 clears the template and task carried over from the
        ' previous document. The last applied template is forgotten too, so picking it again
        ' applies its defaults.
        dd_DocTemplate.SelectedValue = 0
        txtDocTemplate.Text = ""
        txtAttachTitle1.Text = ""
        cbCompleteTask1.SelectedValue = 0

        cbNotify1.Checked = False
        cbConvertPDF.Checked = False
        txtNotes1.Text = ""
        cbDocAccess1.SelectedItems.Clear()
        ' The parties checked for the previous document are unchecked, and Secured follows.
        For i As Integer = 0 To cbDocAccess1.Items.Count - 1
            cbDocAccess1.SetItemChecked(i, False)
        Next
        SetSecurity()


        ShowPanel("Closings")

        ' After CurDoc is advanced, any row whose FileId equals it is marked published. The first
        ' row still "N" then becomes PublishFile, with its title, extension, PDF option and
        ' summary refreshed. If no row is left, PublishFile keeps its previous value.
        CurDoc += 1
        For Each dRow As DataRow In FilesDS.DocumentList.DataSet.Tables(0).Rows
            If dRow("FileId") = CurDoc Then
                dRow("Published") = "Y"
                FilesDS.DocumentList.DataSet.Tables(0).AcceptChanges()
            End If
            If dRow("Published") = "N" Then
                Dim finfo As New IO.FileInfo(dRow("FileName"))
                ToolStripStatusLabel1.Text = "Publishing: " + finfo.Name
                PublishFile = finfo.FullName
                txtAttachTitle1.Text = CleanFileName(finfo.Name, finfo.Extension)

                lblPublishFile.Text = finfo.Name
                extension = finfo.Extension
                extension = extension.ToLower
                If extension = ".doc" Or extension = ".docx" Then
                    cbConvertPDF.Enabled = True
                Else
                    cbConvertPDF.Enabled = False
                    cbConvertPDF.Checked = False
                End If
                SetPublishInfo()
                Exit For
            End If
        Next
    End Sub

    Private Sub btnDesktopShortcut_Click(sender As Object, e As EventArgs) Handles btnDesktopShortcut.Click
        ' Uses the WScript.Shell COM object to write a desktop shortcut pointing at the executable
        ' in the application's start-up folder.
        Dim TmpShort As Object = CreateObject("WScript.Shell")
        Dim ShortcutPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) + "\MiveNix Publish.lnk"

        Dim targetpath As String = Application.StartupPath + "\MiveNix Publish Document.exe"

        Dim objshortcut As Object = TmpShort.CreateShortcut(ShortcutPath)

        objshortcut.TargetPath = targetpath
        objshortcut.Save()
    End Sub

    Private Sub btnSendTo_Click(sender As Object, e As EventArgs) Handles btnSendTo.Click
        ' Same shortcut, placed in the SendTo folder, so the Explorer Send To menu passes the
        ' selected files as command-line arguments, which Form1_Load queues.
        Dim TmpShort As Object = CreateObject("WScript.Shell")
        Dim ShortcutPath As String = Environment.GetFolderPath(Environment.SpecialFolder.SendTo) + "\MiveNix Publish.lnk"

        Dim targetpath As String = Application.StartupPath + "\MiveNix Publish Document.exe"

        Dim objshortcut As Object = TmpShort.CreateShortcut(ShortcutPath)

        objshortcut.TargetPath = targetpath
        objshortcut.Save()
    End Sub

    Private Sub Form1_HandleDestroyed(sender As Object, e As EventArgs) Handles Me.HandleDestroyed

    End Sub

    Private Sub btnEraseSettings_Click(sender As Object, e As EventArgs) Handles btnEraseSettings.Click
        ' Clears only the primary slot's credentials and address; the temp folder and show-closed
        ' option are saved from the current controls.
        My.Settings.UserName = ""
        My.Settings.Password = ""
        My.Settings.WebsiteURL = ""

        My.Settings.TempDir = txtTempDir.Text
        If cbSettingShowClosed.Text = "Checked (Show Closed)" Then
            My.Settings.DefaultShowClosed = "True"
            DefaultShowClosed = True
        Else
            My.Settings.DefaultShowClosed = "False"
            DefaultShowClosed = False
        End If

        My.Settings.Save()
    End Sub
End Class
