<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ホットキーパネル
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
        Me.LVキー = New System.Windows.Forms.ListView()
        Me.LVグロ = New System.Windows.Forms.ListView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ホットキーの有効無効ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ホットキーを一覧出力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.登録ホットキーを全部クリアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.CTRLQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShiftCtrlAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.別のボタンを設定するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LVキー
        '
        Me.LVキー.HideSelection = False
        Me.LVキー.Location = New System.Drawing.Point(12, 76)
        Me.LVキー.Name = "LVキー"
        Me.LVキー.ShowItemToolTips = True
        Me.LVキー.Size = New System.Drawing.Size(450, 480)
        Me.LVキー.TabIndex = 0
        Me.LVキー.UseCompatibleStateImageBehavior = False
        '
        'LVグロ
        '
        Me.LVグロ.HideSelection = False
        Me.LVグロ.Location = New System.Drawing.Point(506, 76)
        Me.LVグロ.Name = "LVグロ"
        Me.LVグロ.ShowItemToolTips = True
        Me.LVグロ.Size = New System.Drawing.Size(450, 480)
        Me.LVグロ.TabIndex = 1
        Me.LVグロ.UseCompatibleStateImageBehavior = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "アプリのホットキー"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(502, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Windowsのホットキー"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(25, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(186, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "アプリ上で動作する短縮ホットキーです"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(503, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(209, 30)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "※パソコン上で動作する短縮ホットキーです" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※他のアプリがアクティブなときも動作します"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(335, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(127, 37)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "選択キー削除"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(829, 28)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(127, 37)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "選択キー削除"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(0, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(975, 31)
        Me.Panel1.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(291, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "登録ホットキーを一覧表示しています"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.LVキー)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.LVグロ)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 85)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(975, 565)
        Me.Panel2.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 650)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(975, 65)
        Me.Panel3.TabIndex = 11
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(763, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(183, 46)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "O　K"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripButton5, Me.ToolStripSeparator2, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(975, 54)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 54)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ホットキーの有効無効ToolStripMenuItem, Me.ホットキーを一覧出力ToolStripMenuItem, Me.ToolStripSeparator3, Me.登録ホットキーを全部クリアToolStripMenuItem})
        Me.ToolStripButton5.Image = My.Resources.Resources._2012設定大
        Me.ToolStripButton5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(64, 51)
        Me.ToolStripButton5.Text = "オプション"
        Me.ToolStripButton5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ホットキーの有効無効ToolStripMenuItem
        '
        Me.ホットキーの有効無効ToolStripMenuItem.Image = My.Resources.Resources._202109目をつむる2021
        Me.ホットキーの有効無効ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ホットキーの有効無効ToolStripMenuItem.Name = "ホットキーの有効無効ToolStripMenuItem"
        Me.ホットキーの有効無効ToolStripMenuItem.Size = New System.Drawing.Size(216, 38)
        Me.ホットキーの有効無効ToolStripMenuItem.Text = "ホットキーの有効無効"
        '
        'ホットキーを一覧出力ToolStripMenuItem
        '
        Me.ホットキーを一覧出力ToolStripMenuItem.Image = My.Resources.Resources._2012印刷中
        Me.ホットキーを一覧出力ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ホットキーを一覧出力ToolStripMenuItem.Name = "ホットキーを一覧出力ToolStripMenuItem"
        Me.ホットキーを一覧出力ToolStripMenuItem.ShowShortcutKeys = False
        Me.ホットキーを一覧出力ToolStripMenuItem.Size = New System.Drawing.Size(216, 38)
        Me.ホットキーを一覧出力ToolStripMenuItem.Text = "ホットキーを一覧出力"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(213, 6)
        '
        '登録ホットキーを全部クリアToolStripMenuItem
        '
        Me.登録ホットキーを全部クリアToolStripMenuItem.Image = My.Resources.Resources._202109注意マークのフリーアイコン
        Me.登録ホットキーを全部クリアToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.登録ホットキーを全部クリアToolStripMenuItem.Name = "登録ホットキーを全部クリアToolStripMenuItem"
        Me.登録ホットキーを全部クリアToolStripMenuItem.Size = New System.Drawing.Size(216, 38)
        Me.登録ホットキーを全部クリアToolStripMenuItem.Text = "登録ホットキーを全部クリア"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 54)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox2, Me.ToolStripTextBox1, Me.CTRLQToolStripMenuItem, Me.ToolStripMenuItem2, Me.ShiftCtrlAToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator4, Me.別のボタンを設定するToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources._202109キーボードのフリーアイコン3
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(162, 51)
        Me.ToolStripDropDownButton1.Text = "アプリ呼び出しホットキーを選ぶ"
        Me.ToolStripDropDownButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox2.Font = New System.Drawing.Font("Yu Gothic UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripTextBox2.ForeColor = System.Drawing.Color.Magenta
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(450, 26)
        Me.ToolStripTextBox2.Text = "アプリをアクティブにするホットキーが使えます"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox1.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripTextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(450, 20)
        Me.ToolStripTextBox1.Text = "※他のアプリと競合しないものを選んでください"
        '
        'CTRLQToolStripMenuItem
        '
        Me.CTRLQToolStripMenuItem.Name = "CTRLQToolStripMenuItem"
        Me.CTRLQToolStripMenuItem.Size = New System.Drawing.Size(510, 22)
        Me.CTRLQToolStripMenuItem.Text = "「　Ctrl　＋　Q　」　　でアプリ呼び出し"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(510, 22)
        Me.ToolStripMenuItem2.Text = "「　Shift　＋　Ctrl　＋　A　」　　でアプリ呼び出し"
        '
        'ShiftCtrlAToolStripMenuItem
        '
        Me.ShiftCtrlAToolStripMenuItem.Name = "ShiftCtrlAToolStripMenuItem"
        Me.ShiftCtrlAToolStripMenuItem.Size = New System.Drawing.Size(510, 22)
        Me.ShiftCtrlAToolStripMenuItem.Text = "「　Shift　＋　Ctrl　＋　X　」　　でアプリ呼び出し"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(510, 22)
        Me.ToolStripMenuItem1.Text = "「　Shift　＋　Ctrl　＋　Z　」　　でアプリ呼び出し"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(507, 6)
        '
        '別のボタンを設定するToolStripMenuItem
        '
        Me.別のボタンを設定するToolStripMenuItem.Name = "別のボタンを設定するToolStripMenuItem"
        Me.別のボタンを設定するToolStripMenuItem.Size = New System.Drawing.Size(510, 22)
        Me.別のボタンを設定するToolStripMenuItem.Text = "別のボタンから選ぶ"
        '
        'ホットキーパネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(975, 715)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "ホットキーパネル"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ホットキーパネル"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LVキー As ListView
    Friend WithEvents LVグロ As ListView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Label2 As Label
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripButton5 As ToolStripDropDownButton
    Friend WithEvents ホットキーの有効無効ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 登録ホットキーを全部クリアToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ホットキーを一覧出力ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As ToolStripDropDownButton
    Friend WithEvents CTRLQToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShiftCtrlAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents 別のボタンを設定するToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripTextBox2 As ToolStripTextBox
    Friend WithEvents ToolStripTextBox1 As ToolStripTextBox
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
End Class
