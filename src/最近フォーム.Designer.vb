<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 最近フォーム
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(最近フォーム))
        Me.Fパネル = New System.Windows.Forms.FlowLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.IL最近 = New System.Windows.Forms.ImageList(Me.components)
        Me.Pパネル = New System.Windows.Forms.Panel()
        Me.Pパネル.SuspendLayout()
        Me.SuspendLayout()
        '
        'Fパネル
        '
        Me.Fパネル.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Fパネル.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Fパネル.Location = New System.Drawing.Point(0, 0)
        Me.Fパネル.Name = "Fパネル"
        Me.Fパネル.Size = New System.Drawing.Size(984, 636)
        Me.Fパネル.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(984, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'IL最近
        '
        Me.IL最近.ImageStream = CType(resources.GetObject("IL最近.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IL最近.TransparentColor = System.Drawing.Color.White
        Me.IL最近.Images.SetKeyName(0, "161.gif")
        Me.IL最近.Images.SetKeyName(1, "ファイルのアイコン.png")
        Me.IL最近.Images.SetKeyName(2, "画像アイコン.bmp")
        Me.IL最近.Images.SetKeyName(3, "画像マルチ.bmp")
        '
        'Pパネル
        '
        Me.Pパネル.Controls.Add(Me.Fパネル)
        Me.Pパネル.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pパネル.Location = New System.Drawing.Point(0, 25)
        Me.Pパネル.Name = "Pパネル"
        Me.Pパネル.Size = New System.Drawing.Size(984, 636)
        Me.Pパネル.TabIndex = 0
        '
        '最近フォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 661)
        Me.Controls.Add(Me.Pパネル)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "最近フォーム"
        Me.Text = "最近フォーム"
        Me.Pパネル.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Fパネル As FlowLayoutPanel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents IL最近 As ImageList
    Friend WithEvents Pパネル As Panel
End Class
