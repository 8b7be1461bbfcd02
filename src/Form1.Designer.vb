<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Num_counttime = New System.Windows.Forms.NumericUpDown()
        Me.Num_endwait = New System.Windows.Forms.NumericUpDown()
        Me.Num_fontsize = New System.Windows.Forms.NumericUpDown()
        Me.Rd_shutdown = New System.Windows.Forms.RadioButton()
        Me.Rd_logout = New System.Windows.Forms.RadioButton()
        Me.Rd_left = New System.Windows.Forms.RadioButton()
        Me.Rd_right = New System.Windows.Forms.RadioButton()
        Me.txtBefore = New System.Windows.Forms.TextBox()
        Me.txtAfter = New System.Windows.Forms.TextBox()
        Me.Rd_notmove = New System.Windows.Forms.RadioButton()
        Me.Rd_movable = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtEndmsg = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.Num_counttime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_endwait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_fontsize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(18, 338)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(375, 37)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "シャットダウンタイマーを止める"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(20, 381)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(373, 52)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "レジストリから設定をクリア"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Num_counttime
        '
        Me.Num_counttime.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Num_counttime.Location = New System.Drawing.Point(255, 21)
        Me.Num_counttime.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.Num_counttime.Name = "Num_counttime"
        Me.Num_counttime.Size = New System.Drawing.Size(120, 42)
        Me.Num_counttime.TabIndex = 2
        Me.Num_counttime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Num_counttime.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Num_endwait
        '
        Me.Num_endwait.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Num_endwait.Location = New System.Drawing.Point(187, 221)
        Me.Num_endwait.Maximum = New Decimal(New Integer() {21600, 0, 0, 0})
        Me.Num_endwait.Name = "Num_endwait"
        Me.Num_endwait.Size = New System.Drawing.Size(120, 42)
        Me.Num_endwait.TabIndex = 3
        Me.Num_endwait.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Num_endwait.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Num_fontsize
        '
        Me.Num_fontsize.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Num_fontsize.Location = New System.Drawing.Point(588, 17)
        Me.Num_fontsize.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.Num_fontsize.Name = "Num_fontsize"
        Me.Num_fontsize.Size = New System.Drawing.Size(120, 42)
        Me.Num_fontsize.TabIndex = 4
        Me.Num_fontsize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Num_fontsize.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Rd_shutdown
        '
        Me.Rd_shutdown.AutoSize = True
        Me.Rd_shutdown.Location = New System.Drawing.Point(49, 23)
        Me.Rd_shutdown.Name = "Rd_shutdown"
        Me.Rd_shutdown.Size = New System.Drawing.Size(129, 24)
        Me.Rd_shutdown.TabIndex = 5
        Me.Rd_shutdown.Text = "シャットダウン"
        Me.Rd_shutdown.UseVisualStyleBackColor = True
        '
        'Rd_logout
        '
        Me.Rd_logout.AutoSize = True
        Me.Rd_logout.Checked = True
        Me.Rd_logout.Location = New System.Drawing.Point(212, 23)
        Me.Rd_logout.Name = "Rd_logout"
        Me.Rd_logout.Size = New System.Drawing.Size(103, 24)
        Me.Rd_logout.TabIndex = 6
        Me.Rd_logout.TabStop = True
        Me.Rd_logout.Text = "ログアウト"
        Me.Rd_logout.UseVisualStyleBackColor = True
        '
        'Rd_left
        '
        Me.Rd_left.AutoSize = True
        Me.Rd_left.Checked = True
        Me.Rd_left.Location = New System.Drawing.Point(49, 23)
        Me.Rd_left.Name = "Rd_left"
        Me.Rd_left.Size = New System.Drawing.Size(126, 24)
        Me.Rd_left.TabIndex = 7
        Me.Rd_left.TabStop = True
        Me.Rd_left.Text = "左上に表示"
        Me.Rd_left.UseVisualStyleBackColor = True
        '
        'Rd_right
        '
        Me.Rd_right.AutoSize = True
        Me.Rd_right.Location = New System.Drawing.Point(212, 23)
        Me.Rd_right.Name = "Rd_right"
        Me.Rd_right.Size = New System.Drawing.Size(126, 24)
        Me.Rd_right.TabIndex = 8
        Me.Rd_right.Text = "右上に表示"
        Me.Rd_right.UseVisualStyleBackColor = True
        '
        'txtBefore
        '
        Me.txtBefore.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBefore.Location = New System.Drawing.Point(44, 120)
        Me.txtBefore.Name = "txtBefore"
        Me.txtBefore.Size = New System.Drawing.Size(156, 42)
        Me.txtBefore.TabIndex = 9
        Me.txtBefore.Text = "残り"
        Me.txtBefore.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAfter
        '
        Me.txtAfter.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAfter.Location = New System.Drawing.Point(259, 120)
        Me.txtAfter.Name = "txtAfter"
        Me.txtAfter.Size = New System.Drawing.Size(182, 42)
        Me.txtAfter.TabIndex = 10
        Me.txtAfter.Text = "分"
        '
        'Rd_notmove
        '
        Me.Rd_notmove.AutoSize = True
        Me.Rd_notmove.Checked = True
        Me.Rd_notmove.Location = New System.Drawing.Point(49, 21)
        Me.Rd_notmove.Name = "Rd_notmove"
        Me.Rd_notmove.Size = New System.Drawing.Size(110, 24)
        Me.Rd_notmove.TabIndex = 11
        Me.Rd_notmove.TabStop = True
        Me.Rd_notmove.Text = "移動不可"
        Me.Rd_notmove.UseVisualStyleBackColor = True
        '
        'Rd_movable
        '
        Me.Rd_movable.AutoSize = True
        Me.Rd_movable.Location = New System.Drawing.Point(212, 21)
        Me.Rd_movable.Name = "Rd_movable"
        Me.Rd_movable.Size = New System.Drawing.Size(110, 24)
        Me.Rd_movable.TabIndex = 12
        Me.Rd_movable.Text = "移動可能"
        Me.Rd_movable.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Rd_shutdown)
        Me.GroupBox1.Controls.Add(Me.Rd_logout)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(487, 217)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(375, 58)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "終了時の動作"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Rd_left)
        Me.GroupBox2.Controls.Add(Me.Rd_right)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(487, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(375, 58)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "表示位置"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Rd_notmove)
        Me.GroupBox3.Controls.Add(Me.Rd_movable)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(487, 143)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(375, 56)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "残り時間表示の移動可否"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(222, 34)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "カウント時間（分）"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(395, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 34)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "フォントサイズ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 34)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "表示書式"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(206, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 34)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "60"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(314, 34)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "カウントダウン後の猶予時間"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(420, 338)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(425, 95)
        Me.Button3.TabIndex = 21
        Me.Button3.Text = "設定ファイルを保存"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtEndmsg
        '
        Me.txtEndmsg.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEndmsg.Location = New System.Drawing.Point(229, 281)
        Me.txtEndmsg.Name = "txtEndmsg"
        Me.txtEndmsg.Size = New System.Drawing.Size(633, 42)
        Me.txtEndmsg.TabIndex = 22
        Me.txtEndmsg.Text = "お疲れさまでした"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(311, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 34)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "秒後に終了"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 284)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(199, 34)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "終了時メッセージ"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 446)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtEndmsg)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtAfter)
        Me.Controls.Add(Me.txtBefore)
        Me.Controls.Add(Me.Num_fontsize)
        Me.Controls.Add(Me.Num_endwait)
        Me.Controls.Add(Me.Num_counttime)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form1"
        Me.Text = "シャットダウンタイマー　ツール"
        CType(Me.Num_counttime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_endwait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_fontsize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Num_counttime As NumericUpDown
    Friend WithEvents Num_endwait As NumericUpDown
    Friend WithEvents Num_fontsize As NumericUpDown
    Friend WithEvents Rd_shutdown As RadioButton
    Friend WithEvents Rd_logout As RadioButton
    Friend WithEvents Rd_left As RadioButton
    Friend WithEvents Rd_right As RadioButton
    Friend WithEvents txtBefore As TextBox
    Friend WithEvents txtAfter As TextBox
    Friend WithEvents Rd_notmove As RadioButton
    Friend WithEvents Rd_movable As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents txtEndmsg As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
End Class
