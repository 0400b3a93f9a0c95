''' <summary>
''' Main window: the list of items to shred, the method, the drop basket and Create Binary.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CloseDuplicateProcesses()
    End Sub

    Public Sub cekfile(ByVal path As String)
        If IO.Directory.Exists(path) Then
            listfolder.Items.Add(path)
        Else
            listfile.Items.Add(path)
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Form2.Show()
        Else
            Form2.Hide()
        End If
    End Sub

    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' m as cekrb reads it: 1 one pass, 2 DoD, 3 Gutmann.
        Dim m As Integer = MethodComboBox.SelectedIndex + 1
        Dim n As Integer = 0
        Dim total As Integer = listfile.Items.Count + listfolder.Items.Count
        For Each pathfile As String In listfile.Items
            n = n + 1
            clean(pathfile, 0, m, n & "/" & total)
        Next
        ' cleanfolder's Directory.Delete is not recursive, so every file goes first.
        For Each pathfolder As String In listfolder.Items
            n = n + 1
            For Each pathfile As String In IO.Directory.GetFiles(pathfolder, "*", IO.SearchOption.AllDirectories)
                clean(pathfile, 0, m, n & "/" & total)
            Next
            cleanfolder(pathfolder, 0)
        Next
        ListView1.Items.Clear()
        lb.Items.Clear()
        listfile.Items.Clear()
        listfolder.Items.Clear()
        Label1.Text = "Total : 0 Files \ 0 Folders."
        Form2.Label1.Text = Label1.Text
        Label2.Text = ""
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        create.Show()
    End Sub
End Class
