''' <summary>The main window's jobs, used as the program joins them: the designer's wiring, Form1 as the default instance.</summary>
Public Class JobTests
    Inherits ProgramTest

    ''' <summary>A day chosen in the calendar, as a click on it raises DateSelected.</summary>
    Private Shared Sub SelectDay(main As Global.ToDoo0.Form1, day As Date)
        ' SetDate alone only moves the selection; invoking the protected OnDateSelected raises
        ' DateSelected as a click would, and that is what makes the form show that day's file.
        main.MonthCalendar1.SetDate(day)
        GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.MonthCalendar1, {New DateRangeEventArgs(day, day)})
    End Sub

    Private Shared Function Rows(main As Global.ToDoo0.Form1) As String()
        ' Each grid row becomes its cell values joined with commas, so the result compares
        ' directly with lines of a day's CSV file.
        Return main.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join(",", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))).ToArray()
    End Function

    <Fact>
    Public Sub ChoosingADayShowsThatDaysFile()
        WriteSettings(True)
        Dim other = Date.Today.AddDays(1)
        ' The file is for tomorrow, so today, shown at start, is empty, and only the switch of day
        ' brings this row in.
        File.WriteAllLines(DayFile(other), {"会議,資料を作る,,仕事,未完了"})
        Dim main = Start()

        SelectDay(main, other)
        Assert.Equal({"会議,資料を作る,,仕事,未完了"}, Rows(main))

        ' A day with no file gives an empty grid rather than keeping the previous day's rows.
        SelectDay(main, other.AddDays(1))
        Assert.Empty(Rows(main))
    End Sub

    <Fact>
    Public Sub AddAsksKeepsTheTextOnNoAndSavesTheToDoOnYes()
        WriteSettings(True)
        Dim main = Start()
        ' These are set inside the dialog answers, which run within the modal loops of the
        ' PerformClick below, so they are filled in before the asserts.
        Dim asked As String = Nothing, keptTitle As String = Nothing, savedOnNo As Boolean
        ' The answers come in turn: the entry window, the confirmation (No), the entry window
        ' still open with its text, and the confirmation again (Yes); the confirmation comes up
        ' because WriteSettings was given True.
        Answer(Sub(d)
                   Dim w = CType(d, Global.ToDoo0.WriteForm)
                   w.TitleTextBox.Text = "牛乳"
                   w.TextTextBox.Text = "2本" & Environment.NewLine & "低脂肪"
                   w.BikouTextBox.Text = "朝"
                   w.CategoryTextBox.Text = "買い物"
                   w.OKButton.PerformClick()
               End Sub,
               Sub(d)
                   asked = Message(d)
                   Click(d, "No")
               End Sub,
               Sub(d)
                   ' This is checked while the entry window is back after No, to show that No
                   ' wrote nothing.
                   savedOnNo = File.Exists(DayFile(Date.Today))
                   keptTitle = CType(d, Global.ToDoo0.WriteForm).TitleTextBox.Text
                   CType(d, Global.ToDoo0.WriteForm).OKButton.PerformClick()
               End Sub,
               Sub(d) Click(d, "Yes"))

        main.AddButton.PerformClick()

        Assert.Equal("本当にこれでよろしいですか？", asked)
        Assert.False(savedOnNo)
        Assert.Equal("牛乳", keptTitle)
        Assert.Equal({"牛乳,2本低脂肪,朝,買い物,未完了"}, File.ReadAllLines(DayFile(Date.Today)))
        Assert.Equal({"牛乳,2本低脂肪,朝,買い物,未完了"}, Rows(main))
    End Sub

    <Fact>
    Public Sub CommasAndQuotesInAToDoStayInTheirFields()
        ' With False no confirmation comes up, so the single answer covers the whole add.
        WriteSettings(False)
        Dim main = Start()
        Answer(Sub(d)
                   Dim w = CType(d, Global.ToDoo0.WriteForm)
                   ' A comma in the title and quotes in the remark; the assert checks that they
                   ' come back unchanged, each in its own field.
                   w.TitleTextBox.Text = "牛乳, パン"
                   w.TextTextBox.Text = "2本"
                   w.BikouTextBox.Text = """朝"""
                   w.CategoryTextBox.Text = "買い物"
                   w.OKButton.PerformClick()
               End Sub)
        main.AddButton.PerformClick()

        ' Selecting today again reloads the grid from the file, so the check is on the saved and
        ' re-read values, not on the typed ones.
        SelectDay(main, Date.Today)

        Assert.Equal({"牛乳, パン", "2本", """朝""", "買い物", "未完了"}, main.DataGridView1.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))
    End Sub

    <Fact>
    Public Sub DeleteFromTheMenuRemovesTheCurrentRowAndSavesIt()
        WriteSettings(True)
        File.WriteAllLines(DayFile(Date.Today), {"一,a,,x,未完了", "二,b,,y,未完了"})
        Dim main = Start()
        ' The menu's delete acts on the current row, here the first one.
        main.DataGridView1.CurrentCell = main.DataGridView1.Rows(0).Cells(0)
        Dim asked As String = Nothing
        Answer(Sub(d)
                   asked = Message(d)
                   Click(d, "Yes")
               End Sub)

        main.削除DToolStripMenuItem.PerformClick()

        Assert.Equal("現在の行を削除します。本当によろしいですか？", asked)
        ' Reloading shows that the deletion was written to the file and not only removed from the
        ' grid.
        SelectDay(main, Date.Today)
        Assert.Equal({"二,b,,y,未完了"}, Rows(main))
    End Sub

    <Fact>
    Public Sub DeleteWithoutARowSaysItCannotDelete()
        WriteSettings(False)
        Dim main = Start()

        ' The grid starts empty, so the button and the menu item both refuse with the same
        ' message, and each click's box is answered by its own Ok.
        Answer(AddressOf Ok)
        main.DelButton.PerformClick()
        Answer(AddressOf Ok)
        main.削除DToolStripMenuItem.PerformClick()

        Assert.Equal({"この行は削除できません。", "この行は削除できません。"}, Said)
    End Sub

    <Fact>
    Public Sub DoubleClickShowsTheContentAndTogglesDone()
        WriteSettings(True)
        File.WriteAllLines(DayFile(Date.Today), {"牛乳,2本買う,,買い物,未完了"})
        Dim main = Start()
        ' OnCellDoubleClick is protected, so it is invoked through reflection to raise
        ' CellDoubleClick as a real double click would.
        Dim doubleClick = GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        main.DataGridView1.CurrentCell = main.DataGridView1.Rows(0).Cells(0)

        doubleClick.Invoke(main.DataGridView1, {New DataGridViewCellEventArgs(0, 0)})
        Assert.Equal("2本買う", main.ContentRichTextBox.Text)
        ' The first double click marks the row 完了! and the second one marks it back to 未完了, and
        ' each change is written straight to the file.
        Assert.Equal({"牛乳,2本買う,,買い物,完了!"}, File.ReadAllLines(DayFile(Date.Today)))

        doubleClick.Invoke(main.DataGridView1, {New DataGridViewCellEventArgs(0, 0)})
        Assert.Equal({"牛乳,2本買う,,買い物,未完了"}, File.ReadAllLines(DayFile(Date.Today)))
    End Sub

    <Fact>
    Public Sub MonthMemoShowsAtStartAndOnlyOkWritesIt()
        ' OK ends in Application.Restart, which in the runner's test AppDomain (no entry assembly) only throws.
        Assert.Null(Reflection.Assembly.GetEntryAssembly())
        WriteSettings(True)
        ' The month memo is the month number with .txt in Files, for example 12.txt in December.
        Dim memo = Path.Combine(SaveFolder, "Files", Date.Now.Month & ".txt")
        File.WriteAllText(memo, "今月の予定")
        Dim main = Start()
        Assert.Equal("今月の予定", main.ThisMonthMemoRichTextBox.Text)

        Answer(Sub(d)
                   CType(d, Global.ToDoo0.ThisMonthMemoAdd).RichTextBox1.Text = "書かない"
                   ' Button2 leaves without writing, so the file keeps its earlier text.
                   CType(d, Global.ToDoo0.ThisMonthMemoAdd).Button2.PerformClick()
               End Sub)
        main.MonthMemoAddButton.PerformClick()
        Assert.Equal("今月の予定", File.ReadAllText(memo))

        Dim written As String = Nothing
        Answer(Sub(d)
                   CType(d, Global.ToDoo0.ThisMonthMemoAdd).RichTextBox1.Text = "新しいメモ"
                   CType(d, Global.ToDoo0.ThisMonthMemoAdd).OKButton.PerformClick()
               End Sub,
               Sub(d)
                   ' This is read while the completion box is still open, which shows the file is
                   ' already written before OK is pressed.
                   written = Message(d) & " " & File.ReadAllText(memo)
                   Click(d, "OK")
               End Sub)
        main.MonthMemoAddButton.PerformClick()
        Assert.Equal("メモの追加が完了しました! 新しいメモ", written)
    End Sub

    <Fact>
    Public Sub FirstRunWantsAFolderForTheChosenFolderOptionThenWritesTheSettings()
        ' OK ends in Application.Restart, which in the runner's test AppDomain (no entry assembly) only throws.
        Assert.Null(Reflection.Assembly.GetEntryAssembly())
        Dim said As String = Nothing
        ' The first step drives the settings window itself; each check of the chosen-folder option
        ' opens a folder dialog that a later step closes, and the first OK with no folder brings
        ' the message that the third step answers.
        Answer(Sub(d)
                   Dim s = CType(d, Global.ToDoo0.StartedSettings)
                   s.MySelectedRadioButton.Checked = True
                   s.Obutton.PerformClick()
                   ' Going back to the documents option opens no folder dialog.
                   s.MydocSaveRadioButton.Checked = True
                   s.MySelectedRadioButton.Checked = True
                   ' The folder is typed in, because the folder dialogs are closed without a
                   ' choice.
                   s.SelectedSaveFolderTextBox.Text = SaveFolder
                   s.CheckDialogHideRadioButton.Checked = True
                   s.Obutton.PerformClick()
               End Sub,
               Sub(d) d.Close(),
               Sub(d)
                   said = Message(d)
                   Click(d, "OK")
               End Sub,
               Sub(d) d.Close())

        ' Without Settings.xml, showing Form1 brings up the first-run settings window.
        Start()

        Assert.Equal("フォルダを指定して下さい！", said)
        ' Two folder dialogs (Mono's DialogForm), one each time the option is checked; the settings window,
        ' left open when Restart throws, is closed by the test.
        Assert.Equal({"StartedSettings", "DialogForm", "MessageBoxForm", "DialogForm", "StartedSettings"}, Seen)
        Dim settings = XDocument.Load(Path.Combine(AppDir, "Settings.xml")).Root
        Assert.Equal(SaveFolder, settings.Element("SaveFolder").Value)
        ' Choosing CheckDialogHideRadioButton is stored as a DialogShow of false.
        Assert.Equal("false", settings.Element("DialogShow").Value)
    End Sub

    <Fact>
    Public Sub PasswordRefusesEmptyAndDifferingEntriesAndIsAskedForAtTheNextStart()
        WriteSettings(True)
        Dim main = Start()
        ' Each run of the password menu begins with a Yes box before any entry.
        Dim yes As Action(Of Form) = Sub(d) Click(d, "Yes")

        ' An empty entry is refused after one input, and differing entries after two; neither run
        ' writes p.t0d0dat.
        Answer(yes, Sub(d) Enter(d, ""), AddressOf Ok)
        main.パスワード設定PToolStripMenuItem.PerformClick()
        Answer(yes, Sub(d) Enter(d, "abc"), Sub(d) Enter(d, "abd"), AddressOf Ok)
        main.パスワード設定PToolStripMenuItem.PerformClick()
        Assert.False(File.Exists(Path.Combine(AppDir, "p.t0d0dat")))
        ' With matching entries, the match is reported, another Yes box follows, and then the
        ' creation notice and the warning about p.t0d0dat, which Said records.
        Answer(yes, Sub(d) Enter(d, "abc"), Sub(d) Enter(d, "abc"), AddressOf Ok, yes, AddressOf Ok, AddressOf Ok)
        main.パスワード設定PToolStripMenuItem.PerformClick()

        ' Disposing the form lets My.Forms make a new Form1, whose start now asks for the password
        ' in an InputBox.
        main.Dispose()
        Answer(Sub(d) Enter(d, "abc"), AddressOf Ok)
        Start()

        Assert.Equal({"パスワードを空にする事はできません!",
                      "入力されたパスワードは等しいものではありませんでした。" & vbCrLf & "再度ご確認の上、設定を実施下さい。",
                      "入力されたパスワードは同じものと判断されました。",
                      "パスワードの作成が完了しました。",
                      "「p.t0d0dat」は、削除・変更等は行わないで下さい。",
                      "認証しました。"}, Said)
    End Sub
End Class
