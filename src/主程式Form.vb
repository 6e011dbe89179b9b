' On first display the form counts down on a label, then extracts jp.rar into the parent folder
' with unrar, puts a desktop shortcut to 日配.exe in the app's folder, starts that program and
' closes.
Imports System.IO
Imports System.Reflection
Public Class 主程式Form
    Dim i As Short
    ''' <summary>
    ''' Mid from position 7 drops the first six characters of the directory string built from the
    ''' assembly's CodeBase URI.
    ''' </summary>
    Dim appPath As String = Mid(Path.GetDirectoryName([Assembly].GetExecutingAssembly().GetName().CodeBase), 7)
    Private Sub 主程式Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        倒數Label.Visible = True
        ' Counts 5 down to 0 inclusive, so six label updates with Delay(1) between them.
        For i = 5 To 0 Step -1
            倒數Label.Text = "等待日配完全關閉" & i & "秒後開始"
            Delay(1)
        Next i
        倒數Label.Visible = False
        呼叫()
        Me.Close()
    End Sub
    Private Sub CreateShortCut(ByRef strFolder As String, ByRef strExe As String, ByRef strName As String)
        Dim objWSShell As Object, objLink As Object

        'Make the link's target correspond to the variables that
        'were passed to this subroutine.
        objWSShell = CreateObject("WScript.Shell")
        ' Case-insensitive replace, so "日配.exe" becomes "日配.LNK" on the desktop.
        objLink = objWSShell.CreateShortCut(objWSShell.SpecialFolders("Desktop") & "\" & Replace(strExe, ".EXE", ".LNK", 1, -1, vbTextCompare))
        objLink.TargetPath = objWSShell.ExpandEnvironmentStrings(strFolder & "\" & strExe)
        objLink.WorkingDirectory = strFolder
        objLink.Description = strName
        objLink.WindowStyle = 4
        objLink.IconLocation = objWSShell.ExpandEnvironmentStrings(strFolder & "\" & strExe & ",0")
        objLink.Save
    End Sub
    Private Sub 呼叫()
        ' Waits until unrar has finished; the shortcut and restart follow the extraction.
        Shell("unrar.exe x -o+ -r jp.rar ..", AppWinStyle.MinimizedFocus, True, -1)
        CreateShortCut(appPath, "日配.exe", "日配 By dralatix")
        ' Waits at most 10000 ms for 日配.exe to exit before returning, after which the form closes.
        Shell("日配.exe", AppWinStyle.NormalFocus, True, 10000)
    End Sub
    Private Sub 主程式Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
