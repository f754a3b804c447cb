<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class コピペ文字列一括登録フォーム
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
        Me.Lラベル = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TB1 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lラベル
        '
        Me.Lラベル.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lラベル.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lラベル.Location = New System.Drawing.Point(0, 0)
        Me.Lラベル.Name = "Lラベル"
        Me.Lラベル.Size = New System.Drawing.Size(537, 53)
        Me.Lラベル.TabIndex = 0
        Me.Lラベル.Text = "文字列を入力してください。複数行を記入すれば、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "行ごとにコピペ文字列が登録できます。"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 581)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(537, 53)
        Me.Panel1.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(393, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(132, 30)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(255, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "文字列一括登録"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TB1
        '
        Me.TB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB1.Location = New System.Drawing.Point(0, 53)
        Me.TB1.Multiline = True
        Me.TB1.Name = "TB1"
        Me.TB1.Size = New System.Drawing.Size(537, 528)
        Me.TB1.TabIndex = 2
        '
        'コピペ文字列一括登録フォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 634)
        Me.Controls.Add(Me.TB1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Lラベル)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "コピペ文字列一括登録フォーム"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "コピペ文字列一括登録フォーム"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lラベル As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TB1 As System.Windows.Forms.TextBox
End Class
