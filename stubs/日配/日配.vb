' Stand-in for 日配.exe, the main program that the updater starts again (not rebuilt here): it only
' writes a line into 日配.log in its working folder, so that a run shows it started. jp.rar holds its build.
Module 日配
    Sub Main()
        IO.File.AppendAllText("日配.log", "日配 started" & vbCrLf)
    End Sub
End Module
