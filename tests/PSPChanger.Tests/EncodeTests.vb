''' <summary>
''' Drives frmMain through its drop handler and its start, stop, clear and exit commands, using real
''' clips that WorkFolder makes. It then checks the rows of dsFileInfo, the encoder processes and
''' the files written, probing those files with ffprobe. A test that runs a batch blocks in
''' WaitForTheBatch until its DialogCloser has recorded the message box shown when the batch ends.
''' Encoders are followed through each row's pid and count as ended once /proc has no entry for that
''' pid. The progress test skips encoding and feeds updateProgress with hand-built output lines.
''' </summary>
Public Class EncodeTests

    Private Shared Function Rows(ByVal main As frmMain) As fileInfo.dtFileInfoRow()
        Return main.dsFileInfo.dtFileInfo.Cast(Of fileInfo.dtFileInfoRow)().ToArray()
    End Function

    ''' <summary>
    ''' A process that has exited has no /proc entry, so this is true once the encoder has ended.
    ''' </summary>
    Private Shared Function Gone(ByVal pid As Integer) As Boolean
        Return Not Directory.Exists("/proc/" & pid)
    End Function

    Private Shared Sub WaitForTheBatch(ByVal main As frmMain, ByVal dialogs As DialogCloser)
        ' Gives the batch up to 120 seconds, after which WaitFor throws TimeoutException.
        WaitFor(Function() dialogs.Shown.Any(Function(text) text.Contains("処理が完了しました")), 120)
    End Sub

    <Fact>
    Public Sub DroppingAddsVideosAndDvdFoldersOnce()
        Using folder As New WorkFolder(), main As New frmMain()
            Dim first As String = folder.MakeVideo("first.avi", 1)
            Dim notVideo As String = Path.Combine(folder.Path, "text.avi")
            File.WriteAllText(notVideo, "no video")
            Directory.CreateDirectory(Path.Combine(folder.Path, "dvd", "VIDEO_TS"))
            Directory.CreateDirectory(Path.Combine(folder.Path, "empty"))
            Dim vob As String = folder.MakeVideo(Path.Combine("dvd", "VIDEO_TS", "VTS_01_1.VOB"), 1)

            Dim dvd As String = Path.Combine(folder.Path, "dvd")
            ' Dropped items include a duplicate file, a duplicate folder, a text file with a video
            ' extension and a folder without VIDEO_TS; only three rows may result.
            Drop(main, first, notVideo, folder.MakeVideo("second.mp4", 1), first, dvd, Path.Combine(folder.Path, "empty"), dvd)

            Dim added = Rows(main)
            Assert.Equal({"first", "second", "dvd"}, added.Select(Function(row) row.fileName))
            Assert.Equal({1, 2, 3}, added.Select(Function(row) row.ID))
            Assert.Equal({False, False, True}, added.Select(Function(row) row.fileVob))
            ' The DVD folder's row is named after the folder but points at the VOB inside
            ' VIDEO_TS.
            Assert.Equal(vob, added(2).filePath)
        End Using
    End Sub

    <Fact>
    Public Sub StartEncodesEveryRowInTwoPassesWithThumbnails()
        Using folder As New WorkFolder(), main As New frmMain(), dialogs As New DialogCloser()
            main.Show()
            main.outputfolder = Directory.CreateDirectory(Path.Combine(folder.Path, "out")).FullName
            main.mtnum = 2
            Drop(main, folder.MakeVideo("whole.avi", 6), folder.MakeVideo("part.avi", 6))
            Rows(main)(1).startTime = 1
            ' A range of 1 to 3 seconds should give a part.mp4 of about 2 seconds, checked below.
            Rows(main)(1).endTime = 3
            Dim states As New List(Of String)
            AddHandler main.dsFileInfo.dtFileInfo.RowChanged,
                Sub(sender, e) If states.LastOrDefault() <> CStr(e.Row("pathStateText")) AndAlso CInt(e.Row("ID")) = 1 Then states.Add(CStr(e.Row("pathStateText")))

            main.btnStart.PerformClick()
            ' While the batch runs, the bitrate and settings controls are disabled and both rows
            ' are locked.
            Assert.False(main.numVideo.Enabled OrElse main.numAudio.Enabled OrElse main.SettingToolStripMenuItem.Enabled)
            Assert.Equal(2, Rows(main).Count(Function(row) row.rowLock))
            WaitForTheBatch(main, dialogs)

            Assert.Equal({"Pass-1 処理中", "待機中", "Pass-2 処理中"}, states.Take(3))
            Assert.Equal("完了", states.Last())
            Assert.All(Rows(main), Sub(row) Assert.Equal(3, row.pathState))
            Assert.Equal(100, main.prgCompress.Value)
            Assert.True(main.numVideo.Enabled AndAlso main.numAudio.Enabled AndAlso main.SettingToolStripMenuItem.Enabled)
            For Each name As String In {"whole", "part"}
                Dim output As String = Path.Combine(main.outputfolder, name & ".mp4")
                Dim streams As String = WorkFolder.Run("ffprobe", "-v error -show_entries stream=codec_name,width,height -of csv=p=0 """ & output & """")
                Assert.Equal({"h264,480,272", "aac"}, streams.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries))
                ' Thumbnails may be written after the end message, so each gets up to 20 seconds.
                WaitFor(Function() File.Exists(Path.Combine(main.outputfolder, name & ".jpg")), 20)
            Next
            Dim length As String = WorkFolder.Run("ffprobe", "-v error -show_entries format=duration -of csv=p=0 """ & Path.Combine(main.outputfolder, "part.mp4") & """")
            Assert.InRange(Double.Parse(length, Globalization.CultureInfo.InvariantCulture), 1.9, 2.2)

            ' A file added after the batch is encoded by the next start.
            dialogs.Shown.Clear()
            Drop(main, folder.MakeVideo("later.avi", 6))
            main.btnStart.PerformClick()
            WaitForTheBatch(main, dialogs)
            Assert.True(File.Exists(Path.Combine(main.outputfolder, "later.mp4")))
        End Using
    End Sub

    <Fact>
    Public Sub StopEndsOneRowAndTheNextStarts()
        Using folder As New WorkFolder(), main As New frmMain(), dialogs As New DialogCloser()
            main.Show()
            main.mtnum = 1
            main.thumb = False
            Drop(main, folder.MakeVideo("stopped.avi", 6), folder.MakeVideo("next.avi", 6))
            main.btnStart.PerformClick()
            Dim stopped As fileInfo.dtFileInfoRow = Rows(main)(0)
            Dim pid As Integer = stopped.pid
            Dim grid As DataGridView = CType(CallHandler(main, "get_grdFileList"), DataGridView)
            ' Making row 0 the current cell points the stop command at that row.
            grid.CurrentCell = grid.Rows(0).Cells(1)

            main.itmStopEncode.PerformClick()
            ' The stopped row is marked 99 at once, before its encoder has ended.
            Assert.Equal(99, stopped.pathState)
            WaitForTheBatch(main, dialogs)

            Assert.True(Gone(pid))
            Assert.NotEqual("完了", stopped.pathStateText)
            Assert.Equal("完了", Rows(main)(1).pathStateText)
            ' No output folder is set, so the default .\ from setting.ini puts the file in the
            ' working folder.
            Assert.True(File.Exists("next.mp4"))
            ' With thumb off, waiting a second gives a thumbnail time to appear if one were
            ' written.
            Threading.Thread.Sleep(1000)
            Assert.False(File.Exists("next.jpg"))
        End Using
    End Sub

    Private Shared Function StartTwoRows(ByVal folder As WorkFolder, ByVal main As frmMain) As Integer()
        main.Show()
        main.mtnum = 2
        Drop(main, folder.MakeVideo("one.avi", 6), folder.MakeVideo("two.avi", 6))
        main.btnStart.PerformClick()
        ' Each row's pid is read right after start, while its encoder is running.
        Return Rows(main).Select(Function(row) row.pid).ToArray()
    End Function

    <Fact>
    Public Sub ClearKillsTheRunningEncodersAndEmptiesTheList()
        Using folder As New WorkFolder(), main As New frmMain()
            Dim pids As Integer() = StartTwoRows(folder, main)
            main.btnClear.PerformClick()
            Assert.Empty(main.dsFileInfo.dtFileInfo)
            WaitFor(Function() pids.All(AddressOf Gone), 10)
        End Using
    End Sub

    <Fact>
    Public Sub ExitKillsTheRunningEncoders()
        Using folder As New WorkFolder(), main As New frmMain()
            Dim pids As Integer() = StartTwoRows(folder, main)
            main.ExitToolStripMenuItem.PerformClick()
            Assert.True(main.IsDisposed)
            WaitFor(Function() pids.All(AddressOf Gone), 10)
        End Using
    End Sub

    <Fact>
    Public Sub ProgressFollowsTheEncoderTimeWithinTheRange()
        ' sleep 30 supplies a live process id for the row.
        Using folder As New WorkFolder(), main As New frmMain(), encoder As Process = Process.Start("sleep", "30")
            Drop(main, folder.MakeVideo("clip.avi", 4))
            Dim row As fileInfo.dtFileInfoRow = Rows(main)(0)
            row.pid = encoder.Id
            row.startTime = 10
            row.endTime = 210
            ' DataReceivedEventArgs has only a non-public constructor taking the line, so it is
            ' built by reflection.
            Dim report = Sub(line As String) CallHandler(main, "updateProgress", encoder,
                Activator.CreateInstance(GetType(DataReceivedEventArgs), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {line}, Nothing))

            ' Progress is the time divided by the range length: 150 / (210 - 10) = 75%.
            report("frame= 4500 fps=0.0 q=28.0 size=    3840kB time=150.00 bitrate= 209.7kbits/s")
            Assert.Equal(75, row.progress)
            ' Lines without a time, and the end of the stream, leave the progress as it was.
            report("Press [q] to stop, [?] for help")
            report(Nothing)
            Assert.Equal(75, row.progress)
            ' 00:01:40 is 100 seconds, and 100 / 200 gives 50%.
            report("frame= 3000 fps=0.0 q=28.0 size=    2560kB time=00:01:40.00 bitrate= 209.7kbits/s")
            Assert.Equal(50, row.progress)
            ' Without a range, the file's own length counts.
            row.startTime = 0
            row.endTime = 0
            report("frame=   25 fps=0.0 q=28.0 size=      21kB time=1.00 bitrate= 172.0kbits/s")
            ' The clip is 4 seconds long, so time=1.00 gives 25%.
            Assert.Equal(25, row.progress)
            encoder.Kill()
        End Using
    End Sub
End Class
