''' <summary>Plug-ins: the DLLs of the program folder's plugins folder, with the example plug-in (examples/SamplePlugin).</summary>
Public Class PluginTests
    Inherits ProgramTest

    Private Sub InstallPlugins(ParamArray dlls As String())
        Dim folder = Path.Combine(AppDir, "plugins")
        Directory.CreateDirectory(folder)
        For Each dll In dlls
            File.Copy(Path.Combine(AppDir, dll), Path.Combine(folder, dll))
        Next
    End Sub

    <Fact>
    Public Sub FindPluginsFindsThePluginClassesOfThePluginsFolderOnly()
        Assert.Empty(Global.ToDoo0.PluginInfo.FindPlugins())

        ' Iplugins.dll holds no plug-in class.
        InstallPlugins("SamplePlugin.dll", "Iplugins.dll")
        Dim found = Assert.Single(Global.ToDoo0.PluginInfo.FindPlugins())

        Assert.Equal("今日のToDoを追加", found.CreateInstance(Nothing).Name)
    End Sub

    <Fact>
    Public Sub PluginMenuEntryRunsThePluginThroughItsHostAndTheListShowsIt()
        WriteSettings(True)
        InstallPlugins("SamplePlugin.dll")
        Dim main = Start()
        Dim entry = main.プラグインPToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = "今日のToDoを追加")
        Dim said As New List(Of String)
        Dim ok As Action(Of Form) = Sub(d)
                                        said.Add(Message(d))
                                        Click(d, "OK")
                                    End Sub

        Answer(ok)
        entry.PerformClick()
        Answer(ok)
        main.プラグインPToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = "インストールされているプラグイン(&I)").PerformClick()

        Assert.NotNull(entry.Image)
        Assert.Equal({"プラグインのToDo,サンプルプラグインから追加しました,,プラグイン,未完了"}, File.ReadAllLines(DayFile(Date.Today)))
        Assert.Equal(CStr(Date.Today) & " にToDoを追加しました。", said(0))
        Assert.Contains("今日のToDoを追加 : 今日の日付にサンプルのToDoを追加します : 1.0", said(1))
    End Sub
End Class
