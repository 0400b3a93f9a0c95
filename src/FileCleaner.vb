' Overwrites files in place with byte patterns, renames them several times to random names and
' deletes them, and renames and deletes folder trees, while updating Form1's status label and
' progress bar. clean first calls cekfl for the label and cekrb for rounds, passes and the bar
' maximum. Then, for each round and pass, it opens the file, has methode fill the 2 MiB buffer ar
' and writes ar over the file from the start, stepping the bar through checkpb or inline. Errors
' are added to the report window's list, which is shown first unless reportloaded says it is open.
Imports System.IO

Module FileCleaner
    ''' <summary>
    ''' Loop counters and pass settings are module fields shared by clean, methode, rnm and checkpb,
    ''' and methode and rnm both set i, so neither may be called inside a loop that relies on i.
    ''' </summary>
    Private i, chunks, x, pass, passes, stepsPerPass, round, rounds As Integer
    Private progressCount, progressStep As Long
    ''' <summary>
    ''' VB array bounds are inclusive, so ar holds 2*1024*1024+1 bytes; the fill loops that run To
    ''' 2*1024*1024 cover all of it, and each chunk writes its first 2*1024*1024 bytes.
    ''' </summary>
    Private ar(2 * 1024 * 1024) As Byte
    Private r As New Random()
    Private reportloaded As Boolean = False

    ''' <summary>
    ''' Counts processes named zero, plus Mono processes whose /proc command line has a zero.exe
    ''' argument. The count builds up across the scan, so once two matches are seen, which can
    ''' include this process, Form1 is closed.
    ''' </summary>
    Sub CloseDuplicateProcesses()
        Dim copies As Short = 0

        For Each p As Process In Process.GetProcesses
            If p.ProcessName.ToLower = "zero" Then
                copies = copies + 1
            ElseIf p.ProcessName.ToLower.StartsWith("mono") Then
                ' Under Mono another copy is named after the runtime; its command line runs zero.exe.
                For Each arg As String In IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Split(ChrW(0))
                    If IO.Path.GetFileName(arg).ToLower = "zero.exe" Then copies = copies + 1
                Next
            End If

            If copies >= 2 Then
                Form1.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' With df = 0, one more call follows with df = 1; that call writes only if pathfile exists at
    ''' that point and does not recurse again. m selects the mode in cekrb, and lbl prefixes the
    ''' status label text.
    ''' </summary>
    Public Sub clean(pathfile As String, df As Integer, m As Integer, lbl As String)
        Try

            If System.IO.File.Exists(pathfile) Then
                cekfl(pathfile, lbl)
                cekrb(m)
                ' Setting attributes to normal clears read-only, so the file can be opened for
                ' writing and later renamed and deleted.
                SetAttr(pathfile, vbNormal)
                With Form1
                    For round = 1 To rounds
                        For pass = 1 To passes

                            ' For rounds = 11 the inner loop stops at pass = 2, so each of the 11
                            ' rounds writes only the pass = 1 pattern.
                            If rounds = 11 And pass = 2 Then
                                Exit For
                            End If

                            ' OpenOrCreate does not truncate and the stream starts at offset 0, so
                            ' each pass overwrites the existing bytes from the start and keeps the
                            ' length.
                            Using inFile As New System.IO.FileStream(pathfile, IO.FileMode.OpenOrCreate)

                                progressCount = 0
                                ' chunks is the count of whole 2 MiB chunks; progressStep is bytes per
                                ' bar step, e.g. a 1,100 byte file with stepsPerPass = 11 gives 100.
                                chunks = FileLen(pathfile) \ (2 * 1024 * 1024)
                                progressStep = FileLen(pathfile) \ stepsPerPass
                                ' A file smaller than stepsPerPass would give progressStep = 0 and a
                                ' division by zero in x \ progressStep and progressCount Mod progressStep.
                                If progressStep = 0 Then progressStep = 1

                                ' For example, a 4 MiB + 100 byte file gives chunks = 2: two full
                                ' buffers are written through checkpb, then methode refills ar and
                                ' ar(0) to ar(99) cover the tail without stepping the bar.
                                If FileLen(pathfile) > (2 * 1024 * 1024) Then
                                    If FileLen(pathfile) Mod (2 * 1024 * 1024) > 0 Then
                                        For x = 0 To chunks - 1
                                            methode(rounds, pass)
                                            For i = 0 To (2 * 1024 * 1024) - 1
                                                checkpb()
                                                inFile.WriteByte(ar(i))
                                            Next
                                        Next
                                        methode(rounds, pass)
                                        For x = 0 To FileLen(pathfile) Mod (2 * 1024 * 1024) - 1
                                            inFile.WriteByte(ar(x))
                                        Next
                                    Else
                                        ' An exact multiple such as 4 MiB writes only the chunks =
                                        ' 2 full buffers.
                                        For x = 0 To chunks - 1
                                            methode(rounds, pass)
                                            For i = 0 To (2 * 1024 * 1024) - 1
                                                checkpb()
                                                inFile.WriteByte(ar(i))
                                            Next
                                        Next
                                    End If
                                Else
                                    ' Files up to and including 2 MiB are written in one run. The
                                    ' bar steps when x \ progressStep grows, so 1,100 bytes with
                                    ' progressStep 100 steps at x = 100, 200 … 1000, ten times.
                                    methode(rounds, pass)
                                    For x = 0 To FileLen(pathfile) - 1
                                        If x > 0 Then
                                            If (x \ progressStep) > progressCount Then
                                                .StatusProgressBar.PerformStep()
                                                Application.DoEvents()
                                                progressCount = x \ progressStep
                                            End If
                                        End If
                                        inFile.WriteByte(ar(x))
                                    Next
                                    ' Tiny files set the bar straight to 50, half the maximum of
                                    ' 100 that cekrb uses for the single-round modes.
                                    If FileLen(pathfile) < 50 Then
                                        .StatusProgressBar.Value = 50
                                    End If
                                End If

                                inFile.Flush()
                                inFile.Close()
                            End Using
                        Next
                    Next

                End With
                ' rnm renames the file nine times and returns the last name, which Kill then
                ' deletes.
                Kill(rnm(pathfile))

                If df = 0 Then
                    df = df + 1
                    clean(pathfile, df, m, lbl)
                End If
                Form1.StatusProgressBar.Value = 0
                Application.DoEvents()
                System.Threading.Thread.Sleep(10)
            End If
        Catch ex As Exception
            ' The report window is shown only while reportloaded is false; report's load and
            ' closing handlers set that flag through loaded.
            If Not reportloaded Then
                report.Show()
            End If

            With report.List
                Dim lviitem As ListViewItem
                ' Each failure adds a row holding the path and the full exception text.
                lviitem = .Items.Add(pathfile)
                lviitem.SubItems.Add(ex.ToString)
                report.List.Refresh()
                Application.DoEvents()
            End With
        End Try
    End Sub

    ''' <summary>
    ''' Subfolders are handled first, depth first, and then this folder is renamed and deleted.
    ''' Directory.Delete is not recursive here, so it throws if entries remain. On any exception,
    ''' one retry is made with df = 1, using pathfile as reassigned by then.
    ''' </summary>
    Public Sub cleanfolder(pathfile As String, df As Integer)
        Try
            If IO.Directory.GetDirectories(pathfile).Length > 0 Then
                Dim outfolder As String
                For Each outfolder In IO.Directory.GetDirectories(pathfile)
                    cleanfolder(outfolder, 0)
                Next
            End If
            pathfile = rnm(pathfile)
            IO.Directory.Delete(pathfile)
        Catch
            If df = 0 Then
                df = df + 1
                cleanfolder(pathfile, df)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills ar, including its last element, with zeros, 255s or Random bytes, chosen by the mode
    ''' (rounds) and the pass number. A combination not listed leaves ar as it was.
    ''' </summary>
    Private Sub methode(rounds As Integer, pass As Integer)
        ' With rounds = 1 only pass = 1 refills ar; later passes reuse the zeros already there.
        If rounds = 1 And pass = 1 Then
            For i = 0 To (2 * 1024 * 1024)
                ar(i) = 0
            Next
        ElseIf rounds = 4 Then
            If pass = 1 Then
                r.NextBytes(ar)
            ElseIf pass = 2 Then
                For i = 0 To (2 * 1024 * 1024)
                    ar(i) = 0
                Next
            ElseIf pass = 3 Then
                r.NextBytes(ar)
            ElseIf pass = 4 Then
                For i = 0 To (2 * 1024 * 1024)
                    ar(i) = 0
                Next
            End If
        ElseIf rounds = 11 Then
            If pass = 2 Then
                For i = 0 To (2 * 1024 * 1024)
                    ar(i) = 255
                Next
            ElseIf pass = 1 Then
                For i = 0 To (2 * 1024 * 1024)
                    ar(i) = 0
                Next
            ElseIf pass = 3 Then
                r.NextBytes(ar)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the directory part up to and including the last separator and builds random names from
    ''' chr that are as long as the old name, but at least 8 characters. For example, C:\d\a.txt
    ''' gives i = 4, fln = C:\d\ and eight-character names. Nine renames run in a row, each new name
    ''' becoming the source of the next.
    ''' </summary>
    Private Function rnm(pathfile As String) As String
        Dim newname, buffer, fln, chr As String
        Dim nfln As Integer

        i = InStrRev(pathfile, IO.Path.DirectorySeparatorChar)
        nfln = Len(pathfile) - i
        fln = Left(pathfile, i)

        If nfln <= 8 Then
            nfln = 8
        End If

        chr = "0oQ8u7y6S5reB2Kq1E0kj4hNR6Ff7sU9n2bHOJY6z"

        For i = 1 To 9
            newname = ""
            Do
                Randomize()
                buffer = Mid(chr, Int(Rnd() * Len(chr)) + 1, 1)
                newname = newname + buffer
            Loop Until Len(newname) >= nfln
            buffer = fln + newname

            Rename(pathfile, buffer)
            pathfile = buffer
        Next

        Return pathfile
    End Function

    ''' <summary>
    ''' Cuts the quotient's text to five characters; for example, 3,000 bytes gives 2.9296875, shown
    ''' as 2.929 Kb. The Kb branch covers sizes up to 2 MiB.
    ''' </summary>
    Private Sub cekfl(pathfile As String, lbl As String)
        Dim y As Long = FileLen(pathfile), x As String
        With Form1
            If y < 1024 Then
                x = y & " byte"
            ElseIf y < 2 * 1024 * 1024 Then
                x = Mid(y / 1024, 1, 5) & " Kb"
            ElseIf y < 1073741824 Then
                x = Mid(y / (1024 * 1024), 1, 5) & " Mb"
            Else
                x = Mid(y / (1024 * 1024 * 1024), 1, 5) & " Gb"
            End If
            .Label2.Text = lbl & " Cleaning " & My.Computer.FileSystem.GetFileInfo(pathfile).Name & " ( " & x & " )."
        End With
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' m = 3 gives 11 rounds and a bar maximum of 11 * 150 = 1650. Any m other than 2 or 3 gives
    ''' one round of one pass.
    ''' </summary>
    Private Sub cekrb(m As Integer)
        With Form1
            If m = 2 Then  'dod
                rounds = 1
                passes = 4
                stepsPerPass = 11
                .StatusProgressBar.Maximum = 100
            ElseIf m = 3 Then 'gutmman
                rounds = 11
                passes = 3
                stepsPerPass = 50
                .StatusProgressBar.Maximum = 11 * 150
            Else
                rounds = 1
                passes = 1
                stepsPerPass = 11
                .StatusProgressBar.Maximum = 100
            End If
        End With
    End Sub

    Private Sub checkpb()
        progressCount = progressCount + 1
        ' Steps the bar once every progressStep bytes written.
        If progressCount Mod progressStep = 0 Then
            Form1.StatusProgressBar.PerformStep()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Called by the report form so clean knows whether it must Show that form.
    ''' </summary>
    Public Sub loaded(ByVal s As Boolean)
        reportloaded = s
    End Sub

End Module
