' Stand-in for the Video class of Managed DirectX's Microsoft.DirectX.AudioVideoPlayback, which runs
' only on Windows and is not on NuGet. It holds only the members PSPChanger calls. Opening a file
' reads its real duration through ffprobe (Debian package ffmpeg) and throws for a file that holds no
' video stream. Drawing frames into Owner is a renderer and is not rebuilt: Owner, Size and Pause
' are kept as plain values.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.DirectX.AudioVideoPlayback

    Public Class Video
        Implements IDisposable

        Private ReadOnly videoDuration As Double

        Public Property CurrentPosition As Double
        Public Property Owner As Control
        Public Property Size As Size

        Public Sub New(ByVal fileName As String, ByVal autoRun As Boolean)
            Dim probe As New Diagnostics.Process()
            probe.StartInfo.FileName = "ffprobe"
            probe.StartInfo.Arguments = "-v error -select_streams v:0 -show_entries stream=codec_type:format=duration -of default=nw=1 """ & fileName & """"
            probe.StartInfo.UseShellExecute = False
            probe.StartInfo.RedirectStandardOutput = True
            probe.Start()
            Dim lines As String() = probe.StandardOutput.ReadToEnd().Split(ControlChars.Lf)
            probe.WaitForExit()
            If probe.ExitCode <> 0 OrElse Array.IndexOf(lines, "codec_type=video") < 0 Then
                Throw New ArgumentException("No video stream: " & fileName)
            End If
            For Each line As String In lines
                If line.StartsWith("duration=") Then
                    Double.TryParse(line.Substring(9), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, videoDuration)
                End If
            Next
        End Sub

        Public Shared Function FromFile(ByVal fileName As String) As Video
            Return New Video(fileName, False)
        End Function

        Public ReadOnly Property Duration As Double
            Get
                Return videoDuration
            End Get
        End Property

        Public Sub Pause()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
