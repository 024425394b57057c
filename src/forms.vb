''' <summary>
''' Form2 points its browser at one of three fixed pages: a Tag of "Trial" picks the first,
''' otherwise a Text of "Update" or "Extras" picks its page, and any other Text leaves it blank; the
''' context menu and shortcuts are then switched off. Form3 lists the Documents folder path, alone
''' and with the assembly name.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Tag = "Trial" Then
            WebBrowser1.Navigate("http://www.tvguide.example/tv_updt.htm")
        Else
            If Me.Text = "Update" Then
                WebBrowser1.Navigate("http://www.tvguide.example/tv_upd.htm")
            End If
            If Me.Text = "Extras" Then
                WebBrowser1.Navigate("http://www.tvguide.example/tv_ext.htm")
            End If
        End If
        WebBrowser1.IsWebBrowserContextMenuEnabled = False
        WebBrowser1.WebBrowserShortcutsEnabled = False
    End Sub
End Class

Public Class Form3

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyDocs As Object = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        RichTextBox1.AppendText("MyDocuments = " + MyDocs + vbCrLf)
        RichTextBox1.AppendText("MyDocuments = " + MyDocs + "\" + My.Application.Info.AssemblyName)
    End Sub
End Class
