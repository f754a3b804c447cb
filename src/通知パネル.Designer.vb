<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 通知パネル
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lコメント = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(800, 117)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "よく使うフォルダ♪一発ショートカットパネル" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RENDAVIA。。。"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lコメント
        '
        Me.Lコメント.BackColor = System.Drawing.Color.White
        Me.Lコメント.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lコメント.Font = New System.Drawing.Font("Meiryo UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lコメント.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lコメント.Location = New System.Drawing.Point(0, 117)
        Me.Lコメント.Name = "Lコメント"
        Me.Lコメント.Size = New System.Drawing.Size(800, 354)
        Me.Lコメント.TabIndex = 1
        Me.Lコメント.Text = "よく使うファイルやフォルダを登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "必要なときに" & Global.Microsoft.VisualBasic.ChrW(12288) & "「ぱっ」" & Global.Microsoft.VisualBasic.ChrW(12288) & "と" &
    "呼び出して使うソフトです"
        Me.Lコメント.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '通知パネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 471)
        Me.Controls.Add(Me.Lコメント)
        Me.Controls.Add(Me.Label1)
        Me.Name = "通知パネル"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "通知パネル"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Lコメント As Label
    Friend WithEvents Timer1 As Timer
End Class
