Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' Shared steps of the tests: a private settings folder, the program's main form shown under the
''' X display, answers to its modal windows, and the service stand-in.
''' </summary>
Public Module TestSupport
    Public Const User As String = "demo"
    Public Const Pass As String = "demo123"

    ''' <summary>
    ''' Mono keeps My.Settings under XDG_DATA_HOME, so the tests keep their own. Every form starts
    ''' from the defaults.
    ''' </summary>
    Public Sub ResetSettings()
        Static folder As String
        If folder Is Nothing Then
            folder = NewFolder()
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", folder)
        End If
        Dim saved = CS_Document.My.Settings
        For Each setting As System.Configuration.SettingsProperty In saved.Properties
            saved(setting.Name) = Convert.ChangeType(setting.DefaultValue, setting.PropertyType)
        Next
    End Sub

    Public Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "csdoc-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Starts from the default settings and saves site as the primary site with the demo login.
    ''' </summary>
    Public Sub SaveSite(site As Service)
        ResetSettings()
        CS_Document.My.Settings.WebsiteURL = site.Url
        CS_Document.My.Settings.UserName = User
        CS_Document.My.Settings.Password = Pass
        CS_Document.My.Settings.TempDir = NewFolder()
    End Sub

    ''' <summary>
    ''' The program's command line, as Send To hands it files.
    ''' </summary>
    Public Sub SetCommandLine(ParamArray files As String())
        Dim app = CS_Document.My.MyProject.Application
        app.GetType().GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(files))
    End Sub

    ''' <summary>
    ''' Shows Form1 as Main does. With a saved site and an empty command line, the Open dialog is
    ''' answered with the files given (none cancels it).
    ''' </summary>
    Public Function OpenForm(Optional files As String() = Nothing) As Form1
        Dim f As New Form1
        Opened.Add(f)
        AnswerDialogs(Sub(d)
                          If d.GetType().Name = "DialogForm" Then ChooseFiles(f.OpenFileDialog1, If(files, {})) Else d.Close()
                      End Sub)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private ReadOnly Opened As New List(Of Form)

    ''' <summary>
    ''' Closes the forms that the test opened.
    ''' </summary>
    Public Sub CloseForms()
        For Each f In Opened
            f.Dispose()
        Next
        Opened.Clear()
    End Sub

    ''' <summary>
    ''' Answers the modal windows that open from now on with answer, until it is replaced.
    ''' </summary>
    Public Sub AnswerDialogs(answer As Action(Of Form))
        Static timer As Timer
        timer?.Dispose()
        timer = New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each d As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If d.Modal AndAlso d.Visible Then answer(d)
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Runs action, closing each message box it shows, and returns their texts.
    ''' </summary>
    Public Function Messages(action As Action) As List(Of String)
        Dim seen As New List(Of String)
        AnswerDialogs(Sub(d)
                          seen.Add(d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(d))
                          d.Close()
                      End Sub)
        action()
        Return seen
    End Function

    ''' <summary>
    ''' Picks files in an Open dialog, or cancels it when there are none.
    ''' </summary>
    Public Sub ChooseFiles(dialog As FileDialog, files As String())
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        If files.Length = 0 Then
            CType(field("cancelButton"), Button).PerformClick()
        Else
            CType(field("fileNameComboBox"), ComboBox).Text = String.Join(" ", files.Select(Function(f) """" & f & """"))
            CType(field("openSaveButton"), Button).PerformClick()
        End If
    End Sub

    Public Sub Click(button As Button)
        button.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A click on a control that is not a button, such as a row of a grid, or another of its events.
    ''' </summary>
    Public Sub RaiseClick(control As Control, Optional handler As String = "OnClick")
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A document to publish, in a folder of its own.
    ''' </summary>
    Public Function NewDocument(name As String, Optional text As String = "document text") As String
        Dim file = Path.Combine(NewFolder(), name)
        System.IO.File.WriteAllText(file, text)
        Return file
    End Function

    ''' <summary>
    ''' The MiveNix service stand-in from stubs/, run by Mono on a free loopback port with its own
    ''' copy of the data.
    ''' </summary>
    Public Class Service
        Implements IDisposable

        Public ReadOnly Url As String
        Public ReadOnly Folder As String = NewFolder()
        Private ReadOnly ServiceProcess As Process

        Public Sub New()
            For Each name In {"MiveNixService.exe", "MiveNixData.xml"}
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), Path.Combine(Folder, name))
            Next
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Url = "http://localhost:" & CType(probe.LocalEndpoint, IPEndPoint).Port
            probe.Stop()
            ServiceProcess = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Folder, "MiveNixService.exe") & """ " & Url & "/") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ServiceProcess.StandardOutput.ReadLine()
        End Sub

        ''' <summary>
        ''' The stand-in's data as it stands on disk.
        ''' </summary>
        Public Function Data() As DataSet
            Dim ds As New DataSet
            ds.ReadXml(Path.Combine(Folder, "MiveNixData.xml"))
            Return ds
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ServiceProcess.Kill()
            ServiceProcess.WaitForExit()
        End Sub
    End Class
End Module

''' <summary>
''' A test class whose tests each run against a fresh service stand-in and close their forms.
''' </summary>
Public MustInherit Class ServiceTest
    Implements IDisposable

    Protected ReadOnly Site As New Service

    ''' <summary>
    ''' Opens Form1 with the stand-in saved as the site, choosing files in the Open dialog.
    ''' </summary>
    Protected Function OpenWithSite(ParamArray files As String()) As Form1
        SaveSite(Site)
        Return OpenForm(files)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
        Site.Dispose()
    End Sub
End Class
