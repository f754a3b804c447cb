<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class コンリスト窓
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
        Me.LVコピペ窓 = New System.Windows.Forms.ListView()
        Me.Pタイトル高 = New System.Windows.Forms.Panel()
        Me.Chタイトル中 = New System.Windows.Forms.CheckBox()
        Me.Chタイトル右 = New System.Windows.Forms.CheckBox()
        Me.L余白右 = New System.Windows.Forms.Label()
        Me.Pタイトル高.SuspendLayout()
        Me.SuspendLayout()
        '
        'LVコピペ窓
        '
        Me.LVコピペ窓.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LVコピペ窓.FullRowSelect = True
        Me.LVコピペ窓.HideSelection = False
        Me.LVコピペ窓.Location = New System.Drawing.Point(0, 18)
        Me.LVコピペ窓.Name = "LVコピペ窓"
        Me.LVコピペ窓.ShowItemToolTips = True
        Me.LVコピペ窓.Size = New System.Drawing.Size(323, 384)
        Me.LVコピペ窓.TabIndex = 16
        Me.LVコピペ窓.UseCompatibleStateImageBehavior = False
        '
        'Pタイトル高
        '
        Me.Pタイトル高.Controls.Add(Me.Chタイトル中)
        Me.Pタイトル高.Controls.Add(Me.Chタイトル右)
        Me.Pタイトル高.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pタイトル高.Location = New System.Drawing.Point(0, 0)
        Me.Pタイトル高.Name = "Pタイトル高"
        Me.Pタイトル高.Size = New System.Drawing.Size(323, 18)
        Me.Pタイトル高.TabIndex = 18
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
        Me.Chタイトル中.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chタイトル中.ForeColor = System.Drawing.Color.White
        Me.Chタイトル中.Location = New System.Drawing.Point(0, 0)
        Me.Chタイトル中.Name = "Chタイトル中"
        Me.Chタイトル中.Size = New System.Drawing.Size(299, 18)
        Me.Chタイトル中.TabIndex = 12
        Me.Chタイトル中.Text = "タイトルを登録できます"
        Me.Chタイトル中.UseVisualStyleBackColor = False
        '
        'Chタイトル右
        '
        Me.Chタイトル右.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chタイトル右.AutoCheck = False
        Me.Chタイトル右.BackColor = System.Drawing.Color.Teal
        Me.Chタイトル右.Dock = System.Windows.Forms.DockStyle.Right
        Me.Chタイトル右.FlatAppearance.BorderSize = 0
        Me.Chタイトル右.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chタイトル右.Image = Global.RENDAVIA.My.Resources.Resources.メニューボタン白フル
        Me.Chタイトル右.Location = New System.Drawing.Point(299, 0)
        Me.Chタイトル右.Name = "Chタイトル右"
        Me.Chタイトル右.Size = New System.Drawing.Size(24, 18)
        Me.Chタイトル右.TabIndex = 13
        Me.Chタイトル右.UseVisualStyleBackColor = False
        '
        'L余白右
        '
        Me.L余白右.BackColor = System.Drawing.Color.Teal
        Me.L余白右.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.L余白右.Dock = System.Windows.Forms.DockStyle.Right
        Me.L余白右.Location = New System.Drawing.Point(320, 18)
        Me.L余白右.Name = "L余白右"
        Me.L余白右.Size = New System.Drawing.Size(3, 384)
        Me.L余白右.TabIndex = 19
        '
        'コンリスト窓
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.L余白右)
        Me.Controls.Add(Me.LVコピペ窓)
        Me.Controls.Add(Me.Pタイトル高)
        Me.Name = "コンリスト窓"
        Me.Size = New System.Drawing.Size(323, 402)
        Me.Pタイトル高.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LVコピペ窓 As ListView
    Friend WithEvents Pタイトル高 As Panel
    Friend WithEvents Chタイトル中 As CheckBox
    Friend WithEvents Chタイトル右 As CheckBox
    Friend WithEvents L余白右 As Label
End Class
