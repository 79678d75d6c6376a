''' <summary>
''' Queues dropped video files or DVD folders in a data table and converts each one with ffmpeg in
''' two passes to an H.264/AAC MP4, running up to mtnum encoders at once. Start fills the free slots
''' through Execute_App, which locks one unfinished row and launches an encoder process.
''' updateProgress reads the encoder's error stream to set row progress, and Ptpsub_Exited advances
''' the row's pass, frees its slot and launches the next job. A row's pathState is its pass number:
''' 1 and 2 are pending passes, and 3 or above means finished or stopped. appcnt counts running
''' encoders, and rowLock marks the rows they hold.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Read from the environment at startup; mtnum defaults to it when the settings file says Max.
    ''' </summary>
    Friend corenum As Integer = CType(System.Environment.GetEnvironmentVariable("NUMBER_OF_PROCESSORS"), Integer)
    ''' <summary>
    ''' Number of encoder processes currently running; Execute_App raises it, Ptpsub_Exited lowers
    ''' it, and Start keeps launching until it reaches the job limit.
    ''' </summary>
    Private appcnt As Integer = 0
    Private log As New List(Of Integer)
    ''' <summary>
    ''' Counts finished passes since the last run or clear; each row has two passes, so the count
    ''' reaches twice the row count when everything is done.
    ''' </summary>
    Private counter As Integer = 0
    ' The encoder started last for each row ID, so clear can detach the handlers it was given.
    Private processes As New Dictionary(Of Integer, System.Diagnostics.Process)
    Friend outputfolder As String = ".\"
    Friend thumb As Boolean = True
    ''' <summary>
    ''' Upper bound on simultaneous encoders, taken from the settings file or the core count.
    ''' </summary>
    Friend mtnum As Integer = corenum

    Public Sub New()

        InitializeComponent()
        ' setting.ini holds five lines in a fixed order: video bitrate, audio bitrate, output
        ' folder, encoder limit or Max, and the thumbnail flag 有. When the file is missing, the
        ' current values and those defaults are written so the next start reads them back.
        If System.IO.File.Exists("setting.ini") = True Then
            'iniファイルの読み込み
            'ファイルを開く
            FileOpen(1, "setting.ini", OpenMode.Input)
            numVideo.Value = CType(LineInput(1), Integer)
            numAudio.Value = CType(LineInput(1), Integer)
            outputfolder = LineInput(1)
            Dim smt = LineInput(1)
            Dim sthumb = LineInput(1)

            If smt = "Max" Then
                mtnum = corenum
            Else
                mtnum = CType(smt, Integer)
            End If

            If sthumb = "有" Then
                thumb = True
            Else
                thumb = False
            End If
            FileClose(1)

        Else
            'iniファイルの書き込み
            'ファイルを開く
            FileOpen(1, "setting.ini", OpenMode.Output)
            PrintLine(1, numVideo.Value.ToString())
            PrintLine(1, numAudio.Value.ToString())
            PrintLine(1, ".\")
            PrintLine(1, "Max")
            PrintLine(1, "有")
            FileClose(1)

        End If

    End Sub

    Private Sub SetDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles grdFileList.DragEnter
        'コピーされた項目がドラッグされたウィンドウに入ってきた場合
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'マウスカーソルをコピーにする
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    ''' <summary>
    ''' Each dropped path goes through setDataRow, which itself skips folders without DVD files,
    ''' duplicates, and files DirectX cannot open.
    ''' </summary>
    Private Sub SetDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles grdFileList.DragDrop
        'ドロップされたファイル名（ファイルパス）の配列を取得
        Dim Files() As String = DirectCast(e.Data.GetData(DataFormats.FileDrop, False), String())
        Dim i As Integer
        'For-Nextですべてのファイルの処理を行なう
        For i = 0 To Files.Length - 1
            setDataRow(Files(i))
        Next

    End Sub


    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        '開始
        If dsFileInfo.dtFileInfo.Rows.Count > 0 Then
            ' The bitrate inputs and the settings menu stay locked until the queue finishes or is
            ' cleared, since Execute_App reads them for every pass it starts.
            numAudio.Enabled = False
            numVideo.Enabled = False
            SettingToolStripMenuItem.Enabled = False
        End If
        prgCompress.Value = 0

        Dim roopMax As Integer
        ' Start no more jobs than there are rows left to encode; finished and stopped rows would
        ' never raise appcnt, and the loop below would not end.
        Dim rowsLeft As Integer = dsFileInfo.dtFileInfo.Select("pathState < 3").Length
        ' Encoders that are already running count toward appcnt, so pressing Start during a run
        ' only tops the slots up to this limit.
        If rowsLeft >= mtnum Then
            roopMax = mtnum
        Else
            roopMax = rowsLeft
        End If
        Do While appcnt < roopMax
            Execute_App()
        Loop

    End Sub


    ''' <summary>
    ''' Claims one unlocked, unfinished row, builds the ffmpeg arguments for its current pass and
    ''' starts the encoder without waiting. It returns 0 when nothing is left, after undoing its own
    ''' appcnt increment.
    ''' </summary>
    Private Function Execute_App() As Integer
        appcnt = appcnt + 1
        Try
            Dim ptpsub As System.Diagnostics.Process
            Dim sParam As String = String.Empty
            Dim cnt As Integer = 0
            Dim rowInfo As fileInfo.dtFileInfoRow
            Dim drr As DataRow()
            Do While True
                SyncLock dsFileInfo.dtFileInfo.Rows.SyncRoot
                    ' Rows come back in table order, so the earliest pending row is taken first,
                    ' including a row whose pass 1 has just ended.
                    drr = dsFileInfo.dtFileInfo.Select("ID > 0 AND pathState < 3 AND rowLock = 'false'")
                    If drr.Length <= mtnum Then
                        drr = dsFileInfo.dtFileInfo.Select("pathState < 3 AND rowLock = 'false'")
                    End If
                    If drr.Length <= 0 Then
                        appcnt -= 1
                        Return 0
                    End If
                    rowInfo = CType(drr(0), fileInfo.dtFileInfoRow)
                    If rowInfo.rowLock = False Then
                        ' Setting rowLock inside the lock keeps two callers from claiming the same
                        ' row.
                        rowInfo.rowLock = True
                        Exit Do
                    End If
                End SyncLock
                cnt += 1
                ' Gives up after 100 tries so the claim loop cannot spin forever.
                If cnt > 100 Then
                    Return 0
                End If
            Loop


            sParam = "-y -i """ & rowInfo.filePath & """" & _
                " -title """ & rowInfo.fileName & """"
            ' The pass number is the row's pathState, and the pass log file is named after the row
            ' ID, so pass 2 reads the statistics that pass 1 wrote for the same row.
            sParam += " -bitexact" & _
                " -vcodec h264 -coder 1 -vlevel 13 -bufsize 128 -g 250" & _
                " -s 480x272 -r 29.97 -b " & numVideo.Value.ToString() & _
                " -passlogfile """ & rowInfo.ID.ToString() & """ -pass " & rowInfo.pathState.ToString() & " -acodec aac "
            sParam += "-ac 2 -ar 48000" & _
                " -ab " & numAudio.Value.ToString() & _
                " -f psp """ & outputfolder & "\" & rowInfo.fileName & ".mp4"""
            ' Times are rounded to tenths: a start of 12.34 s gives Round(123.4)/10 = 12.3. Since
            ' -t is a duration, an end of 60 with that start gives Round(476.6)/10 = 47.7.
            If rowInfo.startTime <> 0 Then
                sParam += " -ss " & (System.Math.Round(rowInfo.startTime * 10) / 10).ToString()
            End If
            If rowInfo.endTime <> 0 Then
                sParam = sParam & " -t " & (System.Math.Round((rowInfo.endTime - rowInfo.startTime) * 10) / 10).ToString()
            End If

            ptpsub = New System.Diagnostics.Process()

            'コマンド文字列設定
            ptpsub.StartInfo.FileName = System.IO.Path.Combine("ffmpeg", "ffmpeg.exe")
            ptpsub.StartInfo.Arguments = sParam
            ptpsub.StartInfo.CreateNoWindow = True
            ptpsub.StartInfo.UseShellExecute = False
            ptpsub.StartInfo.RedirectStandardError = True
            ptpsub.StartInfo.RedirectStandardInput = True
            ' The row ID travels in the child's environment block, so Ptpsub_Exited can find the
            ' row through StartInfo after the process has exited.
            ptpsub.StartInfo.EnvironmentVariables.Add("rownum", rowInfo.ID.ToString())
            rowInfo.pathStateText = "Pass-" & rowInfo.pathState.ToString() & " 処理中"
            ptpsub.EnableRaisingEvents = True
            ' Exited and error-line events are marshalled to the form's thread, so the handlers
            ' can touch controls and the data table directly.
            ptpsub.SynchronizingObject = Me
            AddHandler ptpsub.Exited, AddressOf Ptpsub_Exited
            AddHandler ptpsub.ErrorDataReceived, AddressOf updateProgress

            'プロセス起動
            ptpsub.Start()
            ' pid lets updateProgress and the stop menu find the row that belongs to a running
            ' process.
            rowInfo.pid = ptpsub.Id
            processes(rowInfo.ID) = ptpsub
            ' Progress lines arrive on standard error, which is read line by line into
            ' updateProgress.
            ptpsub.BeginErrorReadLine()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, _
MessageBoxIcon.Warning)
        End Try
    End Function

    ''' <summary>
    ''' Turns an encoder status line into a percentage for the row whose pid matches the sending
    ''' process. Lines without a time are ignored, and any exception only goes to debug output.
    ''' </summary>
    Private Sub updateProgress(ByVal sender As Object, ByVal e As System.Diagnostics.DataReceivedEventArgs)
        Try
            Dim pid As Integer = CType(sender, System.Diagnostics.Process).Id
            Dim currentTime As Double
            If e.Data.Contains("time=") = True Then
                Dim regex As New System.Text.RegularExpressions.Regex( _
                    "time=([0-9]{1,2}:)*[0-9]+\.[0-9]", _
                    System.Text.RegularExpressions.RegexOptions.IgnoreCase Or _
                    System.Text.RegularExpressions.RegexOptions.Singleline)
                Dim match As System.Text.RegularExpressions.Match = regex.Match(e.Data)

                ' A time in hours:minutes:seconds form is counted in seconds as well.
                currentTime = 0
                ' Example: time=01:30.5 gives 1*60 + 30.5 = 90.5 seconds, which is 50 percent of a
                ' 181-second span.
                For Each part As String In match.Groups(0).Value.Replace("time=", "").Split(":"c)
                    currentTime = currentTime * 60 + CType(part, Double)
                Next
                Dim currentRow As fileInfo.dtFileInfoRow = CType(dsFileInfo.dtFileInfo.Select("pid = " & pid.ToString())(0), fileInfo.dtFileInfoRow)
                Dim totTime As Double = currentRow.endTime - currentRow.startTime
                ' An end of 0 means the end of the file.
                If currentRow.endTime = 0 Then totTime = currentRow.totalTime - currentRow.startTime
                currentRow.progress = CType(currentTime / totTime * 100, Integer)
                'プログレスバー更新

            End If
        Catch ex As Exception
            Debug.WriteLine(ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Runs whenever an encoder ends, including after a stop from the menu. It advances the row one
    ''' pass, frees its slot and starts the next job at once. When no row is pending and nothing is
    ''' running, it also restores the controls.
    ''' </summary>
    Private Sub Ptpsub_Exited(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim rownum As String = CType(sender, System.Diagnostics.Process).StartInfo.EnvironmentVariables.Item("rownum")
        CType(sender, System.Diagnostics.Process).Dispose()
        ' If the row is no longer in the table, nothing else is updated.
        If dsFileInfo.dtFileInfo.Select("ID = " & rownum).Length = 0 Then
            Exit Sub
        End If
        appcnt -= 1
        Dim rowInfo As fileInfo.dtFileInfoRow = CType(dsFileInfo.dtFileInfo.Select("ID = " & rownum)(0), fileInfo.dtFileInfoRow)
        ' The pass is captured before the increment, so the status text and the follow-up work
        ' refer to the pass that just ended.
        Dim exitedPathState As Integer = rowInfo.pathState
        rowInfo.pathStateText = "待機中"
        If exitedPathState = 2 Then
            rowInfo.pathStateText = "完了"
        End If
        rowInfo.progress = 100
        ' A stopped row has pathState 99 and becomes 100 here, which keeps it outside every
        ' pathState < 3 query.
        rowInfo.pathState = rowInfo.pathState + 1
        rowInfo.rowLock = False
        counter += 1
        ' Example: with 4 rows, each of the 8 passes adds about 12.5, so the bar reaches 100 after
        ' the last pass.
        prgCompress.Value = CType(counter / dsFileInfo.dtFileInfo.Rows.Count * 50, Integer)

        If exitedPathState = 1 Then
            log.Add(CType(rownum, Integer))
        ElseIf exitedPathState = 2 AndAlso thumb Then
            ' The thumbnail is taken only after pass 2, when the row is complete.
            putimg(CType(rownum, Integer))
        End If

        ' The slot just freed is refilled, possibly by the same row for its second pass.
        Execute_App()

        If dsFileInfo.dtFileInfo.Select("pathState < 3").Length = 0 And appcnt = 0 Then
            counter = 0
            MessageBox.Show("処理が完了しました", "完了しました")
            numAudio.Enabled = True
            numVideo.Enabled = True
            SettingToolStripMenuItem.Enabled = True
            appcnt = 0
        End If
    End Sub

    ''' <summary>
    ''' Grabs one 160x120 frame at 5 seconds from the source, with audio off, into a JPEG named like
    ''' the MP4 in the output folder; nothing waits for the result.
    ''' </summary>
    Private Sub putimg(ByVal id As Integer)
        Try
            Dim param As String = String.Empty
            Dim drr() As DataRow = dsFileInfo.dtFileInfo.Select("ID=" & id.ToString())
            Dim rowInfo As fileInfo.dtFileInfoRow = CType(drr(0), fileInfo.dtFileInfoRow)
            Dim fileName = rowInfo.fileName
            param = "-y -i """ & rowInfo.filePath & """ " & _
                "-f image2 -ss 5 -vframes 1 -s 160x120 -an "
            param = param & """" & outputfolder & "\" & fileName & ".jpg"""

            Dim ptjpg As New System.Diagnostics.Process()
            'コマンド文字列設定
            ptjpg.StartInfo.FileName = System.IO.Path.Combine("ffmpeg", "ffmpeg.exe")
            ptjpg.StartInfo.Arguments = param
            ptjpg.StartInfo.CreateNoWindow = True
            ptjpg.StartInfo.UseShellExecute = False
            'プロセス起動
            ptjpg.Start()
            ' Nothing waits for the thumbnail, so the process object is released at once.
            ptjpg.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, _
MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Processes are killed before the rows are removed, because clearAllProcesses finds running
    ''' jobs through the locked rows.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        '初期化
        '動作中のプロセスをすべて停止・削除します
        clearAllProcesses()
        dsFileInfo.dtFileInfo.Clear()
        counter = 0

    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        '終了
        Me.Close()
    End Sub


    Private Sub VersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionToolStripMenuItem.Click
        'バージョン情報
        MessageBox.Show("PSPちぇんじゃ ver 2.1.0    designed by Mirolor.K")
    End Sub


    Private Sub SettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingToolStripMenuItem.Click
        'ツール
        Dim dlg As New frmSetting
        dlg.Owner = Me
        dlg.ShowDialog()
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Kills the selected row's encoder if it is running. Its Exited handler still runs and moves
    ''' pathState from 99 past the finished range, so the row is not queued again.
    ''' </summary>
    Private Sub itmStopEncode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmStopEncode.Click
        If grdFileList.RowCount = 0 Then Exit Sub
        Dim currentRow As DataGridViewRow = grdFileList.CurrentRow
        Dim currentDataRow As fileInfo.dtFileInfoRow = CType(CType(currentRow.DataBoundItem, System.Data.DataRowView).Row, fileInfo.dtFileInfoRow)
        If currentDataRow.rowLock = True Then
            Dim ptps As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessById(currentDataRow.pid)
            currentDataRow.rowLock = False
            currentDataRow.pathState = 99
            ptps.Kill()
        End If

    End Sub
    ''' <summary>
    ''' Adds one queue row for a file or a DVD folder, using the last path segment as the output
    ''' name.
    ''' </summary>
    Private Sub setDataRow(ByVal fullPath As String)

        Dim ds As fileInfo.dtFileInfoRow = dsFileInfo.dtFileInfo.NewdtFileInfoRow()
        Dim Files() As String = fullPath.Split(System.IO.Path.DirectorySeparatorChar)

        ds.filePath = fullPath
        ds.fileName = Files(Files.Length - 1)
        ds.pathDrive = System.IO.Directory.GetDirectoryRoot(fullPath)

        ' For a folder, the first DVD title file is encoded, found either directly inside the
        ' folder or under VIDEO_TS; any other folder is ignored. The folder name stays as the
        ' output name.
        If System.IO.Directory.Exists(fullPath) = True Then
            'フォルダならば認識
            'DVDファイル群かどうか確認 DVDならば VTS_01_1.VOB が存在する
            If System.IO.File.Exists(System.IO.Path.Combine(fullPath, "VTS_01_1.VOB")) = True Then
                ds.filePath = System.IO.Path.Combine(fullPath, "VTS_01_1.VOB")
                ds.fileVob = True
                ds.pathDrive = System.IO.Directory.GetDirectoryRoot(System.IO.Directory.GetCurrentDirectory)
            ElseIf System.IO.File.Exists(System.IO.Path.Combine(fullPath, "VIDEO_TS", "VTS_01_1.VOB")) = True Then
                ds.filePath = System.IO.Path.Combine(fullPath, "VIDEO_TS", "VTS_01_1.VOB")
                ds.fileVob = True
                ds.pathDrive = System.IO.Directory.GetDirectoryRoot(System.IO.Directory.GetCurrentDirectory)
            Else
                Exit Sub
            End If
        Else
            '拡張子削除
            Dim position As Integer = ds.fileName.LastIndexOf(".")
            ' Example: movie.part1.avi becomes movie.part1, because only the last dot counts.
            If position >= 0 Then
                ds.fileName = ds.fileName.Remove(position, ds.fileName.Length - position)
            End If
        End If

        '2重登録はしない
        If dsFileInfo.dtFileInfo.Select("filePath = '" & ds.filePath.Replace("'", "''") & "'").Length > 0 Then
            ' Quotes in the path are doubled so the DataTable filter stays valid; for example,
            ' O'Neil.avi is matched as O''Neil.avi.
            Exit Sub
        End If
        Try
            ' Opening the file with DirectX works as a validity check; any file it cannot open is
            ' skipped silently. A start and end of 0 mean the whole file, so no -ss or -t is
            ' added, and progress is counted against the file's length.
            Dim videom As New Microsoft.DirectX.AudioVideoPlayback.Video(ds.filePath, False)
            ds.startTime = 0
            ds.endTime = 0
            ds.totalTime = videom.Duration
            videom.Dispose()
        Catch ex As Exception
            'ファイル不正の場合もあるので何もしない
            Exit Sub
        End Try

        If dsFileInfo.dtFileInfo.Rows.Count = 0 Then
            ds.ID = 1
        Else
            ' New IDs are one above the current maximum, so they stay unique while rows exist;
            ' after a clear the table is empty and numbering starts again at 1.
            ds.ID = CType(dsFileInfo.dtFileInfo.Select("ID = MAX(ID)")(0)("ID"), Integer) + 1
        End If
        dsFileInfo.dtFileInfo.Rows.Add(ds)
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        clearAllProcesses()
    End Sub


    ''' <summary>
    ''' Kills every running encoder, found as the rows with rowLock set and looked up by ID in
    ''' processes. It then unlocks those rows, resets the counters and controls, and returns how
    ''' many rows were locked.
    ''' </summary>
    Private Function clearAllProcesses() As Integer
        Dim drr() As Object = dsFileInfo.dtFileInfo.Select("rowLock = True")
        For Each ds As fileInfo.dtFileInfoRow In drr
            Dim ptps As System.Diagnostics.Process = processes(ds.ID)
            ptps.EnableRaisingEvents = False
            ' The handlers are detached before the kill, so killed jobs do not start new ones while
            ' everything is being cleared, and their last lines reach no closed window.
            RemoveHandler ptps.Exited, AddressOf Ptpsub_Exited
            RemoveHandler ptps.ErrorDataReceived, AddressOf updateProgress
            ptps.Kill()
            ptps.Dispose()
            ds.rowLock = False
        Next
        counter = 0
        numAudio.Enabled = True
        numVideo.Enabled = True
        SettingToolStripMenuItem.Enabled = True
        appcnt = 0

        Return drr.Length

    End Function

    ''' <summary>
    ''' Opens the per-row settings dialog and hands it the row, but only while no encoder holds that
    ''' row.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If grdFileList.RowCount = 0 Then Exit Sub
        Dim currentRow As DataGridViewRow = grdFileList.CurrentRow
        Dim currentDataRow As fileInfo.dtFileInfoRow = CType(CType(currentRow.DataBoundItem, System.Data.DataRowView).Row, fileInfo.dtFileInfoRow)
        If currentDataRow.rowLock = False Then
            Dim dlg As New frmVSetting(currentDataRow.filePath, currentDataRow)
            dlg.ShowDialog()
        End If
    End Sub
End Class
