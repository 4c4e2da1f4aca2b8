Namespace Plugin

    ''' <summary>
    ''' プラグインが実装するインターフェイス
    ''' </summary>
    Public Interface IPlugin
        ''' <summary>プラグインメニューに表示される名前</summary>
        ReadOnly Property Name() As String
        ''' <summary>プラグインの説明</summary>
        ReadOnly Property Description() As String
        ''' <summary>プラグインのバージョン</summary>
        ReadOnly Property Version() As String
        ''' <summary>プラグインを読み込んだホスト</summary>
        Property Host() As IPluginHost
        ''' <summary>メニューから選ばれた時に実行される</summary>
        Sub Run()
    End Interface
End Namespace
