''' <summary>
''' Shows the program's own product name and assembly version in the title and labels when the about
''' window loads, and closes the window on OK.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' このプログラム自身のアセンブリ情報を表示する
        Dim info As New ApplicationServices.AssemblyInfo(GetType(AboutBox1).Assembly)
        Me.Text = String.Format("{0} のバージョン情報", info.ProductName)
        Me.LabelProductName.Text = info.ProductName
        Me.LabelVersion.Text = String.Format("バージョン {0}", info.Version.ToString)
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
