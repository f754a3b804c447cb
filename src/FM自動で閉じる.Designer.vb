<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM自動で閉じる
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
        Me.Lコメント = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Lコメント
        '
        Me.Lコメント.BackColor = System.Drawing.Color.White
        Me.Lコメント.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lコメント.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lコメント.Font = New System.Drawing.Font("メイリオ", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lコメント.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lコメント.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Lコメント.Location = New System.Drawing.Point(0, 0)
        Me.Lコメント.Name = "Lコメント"
        Me.Lコメント.Size = New System.Drawing.Size(638, 214)
        Me.Lコメント.TabIndex = 0
        Me.Lコメント.Text = ""
        Me.Lコメント.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM自動で閉じる
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(638, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.Lコメント)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FM自動で閉じる"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FM自動で閉じる"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lコメント As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
