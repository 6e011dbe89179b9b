' Stand-in for WScript.Shell, the Windows Script Host's COM object, with only the members that
' CreateShortCut calls. Save writes the shortcut's fields as text lines; the binary .lnk format is not rebuilt.
<ProgId("WScript.Shell")>
Public Class Shell
    Public Function SpecialFolders(name As String) As String
        Return Directory.CreateDirectory(Environment.GetFolderPath([Enum].Parse(GetType(Environment.SpecialFolder), name))).FullName
    End Function

    Public Function ExpandEnvironmentStrings(text As String) As String
        Return Environment.ExpandEnvironmentVariables(text)
    End Function

    Public Function CreateShortCut(path As String) As Shortcut
        Return New Shortcut With {.FullName = path}
    End Function
End Class

Public Class Shortcut
    Public Property FullName As String
    Public Property TargetPath As String
    Public Property WorkingDirectory As String
    Public Property Description As String
    Public Property WindowStyle As Integer
    Public Property IconLocation As String

    Public Sub Save()
        File.WriteAllLines(FullName, {"TargetPath=" & TargetPath, "WorkingDirectory=" & WorkingDirectory,
            "Description=" & Description, "WindowStyle=" & WindowStyle, "IconLocation=" & IconLocation})
    End Sub
End Class
