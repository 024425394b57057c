' Runs against the stand-in update server (stubs/UpdateServer), which http_proxy points at.
Public Class UpdateFormTests

    <Fact>
    Sub ANewerVersionReplacesTheListsAndTheSameVersionIsKept()
        OnUiThread(Sub()
                       FreshProfile("TV.ini", TvList, "Rad.ini", "old", "Vid.ini", "old")
                       Using New Dialogs
                           Dim form As Form1 = App.Form1
                           form.Show()
                           form.ToolStripButton5.PerformClick()
                           Dim update As UpdateForm = App.UpdateForm
                           WaitFor(Function() update.Label4.Text.EndsWith("Done."))
                           Assert.Equal("Current Version: v0", update.Label2.Text)
                           Assert.Equal("Available Version: v2", update.Label3.Text.Trim())
                           Assert.NotEqual("old", IO.File.ReadAllText(form.mydocs & "\Rad.ini"))
                           Assert.NotEqual("old", IO.File.ReadAllText(form.mydocs & "\Vid.ini"))
                           form.ToolStripButton1.PerformClick()
                           Assert.Equal({"Sport", "Kids"}, form.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

                           update.Close()
                           form.ToolStripButton5.PerformClick()
                           update = App.UpdateForm
                           WaitFor(Function() update.Label4.Visible)
                           Assert.Equal("Current Version: v2", update.Label2.Text.Trim())
                           Assert.Equal("You Already Have The Latest Version.", update.Label4.Text)
                       End Using
                   End Sub)
    End Sub
End Class
