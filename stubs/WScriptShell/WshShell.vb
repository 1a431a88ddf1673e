' Stand-in for Windows' WScript.Shell COM object, which can't be had here. CreateObject("WScript.Shell")
' finds this class by its ProgId. CreateShortcut(path) returns a shortcut whose Save writes a small
' text file at that path (backslashes read as folder separators) naming TargetPath; it is not a
' Windows .lnk file.

<ProgId("WScript.Shell")>
Public Class WshShell
    Public Function CreateShortcut(PathLink As String) As WshShortcut
        Return New WshShortcut With {.FullName = PathLink}
    End Function
End Class

Public Class WshShortcut
    Public Property FullName As String
    Public Property TargetPath As String = ""

    Public Sub Save()
        Dim file = FullName.Replace("\"c, Path.DirectorySeparatorChar)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        System.IO.File.WriteAllText(file, "[Shortcut]" & Environment.NewLine & "TargetPath=" & TargetPath & Environment.NewLine)
    End Sub
End Class
