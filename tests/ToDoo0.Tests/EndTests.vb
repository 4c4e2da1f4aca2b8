''' <summary>
''' The jobs that end the program (End): they run in the program's own process, ToDoo0.exe beside the tests,
''' driven through its windows with xdotool.
''' </summary>
Public Class EndTests
    Inherits ProgramTest

    Private program As Process

    Private Sub Launch()
        program = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDir, "ToDoo0.exe") & """") With {.UseShellExecute = False})
    End Sub

    ''' <summary>Waits for a shown window named so (a button's window bears its text) and runs xdotool's commands on it (%1).</summary>
    Private Shared Sub OnWindow(name As String, commands As String)
        Using x = Process.Start(New ProcessStartInfo("xdotool", "search --sync --onlyvisible --name ""^" & name & "$"" " & commands) With {.UseShellExecute = False})
            Assert.True(x.WaitForExit(30000), "no window " & name)
        End Using
    End Sub

    Private Sub AssertEnded()
        Assert.True(program.WaitForExit(30000), "the program is still running")
        Assert.Equal(0, program.ExitCode)
    End Sub

    <Fact>
    Public Sub ExitMenuEndsTheProgram()
        WriteSettings(True)
        Launch()
        ' ファイル(&F) > 終了(&E)
        OnWindow("ToDoo0 366", "windowfocus --sync %1 sleep 1 key alt+f sleep 1 key e")
        AssertEnded()
    End Sub

    <Fact>
    Public Sub WrongPasswordEndsTheProgram()
        WriteSettings(True)
        ' The password file's format: the password in Base64, that again in Base64.
        Dim once = Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("abc"))
        File.WriteAllText(Path.Combine(AppDir, "p.t0d0dat"), Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(once)))
        Launch()
        OnWindow("Cancel", "sleep 0.5 type wrong")
        OnWindow("OK", "mousemove --window %1 5 5 click 1 sleep 1")
        ' 入力されたパスワードは間違っています。
        OnWindow("OK", "mousemove --window %1 5 5 click 1")
        AssertEnded()
    End Sub

    <Fact>
    Public Sub FirstRunCancelAsksThenEndsWithoutSettings()
        Launch()
        OnWindow("Cancel", "mousemove --window %1 5 5 click 1")
        ' 設定をやめて終了しますか？
        OnWindow("Yes", "mousemove --window %1 5 5 click 1")
        AssertEnded()
        Assert.False(File.Exists(Path.Combine(AppDir, "Settings.xml")))
    End Sub

    Public Overrides Sub Dispose()
        If Not program.HasExited Then program.Kill()
        program.Dispose()
        MyBase.Dispose()
    End Sub
End Class
