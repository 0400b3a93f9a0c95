''' <summary>
''' Writes a file of a requested byte count filled with zero bytes, bytes of 255, or random bytes,
''' and shows progress on a progress bar. The save dialog picks the path and reports the free space
''' on that drive, which also fills the size box when it is empty. The create button checks the
''' input, disables the controls and calls createb, which fills the shared buffer through cekcb and
''' writes it to disk one byte at a time. All of the work runs on the UI thread, so the form
''' responds only through the DoEvents calls in the progress code.
''' </summary>
Public Class create
    ''' <summary>
    ''' Fill pattern shared by cekcb and createb; its 2097153 entries hold one 2097152-byte chunk
    ''' plus one spare index.
    ''' </summary>
    Private buffer(0 To 2097152) As Byte
    Private progressCount As Long
    ''' <summary>
    ''' One hundredth of the requested size, and at least 1, so the bar steps about once per 1% of
    ''' the file.
    ''' </summary>
    Private progressStep As Long
    Private fsb As String

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        savedialog()
    End Sub

    Private Sub savedialog()
        With Me.SaveFileDialog1
            .Filter = "All File (*.*)|*.*"
            .Title = "Create Zero Binary"
            .FileName = "ZERO Binary"
        End With
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = SaveFileDialog1.FileName
            ' The first three characters give the drive root, such as "C:\", and the free space is
            ' kept as a string with group separators.
            fsb = My.Computer.FileSystem.GetDriveInfo(Microsoft.VisualBasic.Left(TextBox1.Text, 3)).TotalFreeSpace.ToString("#,##")
            Label5.Text = fsb
            If TextBox2.Text = "" Then
                TextBox2.Text = Label5.Text
            End If
        End If
        Application.DoEvents()
    End Sub

    Private Sub control(ByVal tf As Boolean)
        TextBox1.Enabled = tf
        TextBox2.Enabled = tf
        Button1.Enabled = tf
        Button2.Enabled = tf
        FillModeComboBox.Enabled = tf
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TextBox1.Text = "" Then
            savedialog()
            Exit Sub
        End If
        If Not IsNumeric(TextBox2.Text) Then
            MsgBox("Please insert numeric only", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        ' The size is always read as a byte count; the unit combo changes only the free-space
        ' label.
        Dim ukuranfile As Long = Me.TextBox2.Text
        ' SelectedIndex is -1 when nothing is chosen, and cekcb then fills with zeros.
        Dim cb As Integer = Me.FillModeComboBox.SelectedIndex
        control(False)
        Dim created As Boolean = createb(Me.TextBox1.Text, ukuranfile, cb)
        Application.DoEvents()
        Threading.Thread.Sleep(10)
        If created Then MsgBox(" Create Binary SUCCESS", MsgBoxStyle.Information, "Success")
        control(True)
    End Sub

    Private Function createb(ByVal pathfile As String, ByVal fl As Long, ByVal c As Integer) As Boolean
        Dim r As New Random
        Dim i, a1 As Integer
        ' An existing file has its attributes cleared and is deleted so that CreateNew below does
        ' not fail.
        If System.IO.File.Exists(pathfile) Then
            SetAttr(pathfile, FileAttribute.Normal)
            Kill(pathfile)
        End If

        Call cekcb(c)
        Try
            Using fs As New System.IO.FileStream(pathfile, System.IO.FileMode.CreateNew)
                progressCount = 0
                ' Count of whole chunks; for example, 5,000,000 bytes gives 2 chunks and a
                ' remainder of 805,696 bytes.
                Dim binary As Integer = fl \ 2097152
                progressStep = fl \ 100
                If progressStep = 0 Then progressStep = 1
                If fl > 2097152 Then
                    If ((fl Mod 2097152) > 0) Then
                        For i = 0 To (binary - 1)
                            ' In random mode the buffer is refilled for each chunk so the chunks
                            ' differ.
                            If c = 2 Then r.NextBytes(buffer)
                            For a1 = 0 To 2097151
                                Call checkpbc()
                                fs.WriteByte(buffer(a1))
                            Next
                        Next
                        If c = 2 Then r.NextBytes(buffer)
                        For i = 0 To (fl Mod 2097152) - 1
                            fs.WriteByte(buffer(i))
                        Next
                    Else
                        For i = 0 To (binary - 1)
                            If c = 2 Then r.NextBytes(buffer)
                            For a1 = 0 To 2097151
                                Call checkpbc()
                                fs.WriteByte(buffer(a1))
                            Next
                        Next
                    End If
                Else
                    If c = 2 Then r.NextBytes(buffer)
                    For i = 0 To fl - 1
                        If i > 0 Then
                            ' Steps the bar each time the whole percentage rises; for example,
                            ' with 1,000 bytes and progressStep 10 it steps at i = 10, 20 and so
                            ' on.
                            If (i \ progressStep) > progressCount Then
                                WriteProgressBar.PerformStep()
                                System.Windows.Forms.Application.DoEvents()
                                progressCount = i \ progressStep
                            End If

                        End If
                        fs.WriteByte(buffer(i))
                    Next
                End If
                WriteProgressBar.Value = 100
                fs.Flush()
                fs.Close()
                WriteProgressBar.Value = 0
                System.Windows.Forms.Application.DoEvents()
            End Using
            Return True
        Catch ex As Exception
            WriteProgressBar.Value = 0
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills all 2097153 entries; any index other than 0 or 1 leaves x at 0.
    ''' </summary>
    Private Sub cekcb(ByVal c As Integer)
        Dim x As Integer
        Select Case c
            Case 0
                x = 0
            Case 1
                x = 255
        End Select
        For i As Integer = 0 To 2097152
            Me.buffer(i) = x
        Next
    End Sub

    Private Sub checkpbc()
        progressCount = progressCount + 1
        If (progressCount Mod progressStep) = 0 Then
            WriteProgressBar.PerformStep()
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    Private Sub SizeUnitComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeUnitComboBox.SelectedIndexChanged
        Dim fsb1 As String
        Dim fsb2 As String = Me.fsb

        ' The shift by one sends item 0 and no selection to Case Else, which shows raw bytes. Item
        ' 1 divides by 1024, and each later item divides by another factor of 1024.
        Select Case SizeUnitComboBox.SelectedIndex - 1
            Case 0
                fsb1 = (Format((fsb2 / 1024), "#,##"))
            Case 1
                fsb1 = Format((fsb2 / 1048576), "#,##")
            Case 2
                fsb1 = Format((fsb2 / 1073741824), "#,##")
            Case 3
                fsb1 = Format((fsb2 / 1099511627776), "#,##")
            Case 4
                fsb1 = Format((fsb2 / 1125899906842624), "#,##")
            Case 5
                fsb1 = Format((fsb2 / 1152921504606846976), "#,##")
            Case Else
                fsb1 = Me.fsb
        End Select
        Me.Label5.Text = fsb1
    End Sub

    Private Sub create_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SizeUnitComboBox.Text = "Bytes"
    End Sub

    Private Sub TextBox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyUp
        ' This runs after every key release, so emptying the box also shows the message.
        If Not IsNumeric(TextBox2.Text) Then
            MsgBox("Please insert numeric only", MsgBoxStyle.Critical, "Error")
        End If
    End Sub
End Class
