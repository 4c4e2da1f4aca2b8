''' <summary>
''' Dialog that hands the rich-text box's text to Form1.Monthmemoadd2 when OK is pressed, then
''' closes; Button2 closes it without passing anything.
''' </summary>
Public Class ThisMonthMemoAdd

    Private Sub RichTextBox1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        ' Hands the clicked link's text to the shell to open.
        System.Diagnostics.Process.Start(e.LinkText)

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Form1.Monthmemoadd2(RichTextBox1.Text)
        Me.Close()
    End Sub
End Class
