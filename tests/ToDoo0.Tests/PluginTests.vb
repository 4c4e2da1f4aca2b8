''' <summary>Plug-ins: the DLLs of the program folder's plugins folder, with the example plug-in (examples/SamplePlugin).</summary>
Public Class PluginTests
    Inherits ProgramTest

    ''' <summary>
    ''' Copies DLLs from the program folder into the plugins folder that FindPlugins reads.
    ''' </summary>
    Private Sub InstallPlugins(ParamArray dlls As String())
        Dim folder = Path.Combine(AppDir, "plugins")
        Directory.CreateDirectory(folder)
        For Each dll In dlls
            File.Copy(Path.Combine(AppDir, dll), Path.Combine(folder, dll))
        Next
    End Sub

    <Fact>
    Public Sub FindPluginsFindsThePluginClassesOfThePluginsFolderOnly()
        ' Before any install there is no plugins folder, so nothing is found.
        Assert.Empty(Global.ToDoo0.PluginInfo.FindPlugins())

        ' Iplugins.dll holds no plug-in class.
        InstallPlugins("SamplePlugin.dll", "Iplugins.dll")
        ' Single: both DLLs are loaded, but only the example DLL holds a class that can be
        ' assigned to IPlugin.
        Dim found = Assert.Single(Global.ToDoo0.PluginInfo.FindPlugins())

        ' Nothing as the host is enough here, because Name does not use the host.
        Assert.Equal("今日のToDoを追加", found.CreateInstance(Nothing).Name)
    End Sub

    <Fact>
    Public Sub PluginMenuEntryRunsThePluginThroughItsHostAndTheListShowsIt()
        WriteSettings(True)
        InstallPlugins("SamplePlugin.dll")
        Dim main = Start()
        ' Form1's start adds one menu entry per plug-in, with the plug-in's Name as its text.
        Dim entry = main.プラグインPToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = "今日のToDoを追加")

        Answer(AddressOf Ok)
        entry.PerformClick()
        Answer(AddressOf Ok)
        ' The installed-plugins entry lists each plug-in as name : description : version.
        main.プラグインPToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = "インストールされているプラグイン(&I)").PerformClick()

        Assert.NotNull(entry.Image)
        Assert.Equal({"プラグインのToDo,サンプルプラグインから追加しました,,プラグイン,未完了"}, File.ReadAllLines(DayFile(Date.Today)))
        Assert.Equal(CStr(Date.Today) & " にToDoを追加しました。", Said(0))
        Assert.Contains("今日のToDoを追加 : 今日の日付にサンプルのToDoを追加します : 1.0", Said(1))
    End Sub

    <Fact>
    Public Sub AddForAnotherDayWritesToThatDayOnly()
        WriteSettings(True)
        Dim other = Date.Today.AddDays(1)
        File.WriteAllLines(DayFile(Date.Today), {"牛乳,2本,,買い物,未完了"})
        File.WriteAllLines(DayFile(other), {"会議,資料を作る,,仕事,未完了"})
        Dim main = Start()

        ' The host is called directly with another day's date string; the grid, which shows today,
        ' keeps its one row, and only that day's file gains the line.
        CType(main, Iplugins.Plugin.IPluginHost).Add(Nothing, "出張", "大阪", "", "仕事", CStr(other))

        Assert.Equal(1, main.DataGridView1.Rows.Count)
        Assert.Equal({"牛乳,2本,,買い物,未完了"}, File.ReadAllLines(DayFile(Date.Today)))
        Assert.Equal({"会議,資料を作る,,仕事,未完了", "出張,大阪,,仕事,未完了"}, File.ReadAllLines(DayFile(other)))
    End Sub
End Class
