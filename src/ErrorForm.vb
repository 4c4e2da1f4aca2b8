''' <summary>
''' Window that shows the text of an exception.
''' </summary>
Public Class ErrorForm

    ''' <summary>
    ''' 例外の内容(text)を表示するウィンドウを作る
    ''' </summary>
    Public Sub New(ByVal text As String)
        InitializeComponent()
        Me.ErrorTextBox.Text = text
    End Sub
End Class
