''' <summary>
''' The user-scoped settings behind My.Settings: the primary site (UserName, Password, WebsiteURL,
''' WebsiteName), sites 2 to 10 under the same names with the number appended, and the program's
''' own options.
''' </summary>
Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' The passwords are stored encrypted for the current user (DPAPI), as Base64. A stored
        ''' value that does not decrypt, such as a password saved before in plain text, reads as it is.
        ''' </summary>
        Private Shared Function Protect(value As String) As String
            Return Convert.ToBase64String(Global.System.Security.Cryptography.ProtectedData.Protect(Text.Encoding.UTF8.GetBytes(value), Nothing, Global.System.Security.Cryptography.DataProtectionScope.CurrentUser))
        End Function

        Private Shared Function Unprotect(value As String) As String
            Try
                Return Text.Encoding.UTF8.GetString(Global.System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(value), Nothing, Global.System.Security.Cryptography.DataProtectionScope.CurrentUser))
            Catch ex As Exception
                Return value
            End Try
        End Function

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName() As String
            Get
                Return CType(Me("UserName"), String)
            End Get
            Set
                Me("UserName") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Password() As String
            Get
                Return Unprotect(CType(Me("Password"), String))
            End Get
            Set
                Me("Password") = Protect(Value)
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteURL() As String
            Get
                Return CType(Me("WebsiteURL"), String)
            End Get
            Set
                Me("WebsiteURL") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteName() As String
            Get
                Return CType(Me("WebsiteName"), String)
            End Get
            Set
                Me("WebsiteName") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName2() As String
            Get
                Return CType(Me("UserName2"), String)
            End Get
            Set
                Me("UserName2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Password2() As String
            Get
                Return Unprotect(CType(Me("Password2"), String))
            End Get
            Set
                Me("Password2") = Protect(Value)
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteURL2() As String
            Get
                Return CType(Me("WebsiteURL2"), String)
            End Get
            Set
                Me("WebsiteURL2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteName2() As String
            Get
                Return CType(Me("WebsiteName2"), String)
            End Get
            Set
                Me("WebsiteName2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName3() As String
            Get
                Return CType(Me("UserName3"), String)
            End Get
            Set
                Me("UserName3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Password3() As String
            Get
                Return Unprotect(CType(Me("Password3"), String))
            End Get
            Set
                Me("Password3") = Protect(Value)
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteURL3() As String
            Get
                Return CType(Me("WebsiteURL3"), String)
            End Get
            Set
                Me("WebsiteURL3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteName3() As String
            Get
                Return CType(Me("WebsiteName3"), String)
            End Get
            Set
                Me("WebsiteName3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName4() As String
            Get
                Return CType(Me("UserName4"), String)
            End Get
            Set
                Me("UserName4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Password4() As String
            Get
                Return Unprotect(CType(Me("Password4"), String))
            End Get
            Set
                Me("Password4") = Protect(Value)
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteURL4() As String
            Get
                Return CType(Me("WebsiteURL4"), String)
            End Get
            Set
                Me("WebsiteURL4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteName4() As String
            Get
                Return CType(Me("WebsiteName4"), String)
            End Get
            Set
                Me("WebsiteName4") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName5() As String
            Get
                Return CType(Me("UserName5"), String)
            End Get
            Set
                Me("UserName5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Password5() As String
            Get
                Return Unprotect(CType(Me("Password5"), String))
            End Get
            Set
                Me("Password5") = Protect(Value)
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteURL5() As String
            Get
                Return CType(Me("WebsiteURL5"), String)
            End Get
            Set
                Me("WebsiteURL5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteName5() As String
            Get
                Return CType(Me("WebsiteName5"), String)
            End Get
            Set
                Me("WebsiteName5") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName6() As String
            Get
                Return CType(Me("UserName6"), String)
            End Get
            Set
                Me("UserName6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Password6() As String
            Get
                Return Unprotect(CType(Me("Password6"), String))
            End Get
            Set
                Me("Password6") = Protect(Value)
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteURL6() As String
            Get
                Return CType(Me("WebsiteURL6"), String)
            End Get
            Set
                Me("WebsiteURL6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteName6() As String
            Get
                Return CType(Me("WebsiteName6"), String)
            End Get
            Set
                Me("WebsiteName6") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName7() As String
            Get
                Return CType(Me("UserName7"), String)
            End Get
            Set
                Me("UserName7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Password7() As String
            Get
                Return Unprotect(CType(Me("Password7"), String))
            End Get
            Set
                Me("Password7") = Protect(Value)
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteURL7() As String
            Get
                Return CType(Me("WebsiteURL7"), String)
            End Get
            Set
                Me("WebsiteURL7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteName7() As String
            Get
                Return CType(Me("WebsiteName7"), String)
            End Get
            Set
                Me("WebsiteName7") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName8() As String
            Get
                Return CType(Me("UserName8"), String)
            End Get
            Set
                Me("UserName8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Password8() As String
            Get
                Return Unprotect(CType(Me("Password8"), String))
            End Get
            Set
                Me("Password8") = Protect(Value)
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteURL8() As String
            Get
                Return CType(Me("WebsiteURL8"), String)
            End Get
            Set
                Me("WebsiteURL8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteName8() As String
            Get
                Return CType(Me("WebsiteName8"), String)
            End Get
            Set
                Me("WebsiteName8") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName9() As String
            Get
                Return CType(Me("UserName9"), String)
            End Get
            Set
                Me("UserName9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Password9() As String
            Get
                Return Unprotect(CType(Me("Password9"), String))
            End Get
            Set
                Me("Password9") = Protect(Value)
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteURL9() As String
            Get
                Return CType(Me("WebsiteURL9"), String)
            End Get
            Set
                Me("WebsiteURL9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteName9() As String
            Get
                Return CType(Me("WebsiteName9"), String)
            End Get
            Set
                Me("WebsiteName9") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UserName10() As String
            Get
                Return CType(Me("UserName10"), String)
            End Get
            Set
                Me("UserName10") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Password10() As String
            Get
                Return Unprotect(CType(Me("Password10"), String))
            End Get
            Set
                Me("Password10") = Protect(Value)
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteURL10() As String
            Get
                Return CType(Me("WebsiteURL10"), String)
            End Get
            Set
                Me("WebsiteURL10") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebsiteName10() As String
            Get
                Return CType(Me("WebsiteName10"), String)
            End Get
            Set
                Me("WebsiteName10") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property TempDir() As String
            Get
                Return CType(Me("TempDir"), String)
            End Get
            Set
                Me("TempDir") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DefaultShowClosed() As String
            Get
                Return CType(Me("DefaultShowClosed"), String)
            End Get
            Set
                Me("DefaultShowClosed") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property UseFileName() As Boolean
            Get
                Return CType(Me("UseFileName"), Boolean)
            End Get
            Set
                Me("UseFileName") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastFolder() As String
            Get
                Return CType(Me("LastFolder"), String)
            End Get
            Set
                Me("LastFolder") = Value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.CS_Document.My.MySettings
            Get
                Return Global.CS_Document.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
