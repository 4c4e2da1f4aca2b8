Public Class StartedSettings

    Private Sub Cbutton_Click(sender As System.Object, e As System.EventArgs) Handles Cbutton.Click
        ' No leaves the form open; Yes ends the process without writing any settings.
        Dim result As MsgBoxResult = MessageBox.Show("設定をやめて終了しますか？", "ToDoo0 366", MessageBoxButtons.YesNo)
        If result = MsgBoxResult.Yes Then
            End
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when this option is cleared; only its checking opens the folder dialog.
    ''' </summary>
    Private Sub MySelectedRadioButton_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles MySelectedRadioButton.CheckedChanged
        If MySelectedRadioButton.Checked = False Then
            Exit Sub
        End If
        SelectedSaveFolderTextBox.ReadOnly = False

        If (FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Dim result As MsgBoxResult = MessageBox.Show("本当にこのフォルダに設定しますか？", "ToDoo0 366", MessageBoxButtons.YesNo)
            If result = MsgBoxResult.Yes Then
                SelectedSaveFolderTextBox.Text = FolderBrowserDialog1.SelectedPath
                ' Only this path creates the Files subfolder. Picking through the text box click
                ' sets the path without creating it.
                IO.Directory.CreateDirectory(FolderBrowserDialog1.SelectedPath & "\" & "Files")
            End If
        End If

    End Sub

    Private Sub SelectedSaveFolderTextBox_Click(sender As System.Object, e As System.EventArgs) Handles SelectedSaveFolderTextBox.Click
        SelectedSaveFolderTextBox.ReadOnly = False
        If (FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Dim result As MsgBoxResult = MessageBox.Show("本当にこのフォルダに設定しますか？", "ToDoo0 366", MessageBoxButtons.YesNo)
            If result = MsgBoxResult.Yes Then
                SelectedSaveFolderTextBox.Text = FolderBrowserDialog1.SelectedPath
            End If
        End If
    End Sub

    Private Sub Obutton_Click(sender As System.Object, e As System.EventArgs) Handles Obutton.Click
        ' VB compares Nothing as an empty string, so a blank box with the Documents option cleared
        ' is refused; any non-empty text passes.
        If SelectedSaveFolderTextBox.Text = Nothing AndAlso MydocSaveRadioButton.Checked = False Then
            MessageBox.Show("フォルダを指定して下さい！", "ToDoo0 366")
        Else
            Dim fs As IO.FileStream
            Dim [set] As New SetClass

            If MydocSaveRadioButton.Checked = True Then
                IO.Directory.CreateDirectory(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "ToDoo0" & "\" & "Files")
                ' The stored Documents path keeps a trailing backslash, unlike a folder taken from
                ' the dialog.
                [set].SaveFolder = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "ToDoo0" & "\"

            ElseIf MySelectedRadioButton.Checked = True Then
                [set].SaveFolder = SelectedSaveFolderTextBox.Text

            Else
                End
            End If

            ' If neither dialog option is checked, DialogShow keeps its default False.
            If CheckDialogShowRadioButton.Checked = True Then
                [set].DialogShow = True
            ElseIf CheckDialogHideRadioButton.Checked = True Then
                [set].DialogShow = False
            End If

            Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(SetClass))
            ' FileMode.Create overwrites any earlier Settings.xml.
            fs = New IO.FileStream(Application.StartupPath & "\\" & "Settings" & ".xml", System.IO.FileMode.Create)
            serializer.Serialize(fs, [set])
            fs.Close()

            Application.Restart()
        End If
    End Sub

    Private Sub MySelectedRadioButton_ContextMenuStripChanged(sender As System.Object, e As System.EventArgs) Handles MySelectedRadioButton.ContextMenuStripChanged

    End Sub
End Class

''' <summary>
''' XmlSerializer writes each public field as an element named after it, so renaming a field changes
''' the file format.
''' </summary>
Public Class SetClass
    Public SaveFolder As String
    Public DialogShow As Boolean
End Class
