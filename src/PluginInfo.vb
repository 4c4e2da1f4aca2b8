''' <summary>
''' プラグインの情報(pluginsフォルダのDLLにある、IPluginを実装したクラス)
''' </summary>
Public Class PluginInfo
    ''' <summary>
    ''' The plug-in class found by FindPlugins; because the constructor is private, only FindPlugins
    ''' makes these.
    ''' </summary>
    Private _type As Type

    Private Sub New(ByVal t As Type)
        Me._type = t
    End Sub

    ''' <summary>
    ''' 本体フォルダのpluginsフォルダにあるDLLから、IPluginを実装したクラスを探す
    ''' </summary>
    Public Shared Function FindPlugins() As PluginInfo()
        Dim plugins As New List(Of PluginInfo)
        Dim folder As String = Application.StartupPath & "\plugins"
        ' If there is no plugins folder, the result is an empty array, not an error.
        If IO.Directory.Exists(folder) = False Then
            Return plugins.ToArray()
        End If
        For Each dll As String In IO.Directory.GetFiles(folder, "*.dll")
            ' Every DLL in the folder is loaded, including ones with no plug-in class; one that
            ' cannot be loaded throws out of FindPlugins.
            Dim asm As Reflection.Assembly = Reflection.Assembly.LoadFrom(dll)
            For Each t As Type In asm.GetExportedTypes()
                ' Only concrete classes assignable to IPlugin are taken, so interfaces and
                ' abstract classes are skipped.
                If t.IsClass AndAlso Not t.IsAbstract AndAlso GetType(Iplugins.Plugin.IPlugin).IsAssignableFrom(t) Then
                    plugins.Add(New PluginInfo(t))
                End If
            Next
        Next
        Return plugins.ToArray()
    End Function

    ''' <summary>
    ''' プラグインのクラスのインスタンスを作り、ホストを渡す
    ''' </summary>
    Public Function CreateInstance(ByVal host As Iplugins.Plugin.IPluginHost) As Iplugins.Plugin.IPlugin
        ' Activator.CreateInstance needs a public parameterless constructor; the host is set
        ' before the plug-in is returned, so Run can use it.
        Dim plugin As Iplugins.Plugin.IPlugin = CType(Activator.CreateInstance(Me._type), Iplugins.Plugin.IPlugin)
        plugin.Host = host
        Return plugin
    End Function
End Class
