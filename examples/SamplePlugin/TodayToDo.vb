''' <summary>
''' プラグインの例: 今日のToDoを1件追加し、追加したことを本体に表示させる
''' </summary>
Public Class TodayToDo
    Implements Iplugins.Plugin.IPlugin

    ''' <summary>
    ''' The host given through Host; Run calls Add and ShowMessage on it without a check, so Host
    ''' has to be set before Run.
    ''' </summary>
    Private _host As Iplugins.Plugin.IPluginHost

    Public ReadOnly Property Name() As String Implements Iplugins.Plugin.IPlugin.Name
        Get
            Return "今日のToDoを追加"
        End Get
    End Property

    Public ReadOnly Property Description() As String Implements Iplugins.Plugin.IPlugin.Description
        Get
            Return "今日の日付にサンプルのToDoを追加します"
        End Get
    End Property

    Public ReadOnly Property Version() As String Implements Iplugins.Plugin.IPlugin.Version
        Get
            Return "1.0"
        End Get
    End Property

    Public Property Host() As Iplugins.Plugin.IPluginHost Implements Iplugins.Plugin.IPlugin.Host
        Get
            Return _host
        End Get
        Set(ByVal value As Iplugins.Plugin.IPluginHost)
            _host = value
        End Set
    End Property

    Public Sub Run() Implements Iplugins.Plugin.IPlugin.Run
        ' 本体と同じく、日付を文字列にしたもの(例: 2026/12/14)で日を指定する
        Dim today As String = CStr(Date.Today)
        _host.Add(Me, "プラグインのToDo", "サンプルプラグインから追加しました", "", "プラグイン", today)
        _host.ShowMessage(Me, today & " にToDoを追加しました。")
    End Sub
End Class
