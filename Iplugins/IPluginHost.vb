Namespace Plugin

    ''' <summary>
    ''' プラグインを読み込む本体が実装するインターフェイス
    ''' </summary>
    Public Interface IPluginHost
        ''' <summary>本体のメインフォーム</summary>
        ReadOnly Property MainForm() As System.Windows.Forms.Form
        ''' <summary>本体のフォルダ</summary>
        ReadOnly Property MyPath() As String
        ''' <summary>指定された日(dates)のCSVにToDoを追加する</summary>
        Sub Add(ByVal plugin As IPlugin, ByVal Title As String, ByVal Text As String, ByVal Bikou As String, ByVal Category As String, ByVal dates As String)
        ''' <summary>本体でメッセージを表示する</summary>
        Sub ShowMessage(ByVal plugin As IPlugin, ByVal msg As String)
    End Interface
End Namespace
