''' <summary>
''' Edits the settings that the owning main form uses and keeps them in setting.ini as five lines in
''' a fixed order: video value, audio value, output folder, thread mode and thumbnail choice. On
''' load the dialog reads those lines back. If the file is missing, it writes defaults in the same
''' order instead. OK rewrites the whole file and also copies each value into the owner form, so the
''' read order and the write order must stay matched.
''' </summary>
Public Class frmSetting
    Private Sub CloseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub frmSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If System.IO.File.Exists("setting.ini") Then
            FileOpen(1, "setting.ini", OpenMode.Input)
            numVideo.Value = CInt(LineInput(1))
            numAudio.Value = CInt(LineInput(1))

            txtSavePass.Text = LineInput(1)
            cmbMtMode.SelectedItem = LineInput(1)
            cmbThumbs.SelectedItem = LineInput(1)

            FileClose(1)
        Else
            ' On the first run the file is created from the current control values plus the
            ' defaults ".\", "Max" and "有", and the controls then show those same defaults.
            FileOpen(1, "setting.ini", OpenMode.Output)
            PrintLine(1, numVideo.Value.ToString)
            PrintLine(1, numAudio.Value.ToString)
            'outputfolderはデフォルトで「.\」
            PrintLine(1, ".\")
            'mtnumを作る
            PrintLine(1, "Max")
            'thumbを作る
            PrintLine(1, "有")

            FileClose(1)

            txtSavePass.Text = ".\"
            cmbMtMode.SelectedItem = "Max"
            cmbThumbs.SelectedItem = "有"
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' The dialog result is not checked, so the text box changes whenever SelectedPath is
        ' non-empty.
        FolderBrowser.ShowDialog()

        If String.IsNullOrEmpty(FolderBrowser.SelectedPath) = False Then
            txtSavePass.Text = FolderBrowser.SelectedPath
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Owner must be the frmMain that opened this dialog, because every value is pushed into
        ' its fields.
        Dim mainForm As frmMain

        'mainのオブジェクト作成
        mainForm = Me.Owner

        FileOpen(1, "setting.ini", OpenMode.Output)
        PrintLine(1, numVideo.Value.ToString)
        mainForm.numVideo.Value = numVideo.Value
        PrintLine(1, numAudio.Value.ToString)
        mainForm.numAudio.Value = numAudio.Value
        PrintLine(1, txtSavePass.Text)
        mainForm.outputfolder = txtSavePass.Text
        PrintLine(1, cmbMtMode.SelectedItem)
        ' "Max" maps to the owner's corenum. Any other item is parsed as a number, so "4" gives
        ' mtnum 4.
        If cmbMtMode.SelectedItem.ToString = "Max" Then
            'コア数を代入
            mainForm.mtnum = mainForm.corenum
        Else
            mainForm.mtnum = CInt(cmbMtMode.SelectedItem)
        End If

        PrintLine(1, cmbThumbs.SelectedItem)
        ' Only the exact text "有" turns thumbnails on.
        If cmbThumbs.SelectedItem.ToString = "有" Then
            mainForm.thumb = True
        Else
            mainForm.thumb = False
        End If

        FileClose(1)

        MessageBox.Show("設定変更完了", "設定変更", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Reset only changes the controls. Nothing is saved until OK is pressed.
    ''' </summary>
    Private Sub reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        txtSavePass.Text = ".\"
        numVideo.Value = 768
        numAudio.Value = 128
        cmbMtMode.SelectedIndex = 0
        cmbThumbs.SelectedIndex = 0
    End Sub

End Class
