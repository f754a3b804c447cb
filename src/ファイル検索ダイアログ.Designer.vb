<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ファイル検索ダイアログ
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
        Me.Lルートフォルダパス = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T必1 = New System.Windows.Forms.TextBox()
        Me.T必2 = New System.Windows.Forms.TextBox()
        Me.T必3 = New System.Windows.Forms.TextBox()
        Me.T又3 = New System.Windows.Forms.TextBox()
        Me.T又2 = New System.Windows.Forms.TextBox()
        Me.T又1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T虫3 = New System.Windows.Forms.TextBox()
        Me.T虫2 = New System.Windows.Forms.TextBox()
        Me.T虫1 = New System.Windows.Forms.TextBox()
        Me.D1 = New System.Windows.Forms.DateTimePicker()
        Me.D2 = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Pワード２ = New System.Windows.Forms.Panel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Lファイル数 = New System.Windows.Forms.Label()
        Me.Chフォルダパス含む = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.L表示中数量 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Pワード２.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lルートフォルダパス
        '
        Me.Lルートフォルダパス.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Lルートフォルダパス.Location = New System.Drawing.Point(13, 9)
        Me.Lルートフォルダパス.Name = "Lルートフォルダパス"
        Me.Lルートフォルダパス.Size = New System.Drawing.Size(459, 98)
        Me.Lルートフォルダパス.TabIndex = 2
        Me.Lルートフォルダパス.Text = "C:\Users\●●●●●●\Documents\工程表アプリ_工程さん\FILES\ライセンスキー.ini"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(15, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 19)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "ファイル名の検索単語"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(15, 282)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(172, 19)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "ファイルの更新時期"
        '
        'T必1
        '
        Me.T必1.Location = New System.Drawing.Point(32, 167)
        Me.T必1.Name = "T必1"
        Me.T必1.Size = New System.Drawing.Size(118, 19)
        Me.T必1.TabIndex = 5
        '
        'T必2
        '
        Me.T必2.Location = New System.Drawing.Point(32, 192)
        Me.T必2.Name = "T必2"
        Me.T必2.Size = New System.Drawing.Size(118, 19)
        Me.T必2.TabIndex = 6
        '
        'T必3
        '
        Me.T必3.Location = New System.Drawing.Point(32, 217)
        Me.T必3.Name = "T必3"
        Me.T必3.Size = New System.Drawing.Size(118, 19)
        Me.T必3.TabIndex = 7
        '
        'T又3
        '
        Me.T又3.Location = New System.Drawing.Point(14, 72)
        Me.T又3.Name = "T又3"
        Me.T又3.Size = New System.Drawing.Size(118, 19)
        Me.T又3.TabIndex = 10
        '
        'T又2
        '
        Me.T又2.Location = New System.Drawing.Point(14, 47)
        Me.T又2.Name = "T又2"
        Me.T又2.Size = New System.Drawing.Size(118, 19)
        Me.T又2.TabIndex = 9
        '
        'T又1
        '
        Me.T又1.Location = New System.Drawing.Point(14, 22)
        Me.T又1.Name = "T又1"
        Me.T又1.Size = New System.Drawing.Size(118, 19)
        Me.T又1.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 12)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "必ず含む単語"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "いずれか含む単語"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(171, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 12)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "除外、無視する単語"
        '
        'T虫3
        '
        Me.T虫3.Location = New System.Drawing.Point(173, 72)
        Me.T虫3.Name = "T虫3"
        Me.T虫3.Size = New System.Drawing.Size(118, 19)
        Me.T虫3.TabIndex = 15
        '
        'T虫2
        '
        Me.T虫2.Location = New System.Drawing.Point(173, 47)
        Me.T虫2.Name = "T虫2"
        Me.T虫2.Size = New System.Drawing.Size(118, 19)
        Me.T虫2.TabIndex = 14
        '
        'T虫1
        '
        Me.T虫1.Location = New System.Drawing.Point(173, 22)
        Me.T虫1.Name = "T虫1"
        Me.T虫1.Size = New System.Drawing.Size(118, 19)
        Me.T虫1.TabIndex = 13
        '
        'D1
        '
        Me.D1.Location = New System.Drawing.Point(19, 361)
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(174, 19)
        Me.D1.TabIndex = 17
        '
        'D2
        '
        Me.D2.Location = New System.Drawing.Point(19, 386)
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(174, 19)
        Me.D2.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(199, 366)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "から"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(200, 391)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 12)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "まで"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Yellow
        Me.Button1.Font = New System.Drawing.Font("BIZ UDPゴシック", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(114, 501)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(325, 76)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "検索実行！"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.L表示中数量)
        Me.Panel1.Controls.Add(Me.Button11)
        Me.Panel1.Controls.Add(Me.Pワード２)
        Me.Panel1.Controls.Add(Me.Button10)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Lファイル数)
        Me.Panel1.Controls.Add(Me.Chフォルダパス含む)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Lルートフォルダパス)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.T必1)
        Me.Panel1.Controls.Add(Me.D2)
        Me.Panel1.Controls.Add(Me.T必2)
        Me.Panel1.Controls.Add(Me.T必3)
        Me.Panel1.Controls.Add(Me.D1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(489, 659)
        Me.Panel1.TabIndex = 24
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(357, 112)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(115, 26)
        Me.Button11.TabIndex = 36
        Me.Button11.Text = "オプション検索"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Pワード２
        '
        Me.Pワード２.Controls.Add(Me.T又1)
        Me.Pワード２.Controls.Add(Me.Label7)
        Me.Pワード２.Controls.Add(Me.T又2)
        Me.Pワード２.Controls.Add(Me.T虫3)
        Me.Pワード２.Controls.Add(Me.T又3)
        Me.Pワード２.Controls.Add(Me.T虫2)
        Me.Pワード２.Controls.Add(Me.T虫1)
        Me.Pワード２.Controls.Add(Me.Label6)
        Me.Pワード２.Enabled = False
        Me.Pワード２.Location = New System.Drawing.Point(173, 139)
        Me.Pワード２.Name = "Pワード２"
        Me.Pワード２.Size = New System.Drawing.Size(299, 97)
        Me.Pワード２.TabIndex = 35
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(404, 354)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(71, 26)
        Me.Button10.TabIndex = 34
        Me.Button10.Text = "365日間"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(327, 354)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(71, 26)
        Me.Button9.TabIndex = 33
        Me.Button9.Text = "120日間"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(250, 322)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(71, 26)
        Me.Button8.TabIndex = 32
        Me.Button8.Text = "14日間"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(404, 322)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(71, 26)
        Me.Button7.TabIndex = 31
        Me.Button7.Text = "60日間"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(327, 322)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(71, 26)
        Me.Button6.TabIndex = 30
        Me.Button6.Text = "30日間"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(173, 322)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(71, 26)
        Me.Button5.TabIndex = 29
        Me.Button5.Text = "7日間"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(96, 322)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(71, 26)
        Me.Button4.TabIndex = 28
        Me.Button4.Text = "3日間"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(19, 322)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(71, 26)
        Me.Button3.TabIndex = 27
        Me.Button3.Text = "昨日"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Lファイル数
        '
        Me.Lファイル数.AutoSize = True
        Me.Lファイル数.Location = New System.Drawing.Point(31, 434)
        Me.Lファイル数.Name = "Lファイル数"
        Me.Lファイル数.Size = New System.Drawing.Size(11, 12)
        Me.Lファイル数.TabIndex = 26
        Me.Lファイル数.Text = "0"
        '
        'Chフォルダパス含む
        '
        Me.Chフォルダパス含む.AutoSize = True
        Me.Chフォルダパス含む.Location = New System.Drawing.Point(32, 242)
        Me.Chフォルダパス含む.Name = "Chフォルダパス含む"
        Me.Chフォルダパス含む.Size = New System.Drawing.Size(271, 16)
        Me.Chフォルダパス含む.TabIndex = 25
        Me.Chフォルダパス含む.Text = "ファイル名ではなく、フォルダ名を含むフルパスから検索"
        Me.Chフォルダパス含む.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("BIZ UDPゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(116, 593)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(325, 35)
        Me.Button2.TabIndex = 24
        Me.Button2.Text = "条件を変更して絞込"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ListView1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(489, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(537, 659)
        Me.Panel2.TabIndex = 25
        '
        'ListView1
        '
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(537, 659)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1026, 41)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "指定期間に更新されたファイルを、指定したフォルダ以下から探す機能です"
        '
        'L表示中数量
        '
        Me.L表示中数量.AutoSize = True
        Me.L表示中数量.Location = New System.Drawing.Point(31, 459)
        Me.L表示中数量.Name = "L表示中数量"
        Me.L表示中数量.Size = New System.Drawing.Size(11, 12)
        Me.L表示中数量.TabIndex = 37
        Me.L表示中数量.Text = "0"
        '
        'ファイル検索ダイアログ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1026, 700)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ファイル検索ダイアログ"
        Me.Text = "ファイル検索ダイアログ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Pワード２.ResumeLayout(False)
        Me.Pワード２.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lルートフォルダパス As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents T必1 As TextBox
    Friend WithEvents T必2 As TextBox
    Friend WithEvents T必3 As TextBox
    Friend WithEvents T又3 As TextBox
    Friend WithEvents T又2 As TextBox
    Friend WithEvents T又1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents T虫3 As TextBox
    Friend WithEvents T虫2 As TextBox
    Friend WithEvents T虫1 As TextBox
    Friend WithEvents D1 As DateTimePicker
    Friend WithEvents D2 As DateTimePicker
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ListView1 As ListView
    Friend WithEvents Button2 As Button
    Friend WithEvents Chフォルダパス含む As CheckBox
    Friend WithEvents Lファイル数 As Label
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Pワード２ As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents L表示中数量 As Label
End Class
