Public Class 更新Test
    ' Runs the built updater as a user does, in a folder named 日配 that holds an old 日配.exe, the
    ' stand-ins and the sample jp.rar, and checks what each job leaves behind.
    <Fact>
    Public Sub 更新全程()
        Dim root = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim app = Path.Combine(root, "日配"), home = Path.Combine(root, "home")
        Directory.CreateDirectory(app)
        For Each name In Directory.GetFiles(AppContext.BaseDirectory)
            File.Copy(name, Path.Combine(app, Path.GetFileName(name)))
        Next
        File.WriteAllText(Path.Combine(app, "日配.exe"), "old")
        ' An extraction that takes longer than ten seconds: 日配 starts only once it has ended.
        File.Copy(Path.Combine(app, "unrar.exe"), Path.Combine(app, "unrar.sh"))
        File.WriteAllText(Path.Combine(app, "unrar.exe"), "#!/bin/sh" & vbLf & "sleep 11" & vbLf & "exec ./unrar.sh ""$@""" & vbLf)
        Dim start As New ProcessStartInfo("mono", "更新後替換.exe") With {.WorkingDirectory = app, .UseShellExecute = False}
        start.EnvironmentVariables("HOME") = home
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim clock = Stopwatch.StartNew()
        Using run = Process.Start(start)
            Assert.True(run.WaitForExit(60000))
            Assert.Equal(0, run.ExitCode)
        End Using
        Assert.True(clock.Elapsed.TotalSeconds >= 17)
        Assert.Equal("日配 更新版", File.ReadAllText(Path.Combine(app, "資料", "版本.txt")).Trim())
        Assert.Equal("日配 started", File.ReadAllText(Path.Combine(app, "日配.log")).Trim())
        Dim link = File.ReadAllLines(Path.Combine(home, "Desktop", "日配.LNK"))
        Dim exe = Path.Combine(Path.GetFileName(root), "日配") & "\日配.exe"
        Assert.Contains(link, Function(line) line.StartsWith("TargetPath=") AndAlso line.EndsWith(exe))
        Assert.Contains(link, Function(line) line.StartsWith("IconLocation=") AndAlso line.EndsWith(exe & ",0"))
        Assert.Contains("Description=日配 By dralatix", link)
        Directory.Delete(root, True)
    End Sub
End Class
