Public Class YT_Video

    Private Sub YT_Video_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.FileSystem.FileExists(Form1.mydocs & "\Vid.ini") Then
            FillTree(Form1.mydocs & "\Vid.ini", TreeView1)
        End If
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' A category has no Tag, so nothing is played.
        If TreeView1.SelectedNode.Tag <> "" Then
            AxWindowsMediaPlayer1.URL = TreeView1.SelectedNode.Tag
        End If
    End Sub

    Private Sub YT_Video_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Form1 hid itself when it opened this form.
        Form1.Show()
    End Sub
End Class
