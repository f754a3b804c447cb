<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class コント色パネル
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします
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

    'Windows フォーム デザイナーで必要です
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.L濃 = New System.Windows.Forms.Label()
        Me.L薄 = New System.Windows.Forms.Label()
        Me.L濃左 = New System.Windows.Forms.Label()
        Me.L濃下 = New System.Windows.Forms.Label()
        Me.L濃右 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'L濃
        '
        Me.L濃.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L濃.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L濃.Dock = System.Windows.Forms.DockStyle.Top
        Me.L濃.ForeColor = System.Drawing.Color.White
        Me.L濃.Location = New System.Drawing.Point(0, 0)
        Me.L濃.Name = "L濃"
        Me.L濃.Size = New System.Drawing.Size(57, 20)
        Me.L濃.TabIndex = 0
        Me.L濃.Text = "タイトル"
        Me.L濃.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L薄
        '
        Me.L薄.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L薄.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L薄.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L薄.ForeColor = System.Drawing.Color.Black
        Me.L薄.Location = New System.Drawing.Point(0, 20)
        Me.L薄.Name = "L薄"
        Me.L薄.Size = New System.Drawing.Size(57, 49)
        Me.L薄.TabIndex = 1
        Me.L薄.Text = "リンク" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "リンク" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "リンク"
        Me.L薄.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L濃左
        '
        Me.L濃左.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L濃左.Dock = System.Windows.Forms.DockStyle.Left
        Me.L濃左.ForeColor = System.Drawing.Color.White
        Me.L濃左.Location = New System.Drawing.Point(0, 20)
        Me.L濃左.Name = "L濃左"
        Me.L濃左.Size = New System.Drawing.Size(2, 49)
        Me.L濃左.TabIndex = 2
        '
        'L濃下
        '
        Me.L濃下.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L濃下.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.L濃下.ForeColor = System.Drawing.Color.White
        Me.L濃下.Location = New System.Drawing.Point(2, 67)
        Me.L濃下.Name = "L濃下"
        Me.L濃下.Size = New System.Drawing.Size(55, 2)
        Me.L濃下.TabIndex = 3
        '
        'L濃右
        '
        Me.L濃右.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L濃右.Dock = System.Windows.Forms.DockStyle.Right
        Me.L濃右.ForeColor = System.Drawing.Color.White
        Me.L濃右.Location = New System.Drawing.Point(55, 20)
        Me.L濃右.Name = "L濃右"
        Me.L濃右.Size = New System.Drawing.Size(2, 47)
        Me.L濃右.TabIndex = 4
        '
        'コント色パネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.L濃右)
        Me.Controls.Add(Me.L濃下)
        Me.Controls.Add(Me.L濃左)
        Me.Controls.Add(Me.L薄)
        Me.Controls.Add(Me.L濃)
        Me.Name = "コント色パネル"
        Me.Size = New System.Drawing.Size(57, 69)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents L濃 As System.Windows.Forms.Label
    Friend WithEvents L薄 As System.Windows.Forms.Label
    Friend WithEvents L濃左 As System.Windows.Forms.Label
    Friend WithEvents L濃下 As System.Windows.Forms.Label
    Friend WithEvents L濃右 As System.Windows.Forms.Label
End Class
