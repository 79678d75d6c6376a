''' <summary>
''' Opens frmVSetting for a 6-second clip and checks that the two track bars (0 to 1000) and the
''' start and end texts follow each other. It also checks that an end before the start is raised to
''' it, that Button2 writes the range to the row and that Button1 closes without writing.
''' </summary>
Public Class RangeTests

    <Fact>
    Public Sub RangeDialogKeepsSlidersAndTextInStepAndWritesTheRow()
        Using folder As New WorkFolder(), main As New frmMain()
            Drop(main, folder.MakeVideo("clip.avi", 6))
            Dim row As fileInfo.dtFileInfoRow = main.dsFileInfo.dtFileInfo(0)

            Dim dlg As New frmVSetting(row.filePath, row)
            dlg.Show()
            Assert.Equal({"0000000", "0000060"}, {dlg.txtStart.Text, dlg.txtEnd.Text})
            Assert.Equal({0, 1000}, {dlg.TrackBar1.Value, dlg.TrackBar2.Value})

            dlg.TrackBar1.Value = 500
            CallHandler(dlg, "TrackBar1_Scroll", dlg.TrackBar1, EventArgs.Empty)
            ' A half-way slider shows 3.0 seconds, in tenths of a second.
            Assert.Equal("0000030", dlg.txtStart.Text)

            ' An end before the start is raised to it.
            dlg.txtEnd.Text = "0000010"
            CallHandler(dlg, "MaskedTextBox1_Validated", dlg.txtEnd, EventArgs.Empty)
            Assert.Equal(500, dlg.TrackBar2.Value)
            Assert.Equal("0000030", dlg.txtEnd.Text)

            dlg.txtEnd.Text = "0000050"
            CallHandler(dlg, "MaskedTextBox1_Validated", dlg.txtEnd, EventArgs.Empty)
            ' The clip reports a bit over 6 seconds (about 6.04), so 5 seconds maps to 828 and the
            ' half mark to 3.02.
            Assert.Equal(828, dlg.TrackBar2.Value)
            dlg.Button2.PerformClick()
            Assert.Equal(3.02, row.startTime, 2)
            Assert.Equal(5.0, row.endTime, 2)

            Dim back As New frmVSetting(row.filePath, row)
            back.Show()
            back.TrackBar1.Value = 0
            CallHandler(back, "TrackBar1_Scroll", back.TrackBar1, EventArgs.Empty)
            back.Button1.PerformClick()
            Assert.True(back.IsDisposed)
            Assert.Equal(3.02, row.startTime, 2)
            Assert.Equal(5.0, row.endTime, 2)
        End Using
    End Sub
End Class
