Imports System.IO
Imports System.IO.IsolatedStorage

Module Functions

    Function FillTree(ByVal file As String, ByVal tree As TreeView)
        Dim y As Integer
        Dim items As String
        Dim lv As String
        Dim x As Integer
        Dim i As String
        Dim cnt1 As String
        Dim tvlist As String
        Dim result As Boolean = False
        tvlist = ""
        tree.Nodes.Clear()
        Try
            FileOpen(1, file, OpenMode.Input)
            x = 0
            tvlist = LineInput(1)
            tvlist = tvlist.Substring(1, tvlist.Length - 2)
            tvlist = StrConv(tvlist, VbStrConv.ProperCase, 0)

            'Loop through categories
            Do While Not EOF(1)
                items = LineInput(1)
                cnt1 = LineInput(1)
                tree.Nodes.Add(items)

                'Loop through Channel List
                For y = 1 To Val(cnt1)
                    lv = LineInput(1)
                    i = LineInput(1)
                    tree.Nodes(x).Nodes.Add(lv).Tag = i
                Next

                x = x + 1
            Loop
            FileClose(1)
        Catch ex As Exception
            FileClose(1)
            MsgBox("Error: " & ex.Message & vbCr)
        End Try
        tree.FindForm.Text = "GoggleboxTV - " + tvlist
        result = True
        Return result
    End Function

End Module
