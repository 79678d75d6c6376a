' The forms share the working folder (setting.ini, ffmpeg\) and one display, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh working folder for one test, laid out as the program's own: setting.ini is read from it
''' and ffmpeg\ffmpeg.exe is run from it.
''' </summary>
Friend Class WorkFolder
    Implements IDisposable

    Friend ReadOnly Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "pspchanger-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly previous As String = Directory.GetCurrentDirectory()

    Friend Sub New()
        Dim ffmpegFolder As String = IO.Path.Combine(Path, "ffmpeg")
        Directory.CreateDirectory(ffmpegFolder)
        File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ffmpeg", "ffmpeg.exe"), IO.Path.Combine(ffmpegFolder, "ffmpeg.exe"))
        Directory.SetCurrentDirectory(Path)
        Environment.SetEnvironmentVariable("NUMBER_OF_PROCESSORS", Environment.ProcessorCount.ToString())
    End Sub

    ''' <summary>Makes a real video of the given length with ffmpeg's test sources.</summary>
    Friend Function MakeVideo(ByVal name As String, ByVal seconds As Integer) As String
        Dim file As String = IO.Path.Combine(Path, name)
        Run("ffmpeg", "-v error -y -f lavfi -i testsrc=duration=" & seconds & ":size=320x240:rate=25 -f lavfi -i sine=duration=" & seconds & " -shortest """ & file & """")
        Return file
    End Function

    Friend Shared Function Run(ByVal program As String, ByVal arguments As String) As String
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(info)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(previous)
        Directory.Delete(Path, True)
    End Sub
End Class

''' <summary>
''' Closes every modal dialog of Windows Forms itself (message boxes, the folder browser) as soon as
''' it opens, and keeps the texts it showed.
''' </summary>
Friend Class DialogCloser
    Implements IDisposable

    Friend ReadOnly Shown As New List(Of String)
    Private WithEvents timer As New Timer With {.Interval = 100}

    Friend Sub New()
        timer.Start()
    End Sub

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If dialog.GetType().Assembly Is GetType(Form).Assembly AndAlso dialog.Visible Then
                Dim texts = From field In dialog.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                            Where field.FieldType Is GetType(String)
                            Select CStr(field.GetValue(dialog))
                Shown.Add(dialog.Text & vbLf & String.Join(vbLf, texts))
                dialog.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class

Friend Module Ui

    ''' <summary>Pumps the form's messages until the condition holds, or fails after the timeout.</summary>
    Friend Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal seconds As Integer)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > limit Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Calls one of a form's own private handlers, as its event would.</summary>
    Friend Function CallHandler(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, args)
    End Function

    ''' <summary>Drops files on the main window's list, as a file manager does.</summary>
    Friend Sub Drop(ByVal main As frmMain, ByVal ParamArray files As String())
        Dim data As New DataObject(DataFormats.FileDrop, files)
        CallHandler(main, "SetDragDrop", main, New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub
End Module
