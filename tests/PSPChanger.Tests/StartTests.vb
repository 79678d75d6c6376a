''' <summary>
''' Starts frmMain in an empty working folder and checks that it writes the default setting.ini,
''' that a later start reads that file back, and that custom ini values reach the main window. It
''' also checks that the version item's message box shows the version text.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartWritesTheDefaultsAndReadsSettingIni()
        Using folder As New WorkFolder()
            Using main As New frmMain()
                Assert.Equal({"768", "128", ".\", "Max", "有"}, File.ReadAllLines("setting.ini"))
            End Using
            Using main As New frmMain()
                ' The default "Max" mode gives one thread per processor, and 有 keeps thumbnails
                ' on.
                Assert.Equal(Environment.ProcessorCount, main.mtnum)
                Assert.True(main.thumb)
            End Using

            File.WriteAllLines("setting.ini", {"512", "96", folder.Path, "2", "無"})
            Using main As New frmMain()
                Assert.Equal(512D, main.numVideo.Value)
                Assert.Equal(96D, main.numAudio.Value)
                Assert.Equal(folder.Path, main.outputfolder)
                Assert.Equal(2, main.mtnum)
                Assert.False(main.thumb)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Using folder As New WorkFolder(), main As New frmMain(), dialogs As New DialogCloser()
            main.Show()
            main.VersionToolStripMenuItem.PerformClick()
            Assert.Contains(dialogs.Shown, Function(text) text.Contains("ver 2.1.0"))
        End Using
    End Sub
End Class
