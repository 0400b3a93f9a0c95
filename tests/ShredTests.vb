''' <summary>
''' Shreds files and folder trees through the basket window and checks that nothing of them is left,
''' with method 1 and with methods 2 and 3 on a file larger than 2 MiB, and that a locked file is
''' listed in the report window until OK is pressed.
''' </summary>
Public Class ShredTests
    ''' <summary>Drops the items, chooses the method and presses Delete on the basket.</summary>
    Private Sub Shred(ByVal method As Integer, ByVal ParamArray items() As String)
        Forms.Form1.CheckBox1.Checked = True
        Drop(items)
        ' Methods are numbered from 1 and the combo box from 0, the inverse of the m that
        ' Button1_Click derives.
        Forms.Form1.MethodComboBox.SelectedIndex = method - 1
        Forms.Form2.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub DeleteLeavesNothingOfFilesAndFolderTrees()
        ' On tmpfs, apart from the working folder: the renames must stay in the item's own folder.
        Dim folder As String = NewFolder("/dev/shm")
        Dim lone As String = Path.Combine(folder, "lone.txt")
        File.WriteAllText(lone, "secret")
        ' Parent.Parent walks back from deep to the tree root, so sub and deep both lie inside
        ' tree.
        Dim tree As String = Directory.CreateDirectory(Path.Combine(folder, "tree", "sub", "deep")).Parent.Parent.FullName
        File.WriteAllText(Path.Combine(tree, "top.txt"), "secret")
        File.WriteAllBytes(Path.Combine(tree, "sub", "deep", "low.bin"), New Byte(5000) {})
        ' Over 2 GiB, past what an Integer counts.
        Using huge As FileStream = File.Create(Path.Combine(tree, "huge.bin"))
            ' The length is 2147483748 bytes, set without writing any data.
            huge.SetLength(2147483648L + 100)
        End Using

        Shred(1, lone, tree)

        ' Both the lone file and the whole tree, under any name a rename gave them, must be gone.
        Assert.Empty(Directory.GetFileSystemEntries(folder))
        With Forms.Form1
            Assert.Equal(0, .ListView1.Items.Count + .lb.Items.Count + .listfile.Items.Count + .listfolder.Items.Count)
            Assert.Equal("Total : 0 Files \ 0 Folders.", .Label1.Text)
        End With
    End Sub

    <Theory>
    <InlineData(2)>
    <InlineData(3)>
    Public Sub LargeFileGoesWithDoDAndGutmann(ByVal method As Integer)
        Dim folder As String = NewFolder()
        Dim large As String = Path.Combine(folder, "large.bin")
        ' The array holds 2097653 bytes, 501 more than 2 MiB.
        File.WriteAllBytes(large, New Byte(2 * 1024 * 1024 + 500) {})

        Shred(method, large)

        Assert.Empty(Directory.GetFileSystemEntries(folder))
    End Sub

    <Fact>
    Public Sub HeldFileIsReportedUntilOK()
        Dim held As String = Path.Combine(NewFolder(), "held.txt")
        File.WriteAllText(held, "held")
        ' FileShare.None blocks the shred from opening the file until the Using ends.
        Using File.Open(held, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Shred(1, held)
            Assert.True(Forms.report.Visible)
            Assert.Equal(held, Forms.report.List.Items(0).Text)
            ' OK must hide the report; the two shreds after it must then leave two entries, the
            ' second naming IOException in its second column.
            Forms.report.Button1.PerformClick()
            Assert.False(Forms.report.Visible)

            Shred(1, held)
            Shred(1, held)
            Assert.True(Forms.report.Visible)
            Assert.Equal(2, Forms.report.List.Items.Count)
            Assert.Contains("IOException", Forms.report.List.Items(1).SubItems(1).Text)
            Forms.report.Button1.PerformClick()
        End Using
        ' The lock is gone once the Using ends, so the file can be removed here.
        File.Delete(held)
    End Sub
End Class
