<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 行列数選択パネル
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.N行数 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.N列数 = New System.Windows.Forms.NumericUpDown()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.N行数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N列数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "行数（縦）"
        '
        'N行数
        '
        Me.N行数.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.N行数.Location = New System.Drawing.Point(140, 20)
        Me.N行数.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.N行数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N行数.Name = "N行数"
        Me.N行数.Size = New System.Drawing.Size(80, 30)
        Me.N行数.TabIndex = 0
        Me.N行数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.N行数.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 23)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "列数（横）"
        '
        'N列数
        '
        Me.N列数.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.N列数.Location = New System.Drawing.Point(140, 60)
        Me.N列数.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.N列数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N列数.Name = "N列数"
        Me.N列数.Size = New System.Drawing.Size(80, 30)
        Me.N列数.TabIndex = 1
        Me.N列数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.N列数.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(24, 112)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(96, 30)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "決　定"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(126, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 30)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        '行列数選択パネル
        '
        Me.AcceptButton = Me.Button2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(248, 160)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.N列数)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.N行数)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "行列数選択パネル"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "行数と列数"
        CType(Me.N行数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N列数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents N行数 As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents N列数 As NumericUpDown
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
End Class
