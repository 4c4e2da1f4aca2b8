''' <summary>
''' プラグインの情報(DLLのパスとクラス名)
''' </summary>
Public Class PluginInfo
    Private _location As String
    Private _className As String

    Private Sub New(ByVal path As String, ByVal cls As String)
        Me._location = path
        Me._className = cls
    End Sub

    ''' <summary>
    ''' 本体フォルダのpluginsフォルダにあるDLLから、IPluginを実装したクラスを探す
    ''' </summary>
    Public Shared Function FindPlugins() As PluginInfo()
        Dim plugins As New List(Of PluginInfo)
        Dim folder As String = Application.StartupPath & "\plugins"
        If IO.Directory.Exists(folder) = False Then
            Return plugins.ToArray()
        End If
        For Each dll As String In IO.Directory.GetFiles(folder, "*.dll")
            Dim asm As Reflection.Assembly = Reflection.Assembly.LoadFrom(dll)
            For Each t As Type In asm.GetExportedTypes()
                If t.IsClass AndAlso Not t.IsAbstract AndAlso GetType(Iplugins.Plugin.IPlugin).IsAssignableFrom(t) Then
                    plugins.Add(New PluginInfo(dll, t.FullName))
                End If
            Next
        Next
        Return plugins.ToArray()
    End Function

    ''' <summary>
    ''' プラグインのクラスのインスタンスを作り、ホストを渡す
    ''' </summary>
    Public Function CreateInstance(ByVal host As Iplugins.Plugin.IPluginHost) As Iplugins.Plugin.IPlugin
        Dim asm As Reflection.Assembly = Reflection.Assembly.LoadFrom(Me._location)
        Dim plugin As Iplugins.Plugin.IPlugin = CType(asm.CreateInstance(Me._className), Iplugins.Plugin.IPlugin)
        plugin.Host = host
        Return plugin
    End Function
End Class
