<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVSetting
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
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.vdoStart = New System.Windows.Forms.PictureBox
        Me.vdoEnd = New System.Windows.Forms.PictureBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtStart = New System.Windows.Forms.MaskedTextBox
        Me.txtEnd = New System.Windows.Forms.MaskedTextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vdoStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vdoEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(12, 269)
        Me.TrackBar1.Maximum = 1000
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(325, 45)
        Me.TrackBar1.TabIndex = 0
        Me.TrackBar1.Tag = "vdo1"
        Me.TrackBar1.TickFrequency = 50
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(343, 269)
        Me.TrackBar2.Maximum = 1000
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(326, 45)
        Me.TrackBar2.TabIndex = 1
        Me.TrackBar2.Tag = "vdo2"
        Me.TrackBar2.TickFrequency = 50
        Me.TrackBar2.Value = 1000
        '
        'vdoStart
        '
        Me.vdoStart.Location = New System.Drawing.Point(3, 3)
        Me.vdoStart.Name = "vdoStart"
        Me.vdoStart.Size = New System.Drawing.Size(320, 240)
        Me.vdoStart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.vdoStart.TabIndex = 2
        Me.vdoStart.TabStop = False
        '
        'vdoEnd
        '
        Me.vdoEnd.Location = New System.Drawing.Point(3, 3)
        Me.vdoEnd.Name = "vdoEnd"
        Me.vdoEnd.Size = New System.Drawing.Size(320, 240)
        Me.vdoEnd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.vdoEnd.TabIndex = 3
        Me.vdoEnd.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Location = New System.Drawing.Point(13, 13)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.vdoStart)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.vdoEnd)
        Me.SplitContainer1.Size = New System.Drawing.Size(660, 250)
        Me.SplitContainer1.SplitterDistance = 328
        Me.SplitContainer1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 317)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "開始位置"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(348, 317)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "終了位置"
        '
        'txtStart
        '
        Me.txtStart.Location = New System.Drawing.Point(75, 314)
        Me.txtStart.Mask = "00:00:00.0"
        Me.txtStart.Name = "txtStart"
        Me.txtStart.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtStart.RejectInputOnFirstFailure = True
        Me.txtStart.Size = New System.Drawing.Size(63, 19)
        Me.txtStart.TabIndex = 7
        Me.txtStart.Tag = "vdo1"
        Me.txtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtStart.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePrompt
        '
        'txtEnd
        '
        Me.txtEnd.Location = New System.Drawing.Point(407, 314)
        Me.txtEnd.Mask = "00:00:00.0"
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtEnd.RejectInputOnFirstFailure = True
        Me.txtEnd.Size = New System.Drawing.Size(63, 19)
        Me.txtEnd.TabIndex = 8
        Me.txtEnd.Tag = "vdo2"
        Me.txtEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEnd.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePrompt
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(563, 342)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 23)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "確定的に明らか"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(446, 342)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 23)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "バックステッポ！"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmVSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 377)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtEnd)
        Me.Controls.Add(Me.txtStart)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.TrackBar1)
        Me.Name = "frmVSetting"
        Me.Text = "範囲指定"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vdoStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vdoEnd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents vdoStart As System.Windows.Forms.PictureBox
    Friend WithEvents vdoEnd As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtStart As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtEnd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
