<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ホットボタン種類選択フォーム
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
        Me.Bローカル単独 = New System.Windows.Forms.Button()
        Me.Bローカルコントロール = New System.Windows.Forms.Button()
        Me.Bローカルシフト = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Bグローバルコントロールシフト = New System.Windows.Forms.Button()
        Me.Bグローバルコントロール = New System.Windows.Forms.Button()
        Me.Bグローバルシフト = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "ローカル（このウインドウ内）"
        '
        'Bローカル単独
        '
        Me.Bローカル単独.Location = New System.Drawing.Point(24, 48)
        Me.Bローカル単独.Name = "Bローカル単独"
        Me.Bローカル単独.Size = New System.Drawing.Size(260, 30)
        Me.Bローカル単独.TabIndex = 0
        Me.Bローカル単独.Text = "単独キー"
        Me.Bローカル単独.UseVisualStyleBackColor = True
        '
        'Bローカルコントロール
        '
        Me.Bローカルコントロール.Location = New System.Drawing.Point(24, 84)
        Me.Bローカルコントロール.Name = "Bローカルコントロール"
        Me.Bローカルコントロール.Size = New System.Drawing.Size(260, 30)
        Me.Bローカルコントロール.TabIndex = 1
        Me.Bローカルコントロール.Text = "Ctrl + キー"
        Me.Bローカルコントロール.UseVisualStyleBackColor = True
        '
        'Bローカルシフト
        '
        Me.Bローカルシフト.Location = New System.Drawing.Point(24, 120)
        Me.Bローカルシフト.Name = "Bローカルシフト"
        Me.Bローカルシフト.Size = New System.Drawing.Size(260, 30)
        Me.Bローカルシフト.TabIndex = 2
        Me.Bローカルシフト.Text = "Shift + キー"
        Me.Bローカルシフト.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(214, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "グローバル（システム全体）"
        '
        'Bグローバルコントロールシフト
        '
        Me.Bグローバルコントロールシフト.Location = New System.Drawing.Point(24, 200)
        Me.Bグローバルコントロールシフト.Name = "Bグローバルコントロールシフト"
        Me.Bグローバルコントロールシフト.Size = New System.Drawing.Size(260, 30)
        Me.Bグローバルコントロールシフト.TabIndex = 3
        Me.Bグローバルコントロールシフト.Text = "Ctrl + Shift + キー"
        Me.Bグローバルコントロールシフト.UseVisualStyleBackColor = True
        '
        'Bグローバルコントロール
        '
        Me.Bグローバルコントロール.Location = New System.Drawing.Point(24, 236)
        Me.Bグローバルコントロール.Name = "Bグローバルコントロール"
        Me.Bグローバルコントロール.Size = New System.Drawing.Size(260, 30)
        Me.Bグローバルコントロール.TabIndex = 4
        Me.Bグローバルコントロール.Text = "Ctrl + キー（他アプリとの競合注意）"
        Me.Bグローバルコントロール.UseVisualStyleBackColor = True
        '
        'Bグローバルシフト
        '
        Me.Bグローバルシフト.Location = New System.Drawing.Point(24, 272)
        Me.Bグローバルシフト.Name = "Bグローバルシフト"
        Me.Bグローバルシフト.Size = New System.Drawing.Size(260, 30)
        Me.Bグローバルシフト.TabIndex = 5
        Me.Bグローバルシフト.Text = "Shift + キー（他アプリとの競合注意）"
        Me.Bグローバルシフト.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(188, 324)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 30)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ホットボタン種類選択フォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(308, 372)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Bグローバルシフト)
        Me.Controls.Add(Me.Bグローバルコントロール)
        Me.Controls.Add(Me.Bグローバルコントロールシフト)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Bローカルシフト)
        Me.Controls.Add(Me.Bローカルコントロール)
        Me.Controls.Add(Me.Bローカル単独)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ホットボタン種類選択フォーム"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ホットキーの種類"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Bローカル単独 As Button
    Friend WithEvents Bローカルコントロール As Button
    Friend WithEvents Bローカルシフト As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Bグローバルコントロールシフト As Button
    Friend WithEvents Bグローバルコントロール As Button
    Friend WithEvents Bグローバルシフト As Button
    Friend WithEvents Button1 As Button
End Class
