<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnStart = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.prgCompress = New System.Windows.Forms.ProgressBar()
        Me.menuRclick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itmStopEncode = New System.Windows.Forms.ToolStripMenuItem()
        Me.numVideo = New System.Windows.Forms.NumericUpDown()
        Me.lblVBitrate = New System.Windows.Forms.Label()
        Me.grpBitrate = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numAudio = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewProgressBarColumn1 = New PSPChanger.DataGridViewProgressBarColumn()
        Me.grdFileList = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FilePathDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileVobDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PathStateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RowLockDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PathStateTextDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PathDriveDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgressDataGridViewTextBoxColumn = New PSPChanger.DataGridViewProgressBarColumn()
        Me.dsFileInfo = New PSPChanger.fileInfo()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.menuRclick.SuspendLayout()
        CType(Me.numVideo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBitrate.SuspendLayout()
        CType(Me.numAudio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFileList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsFileInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStart.Location = New System.Drawing.Point(358, 27)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(128, 42)
        Me.btnStart.TabIndex = 3
        Me.btnStart.Text = "start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(632, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(33, 20)
        Me.FileToolStripMenuItem.Text = "file"
        '
        'SettingToolStripMenuItem
        '
        Me.SettingToolStripMenuItem.Name = "SettingToolStripMenuItem"
        Me.SettingToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.SettingToolStripMenuItem.Text = "設定"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.ExitToolStripMenuItem.Text = "終了"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.HelpToolStripMenuItem.Text = "help"
        '
        'VersionToolStripMenuItem
        '
        Me.VersionToolStripMenuItem.Name = "VersionToolStripMenuItem"
        Me.VersionToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.VersionToolStripMenuItem.Text = "about PSPちぇんじゃ"
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Location = New System.Drawing.Point(492, 27)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(128, 42)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'prgCompress
        '
        Me.prgCompress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgCompress.Location = New System.Drawing.Point(12, 416)
        Me.prgCompress.Name = "prgCompress"
        Me.prgCompress.Size = New System.Drawing.Size(608, 23)
        Me.prgCompress.TabIndex = 400
        '
        'menuRclick
        '
        Me.menuRclick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.itmStopEncode})
        Me.menuRclick.Name = "ContextMenuStrip1"
        Me.menuRclick.Size = New System.Drawing.Size(153, 70)
        '
        'itmStopEncode
        '
        Me.itmStopEncode.Name = "itmStopEncode"
        Me.itmStopEncode.Size = New System.Drawing.Size(152, 22)
        Me.itmStopEncode.Text = "エンコード中断"
        '
        'numVideo
        '
        Me.numVideo.Increment = New Decimal(New Integer() {16, 0, 0, 0})
        Me.numVideo.Location = New System.Drawing.Point(44, 17)
        Me.numVideo.Maximum = New Decimal(New Integer() {1500, 0, 0, 0})
        Me.numVideo.Name = "numVideo"
        Me.numVideo.Size = New System.Drawing.Size(70, 19)
        Me.numVideo.TabIndex = 1
        Me.numVideo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numVideo.Value = New Decimal(New Integer() {768, 0, 0, 0})
        '
        'lblVBitrate
        '
        Me.lblVBitrate.AutoSize = True
        Me.lblVBitrate.Location = New System.Drawing.Point(6, 19)
        Me.lblVBitrate.Name = "lblVBitrate"
        Me.lblVBitrate.Size = New System.Drawing.Size(32, 12)
        Me.lblVBitrate.TabIndex = 150
        Me.lblVBitrate.Text = "ビデオ"
        '
        'grpBitrate
        '
        Me.grpBitrate.Controls.Add(Me.Label3)
        Me.grpBitrate.Controls.Add(Me.Label2)
        Me.grpBitrate.Controls.Add(Me.numAudio)
        Me.grpBitrate.Controls.Add(Me.Label1)
        Me.grpBitrate.Controls.Add(Me.numVideo)
        Me.grpBitrate.Controls.Add(Me.lblVBitrate)
        Me.grpBitrate.Location = New System.Drawing.Point(15, 27)
        Me.grpBitrate.Name = "grpBitrate"
        Me.grpBitrate.Size = New System.Drawing.Size(337, 42)
        Me.grpBitrate.TabIndex = 160
        Me.grpBitrate.TabStop = False
        Me.grpBitrate.Text = "ビットレート"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(302, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 180
        Me.Label3.Text = "kbps"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(120, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 170
        Me.Label2.Text = "kbps"
        '
        'numAudio
        '
        Me.numAudio.Increment = New Decimal(New Integer() {16, 0, 0, 0})
        Me.numAudio.Location = New System.Drawing.Point(226, 17)
        Me.numAudio.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numAudio.Name = "numAudio"
        Me.numAudio.Size = New System.Drawing.Size(70, 19)
        Me.numAudio.TabIndex = 2
        Me.numAudio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numAudio.Value = New Decimal(New Integer() {128, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(170, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 12)
        Me.Label1.TabIndex = 170
        Me.Label1.Text = "オーディオ"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "fileName"
        Me.DataGridViewTextBoxColumn2.HeaderText = "fileName"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "filePath"
        Me.DataGridViewTextBoxColumn3.HeaderText = "filePath"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "pathState"
        Me.DataGridViewTextBoxColumn4.HeaderText = "pathState"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "pathStateText"
        Me.DataGridViewTextBoxColumn5.HeaderText = "pathStateText"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "pathDrive"
        Me.DataGridViewTextBoxColumn6.HeaderText = "pathDrive"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "pid"
        Me.DataGridViewTextBoxColumn7.HeaderText = "pid"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "totalTime"
        Me.DataGridViewTextBoxColumn8.HeaderText = "totalTime"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewProgressBarColumn1
        '
        Me.DataGridViewProgressBarColumn1.DataPropertyName = "progress"
        Me.DataGridViewProgressBarColumn1.HeaderText = "progress"
        Me.DataGridViewProgressBarColumn1.Maximum = 100
        Me.DataGridViewProgressBarColumn1.Mimimum = 0
        Me.DataGridViewProgressBarColumn1.Name = "DataGridViewProgressBarColumn1"
        '
        'grdFileList
        '
        Me.grdFileList.AllowDrop = True
        Me.grdFileList.AllowUserToAddRows = False
        Me.grdFileList.AllowUserToDeleteRows = False
        Me.grdFileList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFileList.AutoGenerateColumns = False
        Me.grdFileList.BackgroundColor = System.Drawing.SystemColors.Control
        Me.grdFileList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFileList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.FileNameDataGridViewTextBoxColumn, Me.FilePathDataGridViewTextBoxColumn, Me.FileVobDataGridViewCheckBoxColumn, Me.PathStateDataGridViewTextBoxColumn, Me.RowLockDataGridViewCheckBoxColumn, Me.PathStateTextDataGridViewTextBoxColumn, Me.PathDriveDataGridViewTextBoxColumn, Me.PidDataGridViewTextBoxColumn, Me.TotalTimeDataGridViewTextBoxColumn, Me.ProgressDataGridViewTextBoxColumn})
        Me.grdFileList.ContextMenuStrip = Me.menuRclick
        Me.grdFileList.DataMember = "dtFileInfo"
        Me.grdFileList.DataSource = Me.dsFileInfo
        Me.grdFileList.GridColor = System.Drawing.SystemColors.Control
        Me.grdFileList.Location = New System.Drawing.Point(13, 75)
        Me.grdFileList.Name = "grdFileList"
        Me.grdFileList.RowHeadersVisible = False
        Me.grdFileList.RowTemplate.Height = 21
        Me.grdFileList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFileList.Size = New System.Drawing.Size(607, 330)
        Me.grdFileList.TabIndex = 5
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.Visible = False
        '
        'FileNameDataGridViewTextBoxColumn
        '
        Me.FileNameDataGridViewTextBoxColumn.DataPropertyName = "fileName"
        Me.FileNameDataGridViewTextBoxColumn.HeaderText = "ファイル名"
        Me.FileNameDataGridViewTextBoxColumn.Name = "FileNameDataGridViewTextBoxColumn"
        Me.FileNameDataGridViewTextBoxColumn.Width = 200
        '
        'FilePathDataGridViewTextBoxColumn
        '
        Me.FilePathDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.FilePathDataGridViewTextBoxColumn.DataPropertyName = "filePath"
        Me.FilePathDataGridViewTextBoxColumn.HeaderText = "ファイルパス"
        Me.FilePathDataGridViewTextBoxColumn.Name = "FilePathDataGridViewTextBoxColumn"
        Me.FilePathDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FileVobDataGridViewCheckBoxColumn
        '
        Me.FileVobDataGridViewCheckBoxColumn.DataPropertyName = "fileVob"
        Me.FileVobDataGridViewCheckBoxColumn.HeaderText = "fileVob"
        Me.FileVobDataGridViewCheckBoxColumn.Name = "FileVobDataGridViewCheckBoxColumn"
        Me.FileVobDataGridViewCheckBoxColumn.Visible = False
        '
        'PathStateDataGridViewTextBoxColumn
        '
        Me.PathStateDataGridViewTextBoxColumn.DataPropertyName = "pathState"
        Me.PathStateDataGridViewTextBoxColumn.HeaderText = "pathState"
        Me.PathStateDataGridViewTextBoxColumn.Name = "PathStateDataGridViewTextBoxColumn"
        Me.PathStateDataGridViewTextBoxColumn.Visible = False
        '
        'RowLockDataGridViewCheckBoxColumn
        '
        Me.RowLockDataGridViewCheckBoxColumn.DataPropertyName = "rowLock"
        Me.RowLockDataGridViewCheckBoxColumn.HeaderText = "rowLock"
        Me.RowLockDataGridViewCheckBoxColumn.Name = "RowLockDataGridViewCheckBoxColumn"
        Me.RowLockDataGridViewCheckBoxColumn.Visible = False
        '
        'PathStateTextDataGridViewTextBoxColumn
        '
        Me.PathStateTextDataGridViewTextBoxColumn.DataPropertyName = "pathStateText"
        Me.PathStateTextDataGridViewTextBoxColumn.HeaderText = "状態"
        Me.PathStateTextDataGridViewTextBoxColumn.Name = "PathStateTextDataGridViewTextBoxColumn"
        Me.PathStateTextDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PathDriveDataGridViewTextBoxColumn
        '
        Me.PathDriveDataGridViewTextBoxColumn.DataPropertyName = "pathDrive"
        Me.PathDriveDataGridViewTextBoxColumn.HeaderText = "pathDrive"
        Me.PathDriveDataGridViewTextBoxColumn.Name = "PathDriveDataGridViewTextBoxColumn"
        Me.PathDriveDataGridViewTextBoxColumn.Visible = False
        '
        'PidDataGridViewTextBoxColumn
        '
        Me.PidDataGridViewTextBoxColumn.DataPropertyName = "pid"
        Me.PidDataGridViewTextBoxColumn.HeaderText = "pid"
        Me.PidDataGridViewTextBoxColumn.Name = "PidDataGridViewTextBoxColumn"
        Me.PidDataGridViewTextBoxColumn.Visible = False
        '
        'TotalTimeDataGridViewTextBoxColumn
        '
        Me.TotalTimeDataGridViewTextBoxColumn.DataPropertyName = "totalTime"
        Me.TotalTimeDataGridViewTextBoxColumn.HeaderText = "totalTime"
        Me.TotalTimeDataGridViewTextBoxColumn.Name = "TotalTimeDataGridViewTextBoxColumn"
        Me.TotalTimeDataGridViewTextBoxColumn.Visible = False
        '
        'ProgressDataGridViewTextBoxColumn
        '
        Me.ProgressDataGridViewTextBoxColumn.DataPropertyName = "progress"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        Me.ProgressDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.ProgressDataGridViewTextBoxColumn.HeaderText = "進行状況"
        Me.ProgressDataGridViewTextBoxColumn.Maximum = 100
        Me.ProgressDataGridViewTextBoxColumn.Mimimum = 0
        Me.ProgressDataGridViewTextBoxColumn.Name = "ProgressDataGridViewTextBoxColumn"
        Me.ProgressDataGridViewTextBoxColumn.ReadOnly = True
        Me.ProgressDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProgressDataGridViewTextBoxColumn.Width = 120
        '
        'dsFileInfo
        '
        Me.dsFileInfo.DataSetName = "fileInfo"
        Me.dsFileInfo.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem1.Text = "範囲の指定"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 451)
        Me.Controls.Add(Me.grpBitrate)
        Me.Controls.Add(Me.grdFileList)
        Me.Controls.Add(Me.prgCompress)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(640, 480)
        Me.Name = "frmMain"
        Me.Text = "PSPちぇんじゃ"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.menuRclick.ResumeLayout(False)
        CType(Me.numVideo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBitrate.ResumeLayout(False)
        Me.grpBitrate.PerformLayout()
        CType(Me.numAudio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFileList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsFileInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents prgCompress As System.Windows.Forms.ProgressBar
    Friend WithEvents numVideo As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVBitrate As System.Windows.Forms.Label
    Friend WithEvents grpBitrate As System.Windows.Forms.GroupBox
    Friend WithEvents numAudio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SettingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents grdFileList As System.Windows.Forms.DataGridView
    Friend WithEvents menuRclick As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itmStopEncode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dsFileInfo As PSPChanger.fileInfo
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewProgressBarColumn1 As PSPChanger.DataGridViewProgressBarColumn
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FilePathDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileVobDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PathStateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RowLockDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PathStateTextDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PathDriveDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProgressDataGridViewTextBoxColumn As PSPChanger.DataGridViewProgressBarColumn
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
