Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.XPath
Imports System.Threading

Public Class Form1
    Implements Iplugins.Plugin.IPluginHost

    ''' <summary>
    ''' Filled from the Settings.xml SaveFolder element in Form1_Load. Every data path is its Value
    ''' followed by "\\Files\", so the handlers below that use it expect Load to have run past the
    ''' settings check.
    ''' </summary>
    Dim dt As New DataTable
    Private svdir As XElement
    ''' <summary>
    ''' Read from the Settings.xml DialogShow element. When True, DelButton_Click asks for
    ''' confirmation before removing a row.
    ''' </summary>
    Public DialogShow As Boolean

    ''' <summary>
    ''' Hooked to Application.ThreadException only when no debugger is attached. The exception text
    ''' is shown in a non-modal ErrorForm and the application keeps running.
    ''' </summary>
    Public Sub Application_ThreadException( _
        ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        Dim frm As New ErrorForm(e.Exception.ToString)
        'エラーの内容をダイアログボックスで表示
        frm.Show()
    End Sub

    Public ReadOnly Property MainForm() As System.Windows.Forms.Form Implements Iplugins.Plugin.IPluginHost.MainForm
        Get
            Return Me
        End Get
    End Property

    ''' <summary>
    ''' Plugins get this startup folder. The plugins subfolder under it is what the add-plugin menu
    ''' item opens.
    ''' </summary>
    Public ReadOnly Property MyPath() As String Implements Iplugins.Plugin.IPluginHost.MyPath
        Get
            Return System.Windows.Forms.Application.StartupPath
        End Get
    End Property
    ''' <summary>
    ''' Runs in this order: exception hook, first-run setup, optional password check, settings, data
    ''' folder, this month's memo, the selected day's CSV rows, then plugins. Each later step
    ''' depends on svdir from the settings step.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Debugger.IsAttached = False Then
            ' 例外をキャッチした時に発生するイベントをフックする
            AddHandler System.Windows.Forms.Application.ThreadException, _
                    AddressOf Me.Application_ThreadException
        End If
        '設定ファイルがなかったら
        If File.Exists(Application.StartupPath + "\\Settings.xml") = False Then
            ' On first run the setup dialog is shown and Load returns at once. Settings, data and
            ' plugins are not loaded, so svdir stays Nothing for this session.
            Dim scf As New StartedSettings
            scf.ShowDialog(Me)
            scf.Dispose()
            Exit Sub
        End If
        If File.Exists(Application.StartupPath + "\\p.t0d0dat") Then
            Dim srp As New StreamReader(Application.StartupPath + "\\p.t0d0dat")
            Dim stre As String = srp.ReadToEnd()
            srp.Close()
            ' The password file holds Base64 of the UTF-8 bytes of Base64 of the UTF-8 password,
            ' as the password menu handler writes it. Two decode rounds recover the plain text,
            ' which is compared directly with the input.
            Dim rawdata As Byte() = Convert.FromBase64String(stre)
            Dim stre2 As String = System.Text.Encoding.UTF8.GetString(rawdata)
            Dim rawdata2 As Byte() = Convert.FromBase64String(stre2)
            Dim stred As String = System.Text.Encoding.UTF8.GetString(rawdata2)
            Dim inputs As String = InputBox("パスワードを入力して下さい。", "ToDoo0 366")
            ' A wrong or cancelled entry ends the whole process with End, before any data is read.
            If inputs = stred Then
                MessageBox.Show("認証しました。", "ToDoo0 366")
            Else
                MessageBox.Show("入力されたパスワードは間違っています。", "ToDoo0 366")
                End
            End If
        End If
        '設定ファイル読み込み
        Dim sr2 As New StreamReader(Application.StartupPath + "\\Settings.xml")
        Dim XDoc As XDocument = XDocument.Parse(sr2.ReadToEnd)
        sr2.Close()
        sr2.Dispose()
        'データディレクトリ取得
        svdir = XDoc.XPathSelectElement("SetClass/SaveFolder")
        DialogShow = CBool(XDoc.XPathSelectElement("SetClass/DialogShow"))
        'データディレクトリの存在確認
        If Directory.Exists(svdir.Value & "\\Files\") = False Then
            Directory.CreateDirectory(svdir.Value & "\\Files\")
        End If

        '初期化
        CSVDataSet.CSVDataTable.Clear()
        'カレンダーのパスを取得
        Dim dates As String = MonthCalendar1.SelectionRange.Start.Date
        dates.Replace("/", "-")
        '今月のメモ帳を開く
        Dim nowdate As Date
        nowdate = Now()
        ' The memo file is named by the current month number only, for example 5.txt for May. The
        ' calendar selection plays no part, so each year's memo for a month shares one file.
        Dim nowmonth As Integer = nowdate.Month
        If File.Exists(svdir.Value & "\\Files\" & nowmonth & ".txt") Then
            Dim srx As New StreamReader(svdir.Value & "\\Files\" & nowmonth & ".txt")
            ThisMonthMemoRichTextBox.Text = srx.ReadToEnd
            sr2.Close()
            srx.Dispose()
        End If
        ' The day's file name is the culture's short date string of the selected calendar day,
        ' with slashes replaced by hyphens so it is a valid file name. With no file for the day
        ' the table stays empty, but plugins are still set up.
        If File.Exists(svdir.Value & "\\Files\" & dates.Replace("/", "-") & ".csv") = False Then
            Pluginset()
            Exit Sub
        End If


        '区切り文字を「,」に設定
        Dim sp As Char() = ",".ToCharArray()

        Dim sr As New StreamReader(svdir.Value & "\\Files\" & dates.Replace("/", "-") & ".csv")

        Dim line As String, values As String()
        '行が取得できなくなるまで繰り返す
        While sr.Peek() >= 0
            '1行読み込む
            line = sr.ReadLine()
            ' CsvSplit keeps commas inside quoted fields. An empty line returns Nothing from the
            ' parser, and that case is skipped by the length check below.
            values = CsvSplit(line, sp)
            '項目が5つに満たない行(空行など)は読み飛ばす
            If values Is Nothing OrElse values.Length < 5 Then Continue While

            ' The five columns are title, content, note, category and status, in the same order
            ' Save writes them.
            CSVDataSet.CSVDataTable.AddCSVDataTableRow(values(0), values(1), values(2), values(3), values(4))
        End While

        '閉じる
        sr.Close()
        sr.Dispose()
        Pluginset()
    End Sub
    Dim plugins As Iplugins.Plugin.IPlugin()
    ''' <summary>
    ''' Called once from Load, so the About item is inserted at position 1 of the plugin menu only
    ''' once. Each plugin gets one menu item, in discovery order.
    ''' </summary>
    Private Sub Pluginset()
        Dim pinfos As PluginInfo() = PluginInfo.FindPlugins()
        プラグインPToolStripMenuItem.DropDownItems.Insert(1, New ToolStripMenuItem("インストールされているプラグイン(&I)", Nothing, New EventHandler(AddressOf menuAbout_Click)))
        ' With no plugins found the bounds become -1, giving an empty array. The loops then add
        ' nothing, and the About dialog lists no plugins.
        ReDim plugins(pinfos.Length - 1)
        For i As Integer = 0 To plugins.Length - 1
            plugins(i) = CType(pinfos(i).CreateInstance(Me), Iplugins.Plugin.IPlugin)
        Next
        For Each plugin As Iplugins.Plugin.IPlugin In plugins
            Dim item As New ToolStripMenuItem(plugin.Name, My.Resources._Plugins, New EventHandler(AddressOf menuPlugin_Click))
            プラグインPToolStripMenuItem.DropDownItems.Add(item)
        Next
    End Sub

    Private Sub menuPlugin_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        For Each plugin As Iplugins.Plugin.IPlugin In plugins
            ' Plugins are matched by the menu item's text. If two plugins share a name, only the
            ' first one in the array runs.
            If item.Text = plugin.Name Then
                plugin.Run()
                Exit For
            End If
        Next
    End Sub
    Private Sub menuAbout_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim msg As String = "インストールされているプラグイン" & vbCrLf & _
            "（名前 : 説明 : バージョン）" & vbCrLf & vbCrLf
        For Each plugin As Iplugins.Plugin.IPlugin In plugins
            ' Each line ends with vbLf, while the header uses vbCrLf.
            msg += String.Format("{0} : {1} : {2}" & vbLf, plugin.Name, plugin.Description, plugin.Version)
        Next
        MessageBox.Show(msg)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Clears and reloads the bound table from the file for the newly selected day, using the same
    ''' parsing as Load. If there is no file the grid simply stays empty; nothing is written here.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        '初期化
        CSVDataSet.CSVDataTable.Clear()
        'カレンダーのパスを取得
        Dim dates As String = MonthCalendar1.SelectionRange.Start.Date
        dates.Replace("/", "-")

        If File.Exists(svdir.Value & "\\Files\" & dates.Replace("/", "-") & ".csv") = False Then
            Exit Sub
        End If

        '区切り文字を「,」に設定
        Dim sp As Char() = ",".ToCharArray()

        Dim sr As New StreamReader(svdir.Value & "\\Files\" & dates.Replace("/", "-") & ".csv")

        Dim line As String, values As String()
        '行が取得できなくなるまで繰り返す
        While sr.Peek() >= 0
            '1行読み込む
            line = sr.ReadLine()
            values = CsvSplit(line, sp)
            '項目が5つに満たない行(空行など)は読み飛ばす
            If values Is Nothing OrElse values.Length < 5 Then Continue While

            CSVDataSet.CSVDataTable.AddCSVDataTableRow(values(0), values(1), values(2), values(3), values(4))
        End While

        '閉じる
        sr.Close()
        sr.Dispose()

    End Sub

    ''' <summary>
    ''' Adds a row to the currently shown day with status 未完了 and rewrites that day's file. Line
    ''' breaks in the content are removed so one row stays on one CSV line.
    ''' </summary>
    Public Sub ToDoWrite(Title As String, Text As String, Bikou As String, Category As String)
        CSVDataSet.CSVDataTable.AddCSVDataTableRow(Title, Text.Replace(Environment.NewLine, Nothing), Bikou, Category, "未完了")
        Save()
    End Sub

    Public Sub Add(plugin As Iplugins.Plugin.IPlugin, Title As String, Text As String, Bikou As String, Category As String, dates As String) Implements Iplugins.Plugin.IPluginHost.Add
        '表示中の日なら表に加えてその日の全行を書き直し、別の日ならその日のCSVにこの行だけを書き足す
        Dim shown As Boolean = (dates.Replace("/", "-") = CStr(MonthCalendar1.SelectionRange.Start.Date).Replace("/", "-"))
        ' If the target is the shown day, the row joins the bound table and the whole file is
        ' overwritten. Otherwise a fresh one-row table is appended to that day's file, creating it
        ' if absent. For example, adding to another day writes one line, while adding to the shown
        ' day rewrites all of its rows.
        Dim table As CSVDataSet.CSVDataTableDataTable = If(shown, CSVDataSet.CSVDataTable, New CSVDataSet.CSVDataTableDataTable)
        table.AddCSVDataTableRow(Title, Text.Replace(vbCrLf, Nothing), Bikou, Category, "未完了")

        Dim str As String
        Dim sw As New StreamWriter(svdir.Value & "\\Files\" & dates.Replace("/", "-") & ".csv", Not shown)

        For Each dt As CSVDataSet.CSVDataTableRow In table

            str = CsvField(dt.タイトル) & "," & CsvField(dt.内容) & "," & CsvField(dt.備考) & "," & CsvField(dt.カテゴリ) & "," & dt.進行状況
            '出力する
            sw.WriteLine(str)
        Next
        sw.Close()
        sw.Dispose()
    End Sub

    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        Dim wf As New WriteForm
        wf.ShowDialog(Me)
        wf.Dispose()

    End Sub

    Private Sub DelButton_Click(sender As Object, e As EventArgs) Handles DelButton.Click, 削除DToolStripMenuItem.Click
        Try

            If DialogShow = True Then
                Dim result As MsgBoxResult
                result = MessageBox.Show("現在の行を削除します。本当によろしいですか？", "ToDoo0 366", MessageBoxButtons.YesNo)

                Select Case result
                    Case MsgBoxResult.Yes
                        ' MessageBox.Show returns a DialogResult. Its Yes value converts to
                        ' MsgBoxResult.Yes, so the comparison works. Answering No leaves the table
                        ' as it is, and Save below rewrites it unchanged.
                        CSVDataTableBindingSource.RemoveAt(DataGridView1.CurrentRow.Index)
                End Select
            Else
                CSVDataTableBindingSource.RemoveAt(DataGridView1.CurrentRow.Index)
            End If
            Save()
        Catch ex As NullReferenceException
            MessageBox.Show("この行は削除できません。")
        End Try
    End Sub

    Private Sub 終了EToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了EToolStripMenuItem.Click
        End
    End Sub

    Private Sub 追加AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 追加AToolStripMenuItem.Click
        Dim wf As New WriteForm
        wf.ShowDialog(Me)
        wf.Dispose()

    End Sub

    ''' <summary>
    ''' Overwrites the selected day's file with every row of the bound table. This relies on the
    ''' table holding exactly that day's rows, which Load and MonthCalendar1_DateSelected ensure.
    ''' The status field is written without quoting.
    ''' </summary>
    Public Sub Save()
        'カレンダーのパスを取得
        Dim dates As String = MonthCalendar1.SelectionRange.Start.Date
        dates.Replace("/", "-")
        Dim str As String
        Dim sw As New StreamWriter(svdir.Value & "\\Files\" & dates.Replace("/", "-") & ".csv", False)
        For Each dt As CSVDataSet.CSVDataTableRow In CSVDataSet.CSVDataTable
            str = CsvField(dt.タイトル) & "," & CsvField(dt.内容) & "," & CsvField(dt.備考) & "," & CsvField(dt.カテゴリ) & "," & dt.進行状況
            '出力する
            sw.WriteLine(str)
        Next
        sw.Close()
        sw.Dispose()
    End Sub
    '「,」か「"」を含む項目は「"」で囲む(中の「"」は2つ重ねる)
    Private Shared Function CsvField(field As String) As String
        If field.Contains(",") OrElse field.Contains("""") Then
            ' For example, a field a,"b is written as "a,""b".
            Return """" & field.Replace("""", """""") & """"
        End If
        Return field
    End Function
    '1行を区切り文字で項目に分ける(「"」で囲まれた項目の中では分けない)
    Private Shared Function CsvSplit(line As String, sp As Char()) As String()
        ' TextFieldParser reads just this one line. The caller therefore never gets fields that
        ' span lines, and an empty line gives Nothing.
        Dim parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(New StringReader(line))
        parser.SetDelimiters(New String(sp))
        parser.TrimWhiteSpace = False
        Try
            CsvSplit = parser.ReadFields()
        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
            '「"」で始まっても囲まれていない項目(「"」を囲まずに書いていた頃の行)
            CsvSplit = line.Split(sp)
        End Try
        parser.Close()
    End Function
    Private Sub データフォルダを開くOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles データフォルダを開くOToolStripMenuItem.Click
        Process.Start(svdir.Value & "\\Files\")
    End Sub

    Private Sub パスワード設定PToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles パスワード設定PToolStripMenuItem.Click
        Dim re As MsgBoxResult
        re = MessageBox.Show("パスワードを設定できます。ただし、解析できる可能性十分にあります。" & vbCrLf & "本当に設定しますか?" & vbCrLf & "(安全のために、確認ダイアログの表示をしないとされた方にも、" & vbCrLf & "表示させていただいております。)", "ToDoo0 366", MessageBoxButtons.YesNo)
        Select Case re
            Case MsgBoxResult.Yes
                Dim stred As String
                stred = InputBox("設定するパスワードを入力して下さい。", "ToDoo0 366")
                If stred = Nothing Then
                    MessageBox.Show("パスワードを空にする事はできません!")
                    Exit Sub
                End If
                Dim stredconf As String
                stredconf = InputBox("確認用のために、再度入力してください。", "ToDoo0 366")
                If stred = stredconf Then
                    MessageBox.Show("入力されたパスワードは同じものと判断されました。")
                    re = MessageBox.Show("本当にこのパスワードに設定しますか?", "ToDoo0 366", MessageBoxButtons.YesNo)
                    Select Case re
                        Case MsgBoxResult.Yes
                            ' This mirrors the check in Form1_Load, which undoes exactly two
                            ' Base64 rounds. Any change to this encoding must change both places
                            ' together.
                            Dim rawstr As Byte() = Encoding.UTF8.GetBytes(stred)
                            Dim crypted As String = Convert.ToBase64String(rawstr)
                            Dim rawstr2 As Byte() = Encoding.UTF8.GetBytes(crypted)
                            Dim res As String = Convert.ToBase64String(rawstr2)
                            ' The StreamWriter overwrites any existing password file. The new
                            ' password applies from the next start.
                            Dim sw As New StreamWriter(Application.StartupPath + "\\p.t0d0dat")
                            sw.Write(res)
                            sw.Close()
                            sw.Dispose()
                            MessageBox.Show("パスワードの作成が完了しました。", "ToDoo0 366")
                            MessageBox.Show("「p.t0d0dat」は、削除・変更等は行わないで下さい。", "ToDoo0 366")
                    End Select
                Else
                    MessageBox.Show("入力されたパスワードは等しいものではありませんでした。" & vbCrLf & "再度ご確認の上、設定を実施下さい。", "ToDoo0 366")
                    Exit Sub
                End If
        End Select
    End Sub

    Private Sub バージョン情報AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョン情報AToolStripMenuItem.Click
        Dim am As New AboutBox1
        am.ShowDialog(Me)
        am.Dispose()
    End Sub

    ''' <summary>
    ''' A double-click shows the row's content (column 1) and toggles its status (column 4). Only
    ''' the exact text 完了! becomes 未完了; any other value becomes 完了!. The change is then saved.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try
            ContentRichTextBox.Text = DataGridView1.CurrentRow.Cells(1).Value.ToString
            If DataGridView1.CurrentRow.Cells(4).Value = "完了!" Then
                DataGridView1.CurrentRow.Cells(4).Value = "未完了"
            Else
                DataGridView1.CurrentRow.Cells(4).Value = "完了!"
            End If
            Save()
        Catch ex As InvalidCastException

        End Try
    End Sub

    Private Sub ContentRichTextBox_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles ContentRichTextBox.LinkClicked
        ' The link text is passed to the shell, which opens it with its default handler.
        Process.Start(e.LinkText)
    End Sub

    Private Sub ThisMonthMemoRichTextBox_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles ThisMonthMemoRichTextBox.LinkClicked
        Process.Start(e.LinkText)
    End Sub

    Private Sub MonthMemoAddButton_Click(sender As Object, e As EventArgs) Handles MonthMemoAddButton.Click
        Dim tmma As New ThisMonthMemoAdd
        tmma.ShowDialog()
        tmma.Dispose()
    End Sub
    ''' <summary>
    ''' Overwrites, rather than appends to, the current month's memo file with the given content. It
    ''' then restarts the application so Load reads the memo back into the textbox.
    ''' </summary>
    Public Sub Monthmemoadd2(Content As String)
        Dim nowdate As Date
        nowdate = Now()
        Dim nowmonth As Integer = nowdate.Month
        Dim sw As New StreamWriter(svdir.Value & "\\Files\" & nowmonth & ".txt")
        sw.Write(Content)
        sw.Close()
        sw.Dispose()
        MessageBox.Show("メモの追加が完了しました!", "ToDoo0 366")
        ' 再起動
        Application.Restart()
    End Sub
    ''' <summary>
    ''' The plugin argument is ignored; every message is shown the same way.
    ''' </summary>
    Public Sub ShowMessage(ByVal plugin As Iplugins.Plugin.IPlugin, ByVal msg As String) Implements Iplugins.Plugin.IPluginHost.ShowMessage
        MessageBox.Show(msg)
    End Sub

    Private Sub プラグインの追加AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles プラグインの追加AToolStripMenuItem.Click
        Process.Start(Application.StartupPath & "\plugins")
    End Sub

    Private Sub 作者サイトSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 作者サイトSToolStripMenuItem.Click
        Process.Start("http://www.author-site.example")
    End Sub
End Class
