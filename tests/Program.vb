' Helpers that run the program's forms as a user would: on a UI thread of their own, with a fresh
' profile folder, answering each modal dialog as it opens.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Program

    ' The program's default form instances, as its own code reaches them.
    ReadOnly Property App As GoggleboxTV.My.MyProject.MyForms
        Get
            Return Global.GoggleboxTV.My.MyProject.Forms
        End Get
    End Property

    ' Runs a test's steps on a new UI thread, so that My.Forms gives fresh default instances.
    Sub OnUiThread(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Dim ui As New Threading.Thread(Sub()
                                           Try
                                               steps()
                                           Catch ex As Exception
                                               failure = ex
                                           End Try
                                           For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                                               form.Dispose()
                                           Next
                                       End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' A channel list in the layout FillTree reads: a "[list name]" line, then each category's name and
    ' channel count, then each channel's name and URL.
    Public Const TvList As String = "[tv channels]
News
1
News One
http://news.example/one.asx
Music
2
Music One
http://music.example/one.asx
Music Two
http://music.example/two.asx
"

    ' Starts from a fresh profile: no data folder and no registry keys of the program's, then writes
    ' each named file's text into the data folder.
    Sub FreshProfile(ByVal ParamArray nameAndText() As String)
        Dim mydocs As String = App.Form1.mydocs
        If My.Computer.FileSystem.DirectoryExists(mydocs) Then My.Computer.FileSystem.DeleteDirectory(mydocs, FileIO.DeleteDirectoryOption.DeleteAllContents)
        My.Computer.FileSystem.CreateDirectory(mydocs)
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\" & App.Form1.appname, False)
        For i As Integer = 0 To nameAndText.Length - 1 Step 2
            IO.File.WriteAllText(mydocs & "\" & nameAndText(i), nameAndText(i + 1))
        Next
    End Sub

    ' Pumps messages until the condition holds, for at most ten seconds.
    Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(condition())
    End Sub
End Module

' Answers each modal dialog as it opens, as a user would: types a wrong serial (never the real one)
' into its text box, if it has one, and presses its default button. Said holds what each dialog said:
' Mono's message box keeps its text in msgbox_text, the input box in a label.
Class Dialogs
    Implements IDisposable

    Public ReadOnly Said As New List(Of String)
    Public OnAnswer As Action = Sub()
                                End Sub
    Private WithEvents Clock As New Timer With {.Interval = 20, .Enabled = True}

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
            Dim message = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Said.Add(If(message Is Nothing, form.Controls.OfType(Of Label).Select(Function(l) l.Text).FirstOrDefault(), message.GetValue(form)))
            OnAnswer()
            For Each box In form.Controls.OfType(Of TextBox)
                box.Text = "not-a-serial"
            Next
            CType(form.AcceptButton, Button).PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class
