' Lets the user pick a start time and an end time in one video file, using two paused previews
' that are each driven by a masked text box and a track bar. The constructor opens the file twice
' and positions each copy from the row's saved times. It then stores each video, bar and box in
' three hashtables under a shared key, so the common event handlers can find their partners by the
' sender's Tag. Every edit moves the video, refreshes the other control, and then keeps the end at
' or after the start. Button2 writes both positions back to the row.
Imports Microsoft.DirectX.AudioVideoPlayback
Public Class frmVSetting

    Dim vdo1 As Video
    Dim vdo2 As Video

    ''' <summary>
    ''' The keys here are "vdo1" and "vdo2", so each control's Tag must hold one of these for the
    ''' handlers' lookups to find a match.
    ''' </summary>
    Dim lstVideo As New Hashtable
    Dim lstBar As New Hashtable
    Dim lstText As New Hashtable

    Dim row As fileInfo.dtFileInfoRow

    Sub New(ByVal filePath As String, ByRef rw As fileInfo.dtFileInfoRow)
        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim picSize As New Size(320, 240)
        vdoStart.Size = picSize
        vdoEnd.Size = picSize

        row = rw

        vdo1 = Video.FromFile(filePath)
        vdo2 = Video.FromFile(filePath)

        '初期表示時に行を表示させないようにする設定
        vdo1.CurrentPosition = 0
        ' The end preview starts at the very end, and the start preview starts at zero.
        vdo2.CurrentPosition = vdo2.Duration

        ' A saved time of zero counts as unset and keeps the default above.
        If row.startTime <> 0 Then vdo1.CurrentPosition = row.startTime
        If row.endTime <> 0 Then vdo2.CurrentPosition = row.endTime

        vdo1.Owner = vdoStart
        vdo2.Owner = vdoEnd
        vdo1.Size = picSize
        vdo2.Size = picSize

        vdo1.Pause()
        vdo2.Pause()

        lstVideo.Add("vdo1", vdo1)
        lstVideo.Add("vdo2", vdo2)
        lstBar.Add("vdo1", TrackBar1)
        lstBar.Add("vdo2", TrackBar2)
        lstText.Add("vdo1", txtStart)
        lstText.Add("vdo2", txtEnd)

        Call setText(txtStart, vdo1)
        Call setText(txtEnd, vdo2)

        Call setBar(TrackBar1, vdo1)
        Call setBar(TrackBar2, vdo2)

    End Sub

    Private Sub MaskedTextBox1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStart.Validated, txtEnd.Validated
        Dim text As MaskedTextBox = CType(sender, MaskedTextBox)
        Dim vdo As Video = CType(lstVideo(text.Tag.ToString), Video)
        Dim tbar As TrackBar = CType(lstBar(text.Tag.ToString), TrackBar)

        Call changeText(text, vdo)
        Call setBar(tbar, vdo)
        Call checkStartToEnd()

    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar2.Scroll
        Dim tbar As TrackBar = CType(sender, TrackBar)
        Dim vdo As Video = CType(lstVideo(tbar.Tag.ToString), Video)
        Dim text As MaskedTextBox = CType(lstText(tbar.Tag.ToString), MaskedTextBox)

        Call changeBar(tbar, vdo)
        Call setText(text, vdo)
        Call checkStartToEnd()

    End Sub

    Private Sub changeText(ByVal text As MaskedTextBox, ByVal vdo As Video)
        Dim curent As Double = 0
        ' The text is read as seven digits, HHMMSS plus tenths, so "0012345" gives 12*60+34+0.5 =
        ' 754.5 seconds.
        curent = curent + CType(text.Text.Substring(0, 2), Double) * 3600
        curent = curent + CType(text.Text.Substring(2, 2), Double) * 60
        curent = curent + CType(text.Text.Substring(4, 2), Double)
        curent = curent + CType(text.Text.Substring(6, 1), Double) * 0.1

        '入力された数値が制限を超えた場合は動画の総時間を入れる
        If curent > vdo.Duration Then
            curent = vdo.Duration()
            Dim span As TimeSpan = TimeSpan.FromSeconds(curent)

            Dim showTime As String = span.ToString.Replace(":", "").Replace(".", "")
            If showTime.Length > 6 Then
                showTime = showTime.Substring(0, 7)
            End If
            text.Text = showTime
        End If

        vdo.CurrentPosition = curent

    End Sub

    Private Sub changeBar(ByVal tbar As TrackBar, ByVal vdo As Video)
        ' The bar value maps linearly onto the duration, so with a 600-second video, Maximum 100
        ' and Value 25, the position becomes 150.
        Dim curent As Double = vdo.Duration / tbar.Maximum * tbar.Value
        vdo.CurrentPosition = curent

    End Sub

    Private Sub setText(ByVal text As MaskedTextBox, ByVal vdo As Video)
        Dim curent As Double = vdo.CurrentPosition
        Dim span As TimeSpan = TimeSpan.FromSeconds(curent)

        ' 754.5 seconds prints as "00:12:34.5000000", which becomes "0012345000000" and is cut to
        ' "0012345"; whole seconds print without a fraction, leaving six digits.
        Dim showTime As String = span.ToString.Replace(":", "").Replace(".", "")
        If showTime.Length > 6 Then
            showTime = showTime.Substring(0, 7)
        End If

        text.Text = showTime

    End Sub

    Private Sub setBar(ByVal tbar As TrackBar, ByVal vdo As Video)
        ' This is the inverse of changeBar, and CInt rounds to the nearest tick.
        Dim curent As Integer = CInt(vdo.CurrentPosition / vdo.Duration() * tbar.Maximum)
        tbar.Value = curent

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only this button saves the positions; Button1 closes without changing the row.
        row.startTime = vdo1.CurrentPosition
        row.endTime = vdo2.CurrentPosition

        Me.Close()

    End Sub

    Private Sub checkStartToEnd()
        ' The end is never allowed before the start, so the end video and its controls are pulled
        ' forward to match.
        If vdo1.CurrentPosition > vdo2.CurrentPosition Then
            vdo2.CurrentPosition = vdo1.CurrentPosition
            Call setBar(TrackBar2, vdo2)
            Call setText(txtEnd, vdo2)
        End If


    End Sub


    Private Sub frmVSetting_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Both video objects are released here, whichever button closed the form.
        vdo1.Dispose()
        vdo2.Dispose()

    End Sub
End Class
