''' <summary>
''' A form that lists the configured websites whose address uses https and lets the user pick one by
''' double-clicking its row. On Load it reads up to ten numbered website entries from My.Settings
''' into Sites, copies the https ones into a two-column table and binds that table to DG_SiteList. A
''' double-click with exactly one selected row stores that row's URL and name and closes the form,
''' after which the caller reads SelectedSite and SelectedSiteName. Both stay empty strings if the
''' form closes any other way.
''' </summary>
Public Class Select_Website
    ''' <summary>
    ''' Holds every configured site with a non-empty URL, including its credentials; only the URL
    ''' and the name reach the grid.
    ''' </summary>
    Dim Sites As New List(Of SiteSetting)
    ''' <summary>
    ''' Public fields backing the read-only properties; the empty default is what the caller sees
    ''' when nothing was picked.
    ''' </summary>
    Public _SelectedSite As String = ""
    Public _SelectedName As String = ""
    Public ReadOnly Property SelectedSite As String
        Get
            Return _SelectedSite
        End Get
    End Property
    Public ReadOnly Property SelectedSiteName As String
        Get
            Return _SelectedName
        End Get
    End Property

    ''' <summary>
    ''' The list is built in the Load handler, so the grid is filled when the form loads.
    ''' </summary>
    Private Sub Select_Website_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        LoadSites()
    End Sub


    Sub LoadSites()
        ' Get all the configured sites
        Try
            ' Each slot has its own Try, so a setting that is Nothing throws only for that slot,
            ' which is then skipped; an empty URL skips the slot as well.
            If My.Settings.WebsiteURL.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL, .SiteUsername = My.Settings.UserName, .SitePassword = My.Settings.Password, .SiteName = My.Settings.WebsiteName})
        Catch ex As Exception

        End Try
        ' Slots 2 to 10 follow the same pattern, and gaps are allowed: if only slots 1 and 4 are
        ' filled, Sites gets two entries in that order.
        Try
            If My.Settings.WebsiteURL2.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL2, .SiteUsername = My.Settings.UserName2, .SitePassword = My.Settings.Password2, .SiteName = My.Settings.WebsiteName2})
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL3.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL3, .SiteUsername = My.Settings.UserName3, .SitePassword = My.Settings.Password3, .SiteName = My.Settings.WebsiteName3})
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL4.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL4, .SiteUsername = My.Settings.UserName4, .SitePassword = My.Settings.Password4, .SiteName = My.Settings.WebsiteName4})
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL5.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL5, .SiteUsername = My.Settings.UserName5, .SitePassword = My.Settings.Password5, .SiteName = My.Settings.WebsiteName5})
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL6.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL6, .SiteUsername = My.Settings.UserName6, .SitePassword = My.Settings.Password6, .SiteName = My.Settings.WebsiteName6})
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL7.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL7, .SiteUsername = My.Settings.UserName7, .SitePassword = My.Settings.Password7, .SiteName = My.Settings.WebsiteName7})
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL8.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL8, .SiteUsername = My.Settings.UserName8, .SitePassword = My.Settings.Password8, .SiteName = My.Settings.WebsiteName8})
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL9.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL9, .SiteUsername = My.Settings.UserName9, .SitePassword = My.Settings.Password9, .SiteName = My.Settings.WebsiteName9})
        Catch ex As Exception

        End Try
        Try
            If My.Settings.WebsiteURL10.Length > 0 Then Sites.Add(New SiteSetting With {.SiteURL = My.Settings.WebsiteURL10, .SiteUsername = My.Settings.UserName10, .SitePassword = My.Settings.Password10, .SiteName = My.Settings.WebsiteName10})
        Catch ex As Exception

        End Try

        Dim data As DataTable

        ' Create a DataTable.

        data = New DataTable("SiteList")

        ' Create the two columns.
        data.Columns.Add("SiteURL")
        ' Column order matters, because the double-click handler reads the URL from Cells(0) and
        ' the name from Cells(1).
        data.Columns.Add("SiteName")

        ' Load the secure sites as rows.
        For Each s In Sites
            If s.SiteURL.ToLower.StartsWith("https://") Then
                Dim row1 As DataRow = data.NewRow()
                row1("SiteURL") = s.SiteURL
                row1("SiteName") = s.SiteName
                data.Rows.Add(row1)
            End If

        Next

        ' Bind to the DataGridView.
        DG_SiteList.DataSource = data

    End Sub

    Private Sub DG_SiteList_DoubleClick(sender As Object, e As System.EventArgs) Handles DG_SiteList.DoubleClick
        ' With no selected row or several selected rows, the form stays open and nothing is
        ' stored.
        If DG_SiteList.SelectedRows.Count = 1 Then
            _SelectedSite = DG_SiteList.SelectedRows(0).Cells(0).Value
            _SelectedName = DG_SiteList.SelectedRows(0).Cells(1).Value
            Me.Close()
        End If
    End Sub
End Class
