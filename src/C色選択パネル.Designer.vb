<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C色選択パネル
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
        Me.Fパネル = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'Fパネル
        '
        Me.Fパネル.AutoScroll = True
        Me.Fパネル.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Fパネル.Location = New System.Drawing.Point(0, 0)
        Me.Fパネル.Name = "Fパネル"
        Me.Fパネル.Padding = New System.Windows.Forms.Padding(8)
        Me.Fパネル.Size = New System.Drawing.Size(400, 300)
        Me.Fパネル.TabIndex = 0
        '
        'C色選択パネル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Fパネル)
        Me.Name = "C色選択パネル"
        Me.Size = New System.Drawing.Size(400, 300)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Fパネル As System.Windows.Forms.FlowLayoutPanel
End Class
