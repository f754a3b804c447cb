<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class コントラベル窓
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LVラベル窓 = New System.Windows.Forms.ListView()
        Me.ILリスト小 = New System.Windows.Forms.ImageList(Me.components)
        Me.L説明 = New System.Windows.Forms.Label()
        Me.L余白下 = New System.Windows.Forms.Label()
        Me.L余白左 = New System.Windows.Forms.Label()
        Me.L余白右 = New System.Windows.Forms.Label()
        Me.Chタイトル中 = New System.Windows.Forms.CheckBox()
        Me.Pタイトル高 = New System.Windows.Forms.Panel()
        Me.Chタイトル右 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Pタイトル高.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LVラベル窓)
        Me.Panel1.Controls.Add(Me.L説明)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(10, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(206, 327)
        Me.Panel1.TabIndex = 21
        '
        'LVラベル窓
        '
        Me.LVラベル窓.AllowDrop = True
        Me.LVラベル窓.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LVラベル窓.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LVラベル窓.FullRowSelect = True
        Me.LVラベル窓.HideSelection = False
        Me.LVラベル窓.LargeImageList = Me.ILリスト小
        Me.LVラベル窓.Location = New System.Drawing.Point(0, 0)
        Me.LVラベル窓.MultiSelect = False
        Me.LVラベル窓.Name = "LVラベル窓"
        Me.LVラベル窓.ShowItemToolTips = True
        Me.LVラベル窓.Size = New System.Drawing.Size(206, 236)
        Me.LVラベル窓.SmallImageList = Me.ILリスト小
        Me.LVラベル窓.TabIndex = 17
        Me.LVラベル窓.TileSize = New System.Drawing.Size(96, 32)
        Me.LVラベル窓.UseCompatibleStateImageBehavior = False
        '
        'ILリスト小
        '
        Me.ILリスト小.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ILリスト小.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILリスト小.TransparentColor = System.Drawing.Color.Transparent
        '
        'L説明
        '
        Me.L説明.AllowDrop = True
        Me.L説明.BackColor = System.Drawing.Color.White
        Me.L説明.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L説明.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.L説明.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L説明.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L説明.Location = New System.Drawing.Point(0, 236)
        Me.L説明.Name = "L説明"
        Me.L説明.Size = New System.Drawing.Size(206, 91)
        Me.L説明.TabIndex = 13
        Me.L説明.Text = "ここに、ファイルやフォルダを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ドラッグドロップして" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ショートカットを登録"
        Me.L説明.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L余白下
        '
        Me.L余白下.BackColor = System.Drawing.Color.Teal
        Me.L余白下.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.L余白下.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.L余白下.Location = New System.Drawing.Point(10, 347)
        Me.L余白下.Name = "L余白下"
        Me.L余白下.Size = New System.Drawing.Size(206, 10)
        Me.L余白下.TabIndex = 24
        '
        'L余白左
        '
        Me.L余白左.BackColor = System.Drawing.Color.Teal
        Me.L余白左.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.L余白左.Dock = System.Windows.Forms.DockStyle.Left
        Me.L余白左.Location = New System.Drawing.Point(0, 20)
        Me.L余白左.Name = "L余白左"
        Me.L余白左.Size = New System.Drawing.Size(10, 337)
        Me.L余白左.TabIndex = 25
        '
        'L余白右
        '
        Me.L余白右.BackColor = System.Drawing.Color.Teal
        Me.L余白右.Cursor = System.Windows.Forms.Cursors.Default
        Me.L余白右.Dock = System.Windows.Forms.DockStyle.Right
        Me.L余白右.Location = New System.Drawing.Point(216, 20)
        Me.L余白右.Name = "L余白右"
        Me.L余白右.Size = New System.Drawing.Size(10, 337)
        Me.L余白右.TabIndex = 22
        '
        'Chタイトル中
        '
        Me.Chタイトル中.AllowDrop = True
        Me.Chタイトル中.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chタイトル中.AutoCheck = False
        Me.Chタイトル中.AutoEllipsis = True
        Me.Chタイトル中.BackColor = System.Drawing.Color.Teal
        Me.Chタイトル中.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chタイトル中.FlatAppearance.BorderSize = 0
        Me.Chタイトル中.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chタイトル中.ForeColor = System.Drawing.Color.White
        Me.Chタイトル中.Location = New System.Drawing.Point(0, 0)
        Me.Chタイトル中.Name = "Chタイトル中"
        Me.Chタイトル中.Size = New System.Drawing.Size(202, 20)
        Me.Chタイトル中.TabIndex = 12
        Me.Chタイトル中.Text = "タイトルを登録できます"
        Me.Chタイトル中.UseVisualStyleBackColor = False
        '
        'Pタイトル高
        '
        Me.Pタイトル高.Controls.Add(Me.Chタイトル中)
        Me.Pタイトル高.Controls.Add(Me.Chタイトル右)
        Me.Pタイトル高.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pタイトル高.Location = New System.Drawing.Point(0, 0)
        Me.Pタイトル高.Name = "Pタイトル高"
        Me.Pタイトル高.Size = New System.Drawing.Size(226, 20)
        Me.Pタイトル高.TabIndex = 23
        '
        'Chタイトル右
        '
        Me.Chタイトル右.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chタイトル右.AutoCheck = False
        Me.Chタイトル右.BackColor = System.Drawing.Color.Teal
        Me.Chタイトル右.Dock = System.Windows.Forms.DockStyle.Right
        Me.Chタイトル右.FlatAppearance.BorderSize = 0
        Me.Chタイトル右.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chタイトル右.Image = My.Resources.メニューボタン白フル
        Me.Chタイトル右.Location = New System.Drawing.Point(202, 0)
        Me.Chタイトル右.Name = "Chタイトル右"
        Me.Chタイトル右.Size = New System.Drawing.Size(24, 20)
        Me.Chタイトル右.TabIndex = 13
        Me.Chタイトル右.UseVisualStyleBackColor = False
        '
        'コントラベル窓
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.L余白下)
        Me.Controls.Add(Me.L余白左)
        Me.Controls.Add(Me.L余白右)
        Me.Controls.Add(Me.Pタイトル高)
        Me.Name = "コントラベル窓"
        Me.Size = New System.Drawing.Size(226, 357)
        Me.Panel1.ResumeLayout(False)
        Me.Pタイトル高.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents L説明 As Label
    Friend WithEvents L余白下 As Label
    Friend WithEvents L余白左 As Label
    Friend WithEvents L余白右 As Label
    Friend WithEvents Chタイトル中 As CheckBox
    Friend WithEvents Chタイトル右 As CheckBox
    Friend WithEvents Pタイトル高 As Panel
    Friend WithEvents LVラベル窓 As ListView
    Friend WithEvents ILリスト小 As ImageList
End Class
