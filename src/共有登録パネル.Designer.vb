<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 共有登録パネル
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T今パス = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T変換前ユーザーパス = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T変換後ユーザーパス = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.アップロード
        Me.Button1.Location = New System.Drawing.Point(142, 58)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(322, 86)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = vbCrLf & "あなたのパソコンの" & vbCrLf & "ＳＣＵＴ設定をアップロード"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(706, 600)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(134, 38)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Fuchsia
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(24, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(816, 30)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "共有ファイル上の複数のパソコンで　「ＳＣＵＴの設定」　を　カンタン　に共有できます"
        '
        'T今パス
        '
        Me.T今パス.BackColor = System.Drawing.SystemColors.Menu
        Me.T今パス.Location = New System.Drawing.Point(154, 259)
        Me.T今パス.Name = "T今パス"
        Me.T今パス.Size = New System.Drawing.Size(670, 19)
        Me.T今パス.TabIndex = 4
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(154, 215)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(349, 29)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "共有ファイルの保存先を登録"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources._202109無料のダウンロードのアイコン素材__2_
        Me.Button4.Location = New System.Drawing.Point(497, 58)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(322, 86)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = vbCrLf & "共有ファイルの" & vbCrLf & "ＳＣＵＴ設定をダウンロード"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(763, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "【　ＳＴＥＰ１　】　このパソコンの設定を共有する場合、共有フォルダ上に設定ファイルを保存してください"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(14, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(489, 19)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "【　ＳＴＥＰ２　】　設定ファイルを　共有フォルダにコピーしてください"
        '
        'T変換前ユーザーパス
        '
        Me.T変換前ユーザーパス.Location = New System.Drawing.Point(217, 335)
        Me.T変換前ユーザーパス.Name = "T変換前ユーザーパス"
        Me.T変換前ユーザーパス.Size = New System.Drawing.Size(286, 19)
        Me.T変換前ユーザーパス.TabIndex = 9
        Me.T変換前ユーザーパス.Text = "●●●●"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(152, 320)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 12)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "置換前のユーザーのフォルダパス"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(158, 90)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(349, 29)
        Me.Button5.TabIndex = 12
        Me.Button5.Text = "フォルダを開く　（このパソコンの設定保存先）"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(14, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(521, 19)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "【　ＳＴＥＰ３　】　Step2　で保存したファイルの場所を登録してください"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(14, 290)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(718, 19)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "【　ＳＴＥＰ４　】　ダウンロードのときにユーザー名を置換する場合は　置換前のユーザー名を入力"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(152, 368)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(155, 12)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "置換後のユーザーのフォルダパス"
        '
        'T変換後ユーザーパス
        '
        Me.T変換後ユーザーパス.BackColor = System.Drawing.SystemColors.Menu
        Me.T変換後ユーザーパス.Location = New System.Drawing.Point(154, 383)
        Me.T変換後ユーザーパス.Name = "T変換後ユーザーパス"
        Me.T変換後ユーザーパス.Size = New System.Drawing.Size(349, 19)
        Me.T変換後ユーザーパス.TabIndex = 16
        Me.T変換後ユーザーパス.Text = "C:\Users\●●●●"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(7, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(279, 19)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "【　ＳＴＥＰ５　】　設定ファイルを更新"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 419)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(859, 168)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(156, 338)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 12)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "C:\Users\"
        '
        '共有登録パネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(892, 650)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.T変換後ユーザーパス)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T変換前ユーザーパス)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.T今パス)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Name = "共有登録パネル"
        Me.Text = "共有登録パネル"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents T今パス As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents T変換前ユーザーパス As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents T変換後ユーザーパス As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label9 As Label
End Class
