''' <summary>
''' Tests the program's start: the real startup through My.Application, the about window, and the
''' error window shown when Form1's Load fails. They rely on ProgramTest for the settings file, the
''' data folder and the answers to dialogs.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartShowsTheSelectedDaysToDos()
        WriteSettings(True)
        File.WriteAllLines(DayFile(Date.Today), {"牛乳,買う,朝,家,未完了", "電話,歯医者,,用事,完了!"})
        Dim rows As New List(Of String)
        ' Application.Run blocks until the main form closes, so a timer reads the grid from inside
        ' the message loop and then closes the form to end Run.
        Dim look As New Timer With {.Interval = 100}
        AddHandler look.Tick,
            Sub()
                look.Stop()
                ' This is the instance that My.Application made its main form.
                Dim main = Global.ToDoo0.My.MyProject.Forms.Form1
                For Each row As DataGridViewRow In main.DataGridView1.Rows
                    rows.Add(String.Join(",", row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value)))
                Next
                main.Close()
            End Sub
        look.Start()

        ' The start as the program makes it: My.Application creates Form1 as its main form.
        Global.ToDoo0.My.MyProject.Application.Run(New String() {})

        ' Both lines, including the one already 完了!, appear as they were read from today's file.
        Assert.Equal({"牛乳,買う,朝,家,未完了", "電話,歯医者,,用事,完了!"}, rows)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheLogoNameAndVersionAndCloses()
        WriteSettings(True)
        Dim main = Start()
        Dim about As Global.ToDoo0.AboutBox1 = Nothing
        Dim logo As Drawing.Image = Nothing
        Dim name As String = Nothing
        Answer(Sub(d)
                   about = CType(d, Global.ToDoo0.AboutBox1)
                   logo = about.LogoPictureBox.Image
                   name = about.LabelProductName.Text & " " & about.LabelVersion.Text
                   about.OKButton.PerformClick()
               End Sub)

        ' The about window is modal; the answer reads it and then presses OK.
        main.バージョン情報AToolStripMenuItem.PerformClick()

        Assert.NotNull(logo)
        ' The product name and the assembly version as AboutBox1_Load formats them.
        Assert.Equal("ToDoo0 366 バージョン 1.0.0.0", name)
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub ErrorWindowShowsTheExceptionOfAFailedLoad()
        ' DialogShow is set to yes, which is not a boolean.
        File.WriteAllText(Path.Combine(AppDir, "Settings.xml"), "<SetClass><SaveFolder>" & SaveFolder & "</SaveFolder><DialogShow>yes</DialogShow></SetClass>")

        ' Load fails on the DialogShow that is no boolean; the form hands the exception to the program's ThreadException handler.
        Start()

        ' The error window stays open after Start returns and is found among the open forms.
        Dim shown = Application.OpenForms.OfType(Of Global.ToDoo0.ErrorForm)().First()
        Assert.Contains("System.FormatException", shown.ErrorTextBox.Text)
        Assert.Contains("Form1_Load", shown.ErrorTextBox.Text)
    End Sub
End Class
