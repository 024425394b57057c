Imports System.IO
Imports System.IO.IsolatedStorage

Module Functions

    ''' <summary>
    ''' Reads a list file laid out as a title line, then repeated blocks of a category line, a count
    ''' line and that many channel and url line pairs. Each category becomes a top-level node and
    ''' each channel a child node whose Tag holds the url. The function returns True even after an
    ''' error.
    ''' </summary>
    Function FillTree(ByVal file As String, ByVal tree As TreeView)
        Dim y As Integer
        Dim category As String
        Dim channel As String
        Dim x As Integer
        Dim url As String
        Dim count As String
        Dim tvlist As String
        tvlist = ""
        tree.Nodes.Clear()
        Try
            FileOpen(1, file, OpenMode.Input)
            x = 0
            tvlist = LineInput(1)
            ' Drops the first and last characters before proper-casing, so "[uk tv]" becomes "Uk
            ' Tv"; a title line shorter than two characters throws and lands in the catch.
            tvlist = tvlist.Substring(1, tvlist.Length - 2)
            tvlist = StrConv(tvlist, VbStrConv.ProperCase, 0)

            'Loop through categories
            Do While Not EOF(1)
                category = LineInput(1)
                count = LineInput(1)
                tree.Nodes.Add(category)

                'Loop through Channel List
                For y = 1 To Val(count)
                    channel = LineInput(1)
                    url = LineInput(1)
                    ' x is the index of the category node just added, so its channels hang under
                    ' it.
                    tree.Nodes(x).Nodes.Add(channel).Tag = url
                Next

                x = x + 1
            Loop
            FileClose(1)
        Catch ex As Exception
            FileClose(1)
            MsgBox("Error: " & ex.Message & vbCr)
        End Try
        ' After an error the nodes added so far stay, and the title uses whatever tvlist held,
        ' possibly empty.
        tree.FindForm.Text = "GoggleboxTV - " + tvlist
        Return True
    End Function

End Module
