''' <summary>
''' Holds a site's address, name, username and password as four string properties, each a plain
''' get/set over its own private field with no checks or conversion.
''' </summary>
Public Class SiteSetting
    ''' <summary>
    ''' Each field starts as an empty string, so a new instance returns "" rather than Nothing until
    ''' a setter assigns Nothing.
    ''' </summary>
    Private _SiteURL As String = ""
    Private _SiteUsername As String = ""
    Private _SitePassword As String = ""
    Private _SiteName As String = ""

    Public Property SiteURL As String
        Get
            Return _SiteURL
        End Get
        Set(value As String)
            _SiteURL = value
        End Set
    End Property

    Public Property SiteName As String
        Get
            Return _SiteName
        End Get
        Set(value As String)
            _SiteName = value
        End Set
    End Property

    Public Property SiteUsername As String
        Get
            Return _SiteUsername
        End Get
        Set(value As String)
            _SiteUsername = value
        End Set
    End Property

    Public Property SitePassword As String
        Get
            Return _SitePassword
        End Get
        Set(value As String)
            _SitePassword = value
        End Set
    End Property

End Class
