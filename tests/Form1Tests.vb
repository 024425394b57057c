''' <summary>
''' Runs the main form, the videos form and the folder form on a fresh profile through the Program
''' helpers. Each test runs on its own UI thread and writes the list files it needs, while Dialogs
''' answers and records every modal box. The trial tests rely on there being no registry keys and on
''' a wrong serial, so the form falls back to trial mode. The list tests rely on the TvList layout,
''' where each category line is followed by its channel count and that many name and URL pairs.
''' </summary>
Public Class Form1Tests

    <Fact>
    Sub StartsOnTheTrialPath()
        OnUiThread(Sub()
                       FreshProfile()
                       Using dialogs As New Dialogs
                           Dim form As Form1 = App.Form1
                           form.Show()
                           ' Dialogs types a wrong serial into the input box, so the trial notice
                           ' is followed by the rejection, and Said holds them in that order.
                           Assert.StartsWith("This is a trial version", dialogs.Said(0))
                           Assert.StartsWith("Sorry you have entered an invalid serial number.", dialogs.Said(1))
                           Assert.Equal("Trial", form.Tag)
                           ' In trial mode only the first, eighth and fifth buttons stay enabled;
                           ' Select keeps the array's order, so each position matches one button.
                           Assert.Equal({True, False, False, False, False, True, True}, {form.ToolStripButton1, form.ToolStripButton2, form.ToolStripButton3, form.ToolStripButton6, form.ToolStripButton7, form.ToolStripButton8, form.ToolStripButton5}.Select(Function(b) b.Enabled))
                           Assert.True(form.Timer2.Enabled)
                           ' 900000 ms is 15 minutes, the trial length that the expiry box names.
                           Assert.Equal(900000, form.Timer2.Interval)
                           Assert.Equal({"http://www.streamportal.example/ad.htm", "http://www.streamportal.example", "http://www.videosearchhub.example", "http://www.cartoonhub.example", "http://www.broadcastlist.example", "http://www.browserbar.example", "http://gamesite.example", "http://www.cinemaguide.example/"},
                                        {form.LinkLabel1, form.LinkLabel2, form.LinkLabel3, form.LinkLabel4, form.LinkLabel5, form.LinkLabel6, form.LinkLabel7, form.LinkLabel8}.Select(Function(l) CStr(l.Links(0).LinkData)))
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Sub TvChannelsFillTheTreeAMissingListLeavesItAndABrokenListIsReported()
        OnUiThread(Sub()
                       FreshProfile("TV.ini", TvList)
                       Using dialogs As New Dialogs
                           Dim form As Form1 = App.Form1
                           form.Show()
                           ' TvList gives two categories; the second, Music, holds two channels,
                           ' and each channel's Tag carries its URL.
                           Assert.Equal({"News", "Music"}, form.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                           Assert.Equal({"Music One", "Music Two"}, form.TreeView1.Nodes(1).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                           Assert.Equal("http://music.example/two.asx", form.TreeView1.Nodes(1).Nodes(1).Tag)
                           Assert.Equal("GoggleboxTV - Tv Channels", form.Text)

                           ' With the list file gone, pressing the TV button leaves the tree as it
                           ' was rather than emptying it.
                           My.Computer.FileSystem.DeleteFile(form.mydocs & "\TV.ini")
                           form.ToolStripButton1.PerformClick()
                           Assert.Equal(2, form.TreeView1.Nodes.Count)

                           ' A list cut short is reported, and the next list still opens.
                           IO.File.WriteAllText(form.mydocs & "\TV.ini", TvList.Remove(TvList.IndexOf("Music Two")))
                           form.ToolStripButton1.PerformClick()
                           ' Cutting the text before "Music Two" leaves Music's count at 2 with
                           ' only one channel after it, so reading runs off the end and the error
                           ' text, ending in a carriage return, is shown.
                           Assert.Equal("Error: Input past end of file." & vbCr, dialogs.Said.Last)
                           IO.File.WriteAllText(form.mydocs & "\TV.ini", TvList)
                           form.ToolStripButton1.PerformClick()
                           ' Music shows both channels again, so the failed read did not stop the
                           ' next load.
                           Assert.Equal(2, form.TreeView1.Nodes(1).Nodes.Count)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Sub SelectingAChannelPlaysItAndACategoryPlaysNothing()
        OnUiThread(Sub()
                       FreshProfile("TV.ini", TvList)
                       Using New Dialogs
                           Dim form As Form1 = App.Form1
                           form.Show()
                           form.TreeView1.SelectedNode = form.TreeView1.Nodes(1)
                           ' A category node has no Tag, so the player's URL stays empty.
                           Assert.Equal("", form.AxWindowsMediaPlayer1.URL)
                           form.TreeView1.SelectedNode = form.TreeView1.Nodes(0).Nodes(0)
                           Assert.Equal("http://news.example/one.asx", form.AxWindowsMediaPlayer1.URL)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Sub FavesAreAddedViewedAndRemoved()
        OnUiThread(Sub()
                       FreshProfile("TV.ini", TvList)
                       Using dialogs As New Dialogs
                           Dim form As Form1 = App.Form1
                           form.Show()
                           form.ViewTheFavesToolStripMenuItem.PerformClick()
                           Assert.Equal("You must add some channels to the faves" & vbCrLf & "before you can view them", dialogs.Said.Last)
                           ' Clearing the selection exercises the add command's guard against
                           ' having no channel.
                           form.TreeView1.SelectedNode = Nothing
                           form.AddSelectedTrackToFavesToolStripMenuItem.PerformClick()
                           Assert.Equal("You must select a channel before you can" & vbCrLf & "add it to faves", dialogs.Said.Last)

                           form.TreeView1.SelectedNode = form.TreeView1.Nodes(1).Nodes(0)
                           form.AddSelectedTrackToFavesToolStripMenuItem.PerformClick()
                           ' Emptying the tree first shows that viewing the faves fills it with
                           ' the saved channel alone, with its name as Text and its URL as Tag.
                           form.TreeView1.Nodes.Clear()
                           form.ViewTheFavesToolStripMenuItem.PerformClick()
                           Assert.Equal("Music One", form.TreeView1.Nodes(0).Text)
                           Assert.Equal("http://music.example/one.asx", form.TreeView1.Nodes(0).Tag)

                           form.TreeView1.SelectedNode = form.TreeView1.Nodes(0)
                           form.RemoveSelectedFromFavesToolStripMenuItem.PerformClick()
                           Assert.Equal(0, form.TreeView1.Nodes.Count)
                           ' Four boxes: the two trial ones at start-up and the two warnings; a
                           ' successful add, view or remove shows none.
                           Assert.Equal(4, dialogs.Said.Count)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Sub VideosListVidIniPlayTheSelectedVideoAndCloseBackToForm1()
        OnUiThread(Sub()
                       ' Vid.ini uses the same layout as TvList: list name, category, count 1,
                       ' then one name and one URL.
                       FreshProfile("Vid.ini", "[videos]" & vbLf & "Trailers" & vbLf & "1" & vbLf & "Trailer One" & vbLf & "http://trailers.example/one.wmv" & vbLf)
                       Using New Dialogs
                           App.Form1.Show()
                           ' Hiding Form1 first mirrors how it hides itself when opening the
                           ' videos form, so the close handler's Show is what makes it visible
                           ' again.
                           App.Form1.Hide()
                           Dim videos As YT_Video = App.YT_Video
                           videos.Show()
                           Assert.Equal("Trailers", videos.TreeView1.Nodes(0).Text)
                           videos.TreeView1.SelectedNode = videos.TreeView1.Nodes(0).Nodes(0)
                           Assert.Equal("http://trailers.example/one.wmv", videos.AxWindowsMediaPlayer1.URL)
                           videos.Close()
                           Assert.True(App.Form1.Visible)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Sub TrialExpiryStopsPlayingAndClosesTheForm()
        OnUiThread(Sub()
                       FreshProfile()
                       Using dialogs As New Dialogs
                           Dim form As Form1 = App.Form1
                           form.Show()
                           form.AxWindowsMediaPlayer1.URL = "http://news.example/one.asx"
                           ' An interval of 1 ms makes the trial timer fire almost at once instead
                           ' of after 15 minutes.
                           form.Timer2.Interval = 1
                           Dim duringTheBox As Object() = Nothing
                           ' OnAnswer runs while the expiry box is still open, so it records the
                           ' form's state before the box is answered.
                           dialogs.OnAnswer = Sub() duringTheBox = {form.Enabled, form.AxWindowsMediaPlayer1.URL}
                           WaitFor(Function() form.IsDisposed)
                           Assert.StartsWith("Your 15 mins trial has ended", dialogs.Said.Last)
                           ' By the time the box appears, the form is disabled and playback is
                           ' cleared; the form is closed and disposed only after the answer.
                           Assert.Equal({False, ""}, duringTheBox)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Sub Form3ShowsTheDocumentsFolderAndTheProgramsFolder()
        OnUiThread(Sub()
                       App.Form3.Show()
                       ' Form3 lists the system documents folder and then the program's data
                       ' folder, each after the same label.
                       Assert.Equal({"MyDocuments = " & My.Computer.FileSystem.SpecialDirectories.MyDocuments, "MyDocuments = " & App.Form1.mydocs}, App.Form3.RichTextBox1.Lines)
                   End Sub)
    End Sub
End Class
