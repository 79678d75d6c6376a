''' <summary>
''' Loads setting.ini into frmSetting, resets it to defaults, fills the save path from the folder
''' browser and saves. It checks that OK rewrites the five ini lines, shows a message and applies
''' the values to the owning main window.
''' </summary>
Public Class SettingTests

    <Fact>
    Public Sub SettingsLoadResetBrowseAndApplyToTheMainWindow()
        Using folder As New WorkFolder(), main As New frmMain(), dialogs As New DialogCloser()
            File.WriteAllLines("setting.ini", {"512", "96", ".\", "2", "無"})
            Dim dlg As New frmSetting()
            dlg.Owner = main
            dlg.Show()
            Assert.Equal(512D, dlg.numVideo.Value)
            ' The ini's fourth and fifth lines select the mode and thumbnail choices.
            Assert.Equal("2", dlg.cmbMtMode.SelectedItem)
            Assert.Equal("無", dlg.cmbThumbs.SelectedItem)

            dlg.btnReset.PerformClick()
            Assert.Equal({768D, 128D}, {dlg.numVideo.Value, dlg.numAudio.Value})
            ' Reset selects mode "1", while a fresh start writes "Max".
            Assert.Equal({".\", "1", "有"}, {dlg.txtSavePass.Text, dlg.cmbMtMode.SelectedItem, dlg.cmbThumbs.SelectedItem})

            dlg.FolderBrowser.SelectedPath = folder.Path
            dlg.btnBrowse.PerformClick()
            Assert.Equal(folder.Path, dlg.txtSavePass.Text)

            dlg.numVideo.Value = 640
            dlg.numAudio.Value = 64
            dlg.cmbMtMode.SelectedItem = "Max"
            dlg.cmbThumbs.SelectedItem = "無"
            dlg.btnOK.PerformClick()
            Assert.Contains(dialogs.Shown, Function(text) text.Contains("設定変更完了"))
            Assert.True(dlg.IsDisposed)
            Assert.Equal({"640", "64", folder.Path, "Max", "無"}, File.ReadAllLines("setting.ini"))
            Assert.Equal({640D, 64D}, {main.numVideo.Value, main.numAudio.Value})
            Assert.Equal(folder.Path, main.outputfolder)
            ' Mode "Max" sets mtnum to the processor count, and 無 turns thumbnails off.
            Assert.Equal(Environment.ProcessorCount, main.mtnum)
            Assert.False(main.thumb)

            Dim other As New frmSetting()
            ' This dialog has no Owner, and its close menu only disposes it.
            other.Show()
            other.CloseToolStripMenuItem1.PerformClick()
            Assert.True(other.IsDisposed)
        End Using
    End Sub
End Class
