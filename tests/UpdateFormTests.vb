' Runs against the stand-in update server (stubs/UpdateServer), which http_proxy points at.
Public Class UpdateFormTests

    <Fact>
    Sub ANewerVersionReplacesTheListsAndTheSameVersionIsKept()
        OnUiThread(Sub()
                       ' The other two lists hold "old" so that a replacement shows, and with no
                       ' local version file the current version reads v0.
                       FreshProfile("TV.ini", TvList, "Rad.ini", "old", "Vid.ini", "old")
                       Using New Dialogs
                           Dim form As Form1 = App.Form1
                           form.Show()
                           form.ToolStripButton5.PerformClick()
                           Dim update As UpdateForm = App.UpdateForm
                           ' The update completes later, so WaitFor pumps messages until the
                           ' status label ends with "Done." rather than checking at once.
                           WaitFor(Function() update.Label4.Text.EndsWith("Done."))
                           Assert.Equal("Current Version: v0", update.Label2.Text)
                           Assert.Equal("Available Version: v2", update.Label3.Text.Trim())
                           Assert.NotEqual("old", IO.File.ReadAllText(form.mydocs & "\Rad.ini"))
                           Assert.NotEqual("old", IO.File.ReadAllText(form.mydocs & "\Vid.ini"))
                           form.ToolStripButton1.PerformClick()
                           ' The served TV list has the categories Sport and Kids, so the tree now
                           ' shows the downloaded list instead of TvList.
                           Assert.Equal({"Sport", "Kids"}, form.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

                           update.Close()
                           form.ToolStripButton5.PerformClick()
                           ' Closing disposes the form, so the default instance is a new one whose
                           ' check sees the stored v2 and downloads nothing.
                           update = App.UpdateForm
                           WaitFor(Function() update.Label4.Visible)
                           Assert.Equal("Current Version: v2", update.Label2.Text.Trim())
                           Assert.Equal("You Already Have The Latest Version.", update.Label4.Text)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Sub AFailedDownloadKeepsTheListsAndTheVersionSoTheNextUpdateTriesAgain()
        ' UPDATE_SITE names the folder the update server serves; its files sit under the update
        ' folder, and the path is read before the UI thread starts.
        Dim site As String = Environ("UPDATE_SITE") & "\update\"
        OnUiThread(Sub()
                       FreshProfile("TV.ini", TvList, "Rad.ini", "old", "Vid.ini", "old")
                       Using New Dialogs
                           Dim form As Form1 = App.Form1
                           form.Show()
                           Try
                               ' The version file cannot be had.
                               My.Computer.FileSystem.RenameFile(site & "version.txt", "version.away")
                               form.ToolStripButton5.PerformClick()
                               ' With version.txt renamed, the server answers 404, and that error
                               ' message ends up as the update form's caption.
                               Assert.Equal("The remote server returned an error: (404) Not Found.", App.UpdateForm.Text)
                               ' The local version file still reads 0 after the failed check.
                               Assert.Equal("0", IO.File.ReadAllText(form.mydocs & "\update\version.txt"))
                               App.UpdateForm.Close()

                               ' A newer version is found, but one of its lists cannot be had.
                               My.Computer.FileSystem.RenameFile(site & "version.away", "version.txt")
                               My.Computer.FileSystem.RenameFile(site & "Rad.ini", "Rad.away")
                               form.ToolStripButton5.PerformClick()
                               Assert.Equal("The remote server returned an error: (404) Not Found.", App.UpdateForm.Text)
                               ' One missing list keeps all three lists and the version at 0, so
                               ' the next update sees a newer version and tries again.
                               Assert.Equal({TvList, "old", "old", "0"}, {"TV.ini", "Rad.ini", "Vid.ini", "update\version.txt"}.Select(Function(f) IO.File.ReadAllText(form.mydocs & "\" & f)))
                           Finally
                               ' The served files are restored even when an assertion fails, so
                               ' later tests find the server folder whole.
                               If IO.File.Exists(site & "version.away") Then My.Computer.FileSystem.RenameFile(site & "version.away", "version.txt")
                               If IO.File.Exists(site & "Rad.away") Then My.Computer.FileSystem.RenameFile(site & "Rad.away", "Rad.ini")
                           End Try
                       End Using
                   End Sub)
    End Sub
End Class
