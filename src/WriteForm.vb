Public Class WriteForm

    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        If Form1.DialogShow = True Then
            Dim dr As MsgBoxResult = MessageBox.Show("本当にこれでよろしいですか？",
                                                     "ToDoo0 366",
                                                     MessageBoxButtons.YesNo)
            ' Answering No skips the write and leaves the dialog open with its input intact, so
            ' the user can edit and press OK again.
            If dr = MsgBoxResult.Yes Then
                Form1.ToDoWrite(Me.TitleTextBox.Text, Me.TextTextBox.Text, Me.BikouTextBox.Text, Me.CategoryTextBox.Text)
                Me.Close()
            End If
        Else
            Form1.ToDoWrite(Me.TitleTextBox.Text, Me.TextTextBox.Text, Me.BikouTextBox.Text, Me.CategoryTextBox.Text)
            Me.Close()
        End If

    End Sub
End Class
