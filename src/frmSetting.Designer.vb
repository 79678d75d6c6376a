<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetting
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetting))
        Me.txtSavePass = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbMtMode = New System.Windows.Forms.ComboBox()
        Me.cmbThumbs = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.grpInitBitrate = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numAudio = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.numVideo = New System.Windows.Forms.NumericUpDown()
        Me.lblVBitrate = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.閉じるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.grpInitBitrate.SuspendLayout()
        CType(Me.numAudio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVideo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSavePass
        '
        Me.txtSavePass.Location = New System.Drawing.Point(59, 78)
        Me.txtSavePass.Name = "txtSavePass"
        Me.txtSavePass.ReadOnly = True
        Me.txtSavePass.Size = New System.Drawing.Size(319, 19)
        Me.txtSavePass.TabIndex = 3
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(384, 76)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "参照"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 200
        Me.Label1.Text = "保存先"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 106)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 12)
        Me.Label2.TabIndex = 200
        Me.Label2.Text = "マルチスレッドモード"
        '
        'cmbMtMode
        '
        Me.cmbMtMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMtMode.FormattingEnabled = True
        Me.cmbMtMode.Items.AddRange(New Object() {"1", "2", "3", "4", "6", "8", "12", "16", "Max"})
        Me.cmbMtMode.Location = New System.Drawing.Point(113, 103)
        Me.cmbMtMode.Name = "cmbMtMode"
        Me.cmbMtMode.Size = New System.Drawing.Size(121, 20)
        Me.cmbMtMode.TabIndex = 5
        '
        'cmbThumbs
        '
        Me.cmbThumbs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbThumbs.FormattingEnabled = True
        Me.cmbThumbs.Items.AddRange(New Object() {"有", "無"})
        Me.cmbThumbs.Location = New System.Drawing.Point(113, 129)
        Me.cmbThumbs.Name = "cmbThumbs"
        Me.cmbThumbs.Size = New System.Drawing.Size(121, 20)
        Me.cmbThumbs.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 12)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "サムネイル出力"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(12, 193)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(116, 23)
        Me.btnReset.TabIndex = 7
        Me.btnReset.Text = "初期設定に戻す"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(385, 193)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "決定"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'grpInitBitrate
        '
        Me.grpInitBitrate.Controls.Add(Me.Label3)
        Me.grpInitBitrate.Controls.Add(Me.Label5)
        Me.grpInitBitrate.Controls.Add(Me.numAudio)
        Me.grpInitBitrate.Controls.Add(Me.Label6)
        Me.grpInitBitrate.Controls.Add(Me.numVideo)
        Me.grpInitBitrate.Controls.Add(Me.lblVBitrate)
        Me.grpInitBitrate.Location = New System.Drawing.Point(15, 30)
        Me.grpInitBitrate.Name = "grpInitBitrate"
        Me.grpInitBitrate.Size = New System.Drawing.Size(337, 42)
        Me.grpInitBitrate.TabIndex = 170
        Me.grpInitBitrate.TabStop = False
        Me.grpInitBitrate.Text = "ビットレートの初期値"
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(120, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 170
        Me.Label5.Text = "kbps"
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
        Me.numAudio.Value = New Decimal(New Integer() {96, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(170, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 12)
        Me.Label6.TabIndex = 170
        Me.Label6.Text = "オーディオ"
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
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.閉じるToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(472, 24)
        Me.MenuStrip1.TabIndex = 18
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '閉じるToolStripMenuItem
        '
        Me.閉じるToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseToolStripMenuItem1})
        Me.閉じるToolStripMenuItem.Name = "閉じるToolStripMenuItem"
        Me.閉じるToolStripMenuItem.Size = New System.Drawing.Size(33, 20)
        Me.閉じるToolStripMenuItem.Text = "file"
        '
        'CloseToolStripMenuItem1
        '
        Me.CloseToolStripMenuItem1.Name = "CloseToolStripMenuItem1"
        Me.CloseToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.CloseToolStripMenuItem1.Text = "閉じる"
        '
        'frmSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(472, 228)
        Me.Controls.Add(Me.grpInitBitrate)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.cmbThumbs)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbMtMode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtSavePass)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmSetting"
        Me.Text = "設定ウィンドウ"
        Me.grpInitBitrate.ResumeLayout(False)
        Me.grpInitBitrate.PerformLayout()
        CType(Me.numAudio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVideo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSavePass As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbMtMode As System.Windows.Forms.ComboBox
    Friend WithEvents cmbThumbs As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents grpInitBitrate As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numAudio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numVideo As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVBitrate As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 閉じるToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
End Class
