''' <summary>
''' Shared steps of the tests: a private settings folder, the program's main form shown under the
''' X display, and the service stand-in.
''' </summary>
Public Module TestSupport
    ''' <summary>
    ''' My.Settings is stored under XDG_CONFIG_HOME, so each test run keeps its own. Every form
    ''' starts from the defaults.
    ''' </summary>
    Public Sub ResetSettings()
        Static folder As String
        If folder Is Nothing Then
            folder = Path.Combine(Path.GetTempPath(), "csdoc-tests-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(folder)
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", folder)
        End If
        CS_Document.My.Settings.Reset()
    End Sub

    Public Function OpenForm() As Form1
        ResetSettings()
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function
End Module
