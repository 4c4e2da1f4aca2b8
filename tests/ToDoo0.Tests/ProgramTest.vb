''' <summary>
''' The program's folder (Application.StartupPath: the runner runs from this output folder), a data folder
''' of the test's own, the main window as the program makes it (My.Forms' Form1) and answers to its dialogs.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly AppDir As String = Application.StartupPath
    Protected ReadOnly SaveFolder As String = Path.Combine(Path.GetTempPath(), "todoo0-" & Guid.NewGuid().ToString("N"))
    ''' <summary>The type name of each dialog that came up, in turn.</summary>
    Protected ReadOnly Seen As New List(Of String)
    ''' <summary>The texts of the MessageBoxes answered by Ok, in turn.</summary>
    Protected ReadOnly Said As New List(Of String)
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private lastAnswered As Form
    Private WithEvents DialogTimer As New Timer With {.Interval = 50}

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(SaveFolder, "Files"))
    End Sub

    Protected Sub WriteSettings(dialogShow As Boolean)
        Dim settings = <SetClass><SaveFolder><%= SaveFolder %></SaveFolder><DialogShow><%= dialogShow.ToString().ToLower() %></DialogShow></SetClass>
        settings.Save(Path.Combine(AppDir, "Settings.xml"))
    End Sub

    ''' <summary>The data file of a day, named as the program names it (yyyy-MM-dd under ja-JP).</summary>
    Protected Function DayFile(day As Date) As String
        Return Path.Combine(SaveFolder, "Files", CStr(day.Date).Replace("/", "-") & ".csv")
    End Function

    ''' <summary>Shows the main window; its Load reads the settings, the data and the plug-ins.</summary>
    Protected Function Start() As Global.ToDoo0.Form1
        Dim main = Global.ToDoo0.My.MyProject.Forms.Form1
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Each step answers the next modal dialog that comes up; one that comes up after the last step is closed.</summary>
    Protected Sub Answer(ParamArray steps As Action(Of Form)())
        For Each s In steps
            answers.Enqueue(s)
        Next
        DialogTimer.Start()
    End Sub

    Private Sub DialogTimer_Tick(sender As Object, e As EventArgs) Handles DialogTimer.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing OrElse dialog Is lastAnswered Then Return
        lastAnswered = dialog
        Seen.Add(dialog.GetType().Name)
        If answers.Count = 0 Then
            dialog.Close()
            Return
        End If
        Dim answerNow = answers.Dequeue()
        ' Run outside the tick: a dialog that the answer opens gets its own tick. A dialog still open after its
        ' answer (WriteForm after No) takes the next step.
        dialog.BeginInvoke(New MethodInvoker(
            Sub()
                Try
                    answerNow(dialog)
                Finally
                    lastAnswered = Nothing
                End Try
            End Sub))
    End Sub

    ''' <summary>Clicks the button of a dialog (MessageBox: Yes, No, OK; InputBox: OK, Cancel).</summary>
    Protected Shared Sub Click(dialog As Control, text As String)
        For Each c As Control In dialog.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then
                CType(c, Button).PerformClick()
                Return
            End If
            If c.HasChildren Then Click(c, text)
        Next
    End Sub

    ''' <summary>The text of a MessageBox (Mono draws it; no control holds it).</summary>
    Protected Shared Function Message(dialog As Form) As String
        Return CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog))
    End Function

    ''' <summary>Notes the text of a MessageBox in Said and presses OK.</summary>
    Protected Sub Ok(dialog As Form)
        Said.Add(Message(dialog))
        Click(dialog, "OK")
    End Sub

    ''' <summary>Types into an InputBox and presses OK.</summary>
    Protected Shared Sub Enter(inputBox As Form, text As String)
        inputBox.Controls.OfType(Of TextBox)().Single().Text = text
        Click(inputBox, "OK")
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        DialogTimer.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        ' Lets Mono hand the windows' destruction to the X server.
        Application.DoEvents()
        Global.ToDoo0.My.MyProject.Forms.Form1 = Nothing
        For Each name In {"Settings.xml", "p.t0d0dat"}
            File.Delete(Path.Combine(AppDir, name))
        Next
        If Directory.Exists(Path.Combine(AppDir, "plugins")) Then Directory.Delete(Path.Combine(AppDir, "plugins"), True)
        Directory.Delete(SaveFolder, True)
    End Sub
End Class
