''' <summary>
''' Drop target window: each dropped path has its attributes set to normal and, unless Form1.lb
''' already holds it, is added to Form1's lists and passed to Form1.cekfile, after which Form1's
''' total label is copied here. Closing it unchecks Form1.CheckBox1, and its button runs Form1's
''' Button1 handler.
''' </summary>
Public Class Form2
    Private Sub me_DragEnter(ByVal sender As System.Object, _
                            ByVal e As System.Windows.Forms.DragEventArgs) _
                            Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.All
    End Sub

    Private Sub me_DragDrop(ByVal sender As Object, _
                            ByVal e As System.Windows.Forms.DragEventArgs) _
                            Handles Me.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim paths() As String = e.Data.GetData(DataFormats.FileDrop)
            For i = 0 To paths.Length - 1
                SetAttr(paths(i), vbNormal)
                If Not (Form1.lb.Items.Contains(paths(i))) Then
                    Form1.lb.Items.Add(paths(i))
                    Form1.ListView1.Items.Add(paths(i))
                    Form1.cekfile(paths(i))
                End If
            Next
            ' The totals come from Form1's listfile and listfolder, which cekfile presumably
            ' fills.
            Form1.Label1.Text = "Total : " & Form1.listfile.Items.Count & " Files \ " & Form1.listfolder.Items.Count & " Folders."
            Label1.Text = Form1.Label1.Text
        End If
    End Sub

    Private Sub me_unload() Handles Me.FormClosing
        Form1.CheckBox1.Checked = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Button1_Click(sender, e)
    End Sub
End Class
