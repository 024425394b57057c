' Plays channel streams in an embedded media player, picked from a tree whose nodes carry the
' stream URL in their Tag. The tree is filled either from ini files in a per-application Documents
' folder (handed to FillTree) or from favourites kept as registry values under the current user's
' key. On load the form checks a stored serial against a fixed string. Without a match it asks for
' one, and if that fails too it disables several toolbar buttons and starts a timer that shuts the
' form after fifteen minutes. The favourites menu items write or delete registry values and then
' rebuild the tree through showfaves.
Imports Microsoft.Win32

Public Class Form1
    Dim curver As String = ""
    ''' <summary>
    ''' Assembly name; it names the registry subtree for Settings and Faves and the folder under
    ''' Documents.
    ''' </summary>
    Public appname = My.Application.Info.AssemblyName
    ''' <summary>
    ''' Folder where TV.ini and Rad.ini are looked up.
    ''' </summary>
    Public mydocs = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" + appname

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sn As String = "hm5w15qyt1z4t6r0"
        Dim passw As String = ""
        Me.Tag = "Trial"
        Dim got As String = ""
        ' CreateSubKey opens the key or creates it if absent, and asks for write access so a valid
        ' serial can be saved further down.
        Dim myreg As RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\" + appname + "\Settings\", RegistryKeyPermissionCheck.ReadWriteSubTree)
        Try
            ' A missing value returns the "" default, so a first run stays in Trial.
            passw = myreg.GetValue("sn", "")
            If passw = sn Then
                Me.Tag = "Full"
            End If
            TreeView1.Nodes.Clear()

            ' Runs the TV list loader, so the tree shows TV.ini's channels at startup in both
            ' trial and full mode.
            ToolStripButton1.PerformClick()
            If Me.Tag = "Trial" Then
                ' InputBox returns an empty string on Cancel, which never matches, so cancelling
                ' takes the invalid-serial path.
                got = InputBox("This is a trial version of Gogglebox TV" & _
                                vbCr & "It will work for 15 mins" & _
                                vbCr & vbCr & "You can activate the full version by entering a valid serial number in the box below.", "Trial")
                If got = sn Then
                    ' Storing the serial means the next launch passes the check and skips this
                    ' prompt.
                    myreg.SetValue("sn", got)
                    Me.Tag = "Full"
                Else
                    MsgBox("Sorry you have entered an invalid serial number." & vbCr & vbCr & "It is possible however that when you copied the serial" & _
                           vbCr & "number you copied a space or something before or after the" & vbCr & "password this would definatley make it fail to register.")
                    ' Buttons 2, 3, 6 and 7 (radio list, YT_Video, the live page, Extras) are
                    ' turned off; buttons 1 and 5 stay usable in trial.
                    Me.ToolStripButton2.Enabled = False
                    Me.ToolStripButton3.Enabled = False
                    Me.ToolStripButton6.Enabled = False
                    Me.ToolStripButton7.Enabled = False
                    ' 900000 ms is 900 s, the fifteen minutes the prompt mentions.
                    Timer2.Interval = 900000
                    Timer2.Enabled = True
                    Timer2.Start()
                End If
            End If

            ' Each link covers the whole label text, from offset 0 for its full length, and its
            ' LinkData URL is what the matching LinkClicked handler opens.
            LinkLabel1.Links.Add(0, LinkLabel1.Text.Length, "http://www.streamportal.example/ad.htm")
            LinkLabel2.Links.Add(0, LinkLabel2.Text.Length, "http://www.streamportal.example")
            LinkLabel3.Links.Add(0, LinkLabel3.Text.Length, "http://www.videosearchhub.example")
            LinkLabel4.Links.Add(0, LinkLabel4.Text.Length, "http://www.cartoonhub.example")
            LinkLabel5.Links.Add(0, LinkLabel5.Text.Length, "http://www.broadcastlist.example")
            LinkLabel6.Links.Add(0, LinkLabel6.Text.Length, "http://www.browserbar.example")
            LinkLabel7.Links.Add(0, LinkLabel7.Text.Length, "http://gamesite.example")
            LinkLabel8.Links.Add(0, LinkLabel8.Text.Length, "http://www.cinemaguide.example/")

        Catch ex As Exception
            ' An exception anywhere above skips the remaining steps, including the link setup.
            MsgBox("Error: " & ex.Message + vbCr)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If My.Computer.FileSystem.FileExists(mydocs & "\TV.ini") Then
            FillTree(mydocs & "\TV.ini", TreeView1)
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If My.Computer.FileSystem.FileExists(mydocs & "\Rad.ini") Then
            FillTree(mydocs & "\Rad.ini", TreeView1)
        End If
    End Sub


    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' This form is only hidden, not closed, while YT_Video is shown.
        YT_Video.Show()
        Me.Hide()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Calling Show again is skipped while the update form is already on screen.
        If Not UpdateForm.Visible Then
            UpdateForm.Show()
        End If
    End Sub


    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Process.Start("http://www.streamportal.example/live/")
    End Sub


    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Stopping first makes the trial end fire just once.
        Timer2.Stop()
        Me.Enabled = False
        ' Clearing the URL stops whatever the player was streaming before the message appears.
        AxWindowsMediaPlayer1.URL = ""
        MsgBox("Your 15 mins trial has ended, You can re-run the program for another 15 mins or" & vbCr & _
               "Activate the program by re-running the program and entering a valid serial number when prompted.")
        ' Mono ignores Close on a disabled form.
        Me.Enabled = True
        Me.Close()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Form2 is closed and then shown again with its caption set, so the click always ends with
        ' an Extras window on screen.
        If Form2.Visible Then
            Form2.Close()
        End If
        Form2.Text = "Extras"
        Form2.Show()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.vendorhome.example/Affiliates.htm")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the URL stored as LinkData in Form1_Load.
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub
    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub
    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub
    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub
    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData)
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' A node without a Tag yields Nothing, which VB compares equal to "", so nodes carrying no
        ' URL leave the player alone.
        Dim url As String = TreeView1.SelectedNode.Tag
        If url <> "" Then
            Try
                AxWindowsMediaPlayer1.URL = url
            Catch ex As Exception
                MsgBox("Error: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub PictureBox2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Process.Start("http://www.vendorhome.example")
    End Sub

    Private Sub AddSelectedTrackToFavesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSelectedTrackToFavesToolStripMenuItem.Click
        Try
            ' With nothing selected, SelectedNode is Nothing and the exception lands in the Catch
            ' below. Names of one character are ignored.
            If TreeView1.SelectedNode.Text.Length > 1 Then
                Dim myreg As RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\" + appname + "\Faves\", RegistryKeyPermissionCheck.ReadWriteSubTree)
                ' The channel name is the value name and its URL the data. The write happens only
                ' when the stored URL differs, so re-adding an identical favourite does nothing,
                ' while a same-named entry with a new URL is overwritten.
                If myreg.GetValue(TreeView1.SelectedNode.Text, "") <> TreeView1.SelectedNode.Tag.ToString Then
                    myreg.SetValue(TreeView1.SelectedNode.Text, TreeView1.SelectedNode.Tag.ToString)
                    ' After a successful add, the tree switches to the favourites view.
                    TreeView1.Nodes.Clear()
                    TreeView1.Refresh()
                    showfaves()
                End If
                myreg.Close()
            End If
        Catch ex As Exception
            MsgBox("You must select a channel before you can" & ControlChars.NewLine + "add it to faves")
        End Try
    End Sub

    Private Sub RemoveSelectedFromFavesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveSelectedFromFavesToolStripMenuItem.Click
        Try
            If TreeView1.SelectedNode.Text.Length > 1 Then
                Dim myreg As Microsoft.Win32.RegistryKey
                ' OpenSubKey returns Nothing when no Faves key exists yet, and DeleteValue throws
                ' for a name that is not stored. Both reach the Catch and show the message.
                myreg = My.Computer.Registry.CurrentUser.OpenSubKey("Software\" & appname & "\Faves\", True)
                myreg.DeleteValue(TreeView1.SelectedNode.Text)
                myreg.Close()
                TreeView1.Nodes.Clear()
                TreeView1.Refresh()
                showfaves()
            End If
        Catch ex As Exception
            MsgBox("You must select a faves channel before you can" + ControlChars.NewLine + "delete it from faves")
        End Try
    End Sub

    Private Sub ViewTheFavesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewTheFavesToolStripMenuItem.Click
        showfaves()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from every value under the Faves key. Add and remove call this, and it is
    ''' also used on its own.
    ''' </summary>
    Public Sub showfaves()
        Try
            Dim myfreg As Microsoft.Win32.RegistryKey
            ' The key is opened read-only. If it has never been created, myfreg is Nothing and
            ' GetValueNames throws into the Catch, whereas an existing but empty key just leaves
            ' an empty tree.
            myfreg = My.Computer.Registry.CurrentUser.OpenSubKey("Software\" + appname + "\Faves\")
            Dim entries() As String = myfreg.GetValueNames()
            TreeView1.Nodes.Clear()
            TreeView1.Refresh()
            For c As Integer = 0 To entries.Length - 1
                ' Nodes.Add returns the new node, so its Tag is set to the stored URL in the same
                ' statement, which is what TreeView1_AfterSelect plays.
                TreeView1.Nodes.Add(entries(c)).Tag = myfreg.GetValue(entries(c))
                ' Lets the form repaint and handle input between additions.
                Application.DoEvents()
            Next
            myfreg.Close()
        Catch ex As Exception
            MsgBox("You must add some channels to the faves" & ControlChars.NewLine + "before you can view them")
        End Try
    End Sub

End Class
