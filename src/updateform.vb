Imports System.IO.IsolatedStorage

Public Class UpdateForm

    ''' <summary>
    ''' Compares the version saved by the last run with the server's current one. On a difference,
    ''' it fetches three list files into the update folder and moves them over the live copies only
    ''' once all three are in. The saved version.txt is deleted first and is restored only by the
    ''' download or by the rewrite in either catch, so a failure keeps the old version and the next
    ''' run finds a difference again.
    ''' </summary>
    Private Sub UpdateForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim curver As String = "0"
        Dim updatever As String = "0"

        Label4.Visible = False
        Me.Refresh()
        'check version
        If My.Computer.FileSystem.FileExists(Form1.mydocs + "\update\version.txt") Then
            ' With no saved file, curver stays "0", so any server text other than exactly "0"
            ' counts as new; the comparison is plain text, so a trailing line break alone also
            ' counts.
            curver = My.Computer.FileSystem.ReadAllText(Form1.mydocs + "\update\version.txt")
            My.Computer.FileSystem.DeleteFile(Form1.mydocs + "\update\version.txt")
        End If
        Label2.Text = Label2.Text + curver
        Me.Refresh()
        ' Mono's DownloadFile does not create a missing target folder.
        My.Computer.FileSystem.CreateDirectory(Form1.mydocs + "\update")
        Try
            My.Computer.Network.DownloadFile("http://www.listupdates.example/update/version.txt", Form1.mydocs + "\update\version.txt")
        Catch ex As Exception
            Me.Text = ex.Message
            ' Keep the current version, so that the next run checks again.
            My.Computer.FileSystem.WriteAllText(Form1.mydocs + "\update\version.txt", curver, False)
            Exit Sub
        End Try
        ' This downloaded copy is what the next run reads as its current version.
        updatever = My.Computer.FileSystem.ReadAllText(Form1.mydocs + "\update\version.txt")
        Label3.Text = Label3.Text + updatever
        Label1.Text = "Checking For Channel List Updates...Complete."
        Me.Refresh()

        ' For example, a saved "12" and a server "13" start a download, while "12" and "12" skip
        ' it.
        If curver <> updatever Then
            Label4.Left = Label1.Left + 10
            Label4.Text = "Update Is Available...Downloading."
            Label4.Visible = True

            'Kill files of an earlier download; the current files stay until all new ones are in
            If My.Computer.FileSystem.FileExists(Form1.mydocs + "\update\TV.ini") Then
                My.Computer.FileSystem.DeleteFile(Form1.mydocs + "\update\TV.ini")
            End If
            If My.Computer.FileSystem.FileExists(Form1.mydocs + "\update\Rad.ini") Then
                My.Computer.FileSystem.DeleteFile(Form1.mydocs + "\update\Rad.ini")
            End If
            If My.Computer.FileSystem.FileExists(Form1.mydocs + "\update\Vid.ini") Then
                My.Computer.FileSystem.DeleteFile(Form1.mydocs + "\update\Vid.ini")
            End If

            Me.Refresh()
            'download now
            Try
                Label4.Text = Label4.Text + "."
                Me.Refresh()
                ' If any of the three downloads fails, control jumps to the catch before any move,
                ' so the live lists stay untouched.
                My.Computer.Network.DownloadFile("http://www.listupdates.example/update/TV.ini", Form1.mydocs + "\update\TV.ini")
                Label4.Text = Label4.Text + "."
                Me.Refresh()
                My.Computer.Network.DownloadFile("http://www.listupdates.example/update/Rad.ini", Form1.mydocs + "\update\Rad.ini")
                Label4.Text = Label4.Text + "."
                Me.Refresh()
                My.Computer.Network.DownloadFile("http://www.listupdates.example/update/Vid.ini", Form1.mydocs + "\update\Vid.ini")
                ' Each move overwrites a live file; if a later move fails, the earlier ones stay
                ' replaced, but the catch still restores the old version, so the next run fetches
                ' all three again.
                My.Computer.FileSystem.MoveFile(Form1.mydocs + "\update\TV.ini", Form1.mydocs + "\TV.ini", True)
                My.Computer.FileSystem.MoveFile(Form1.mydocs + "\update\Rad.ini", Form1.mydocs + "\Rad.ini", True)
                My.Computer.FileSystem.MoveFile(Form1.mydocs + "\update\Vid.ini", Form1.mydocs + "\Vid.ini", True)
                Label4.Text = Label4.Text + "Done."
                Me.Refresh()
            Catch ex As Exception
                Me.Text = ex.Message
                ' Keep the current version, so that the next run fetches the lists again.
                My.Computer.FileSystem.WriteAllText(Form1.mydocs + "\update\version.txt", curver, False)
            End Try
        Else
            ' With no update, Label4 is shown with whatever text it already holds.
            Label4.Visible = True
        End If
        Me.Refresh()
    End Sub

    Private Sub UpdateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
