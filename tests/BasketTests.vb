''' <summary>
''' Drops paths on the basket window and checks that Form1 sorts them into file and folder lists,
''' keeps each path once, and shows the same totals in both windows; Button1_Click then shreds them
''' and empties the shared forms for later tests.
''' </summary>
Public Class BasketTests
    <Fact>
    Public Sub DropsFillFormOnesListsOnceEach()
        Dim folder As String = NewFolder()
        Dim a As String = Path.Combine(folder, "a.txt"), b As String = Path.Combine(folder, "b.txt")
        Dim inner As String = Directory.CreateDirectory(Path.Combine(folder, "inner")).FullName
        File.WriteAllText(a, "a")
        File.WriteAllText(b, "b")

        Forms.Form1.CheckBox1.Checked = True
        Assert.True(Forms.Form2.Visible)
        Drop(a, b, inner)
        ' b is already listed, so this second drop must add nothing to the counts below.
        Drop(b)

        With Forms.Form1
            Assert.Equal(2, .listfile.Items.Count)
            Assert.Equal(1, .listfolder.Items.Count)
            Assert.Equal(3, .lb.Items.Count)
            Assert.Equal(3, .ListView1.Items.Count)
            Assert.Equal("Total : 2 Files \ 1 Folders.", .Label1.Text)
            Assert.Equal(.Label1.Text, Forms.Form2.Label1.Text)
            Forms.Form2.Close()
            Assert.False(.CheckBox1.Checked)
            .Button1_Click(Nothing, EventArgs.Empty)
        End With
    End Sub
End Class
