Partial Class SCATMAIN
    Inherits System.Windows.Forms.Form

    Friend WithEvents コントロールパネルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents プリンタToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents インターネットオプションToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォルダオプションToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents システムのプロパティToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents スタートメニューToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents エクセルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ワードToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents パワーポイントToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 電卓ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents メモ帳ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ペイントToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アプリの追加と削除ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WifiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BluetoothToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents キーボードToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents D端部ボタン As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 最近使ったフォルダToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents スタートアップToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ペンとタッチToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 電源とスリープToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アプリの追加と削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アプリの追加と削除ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator

    Friend WithEvents TVメルアド As System.Windows.Forms.TreeView
    Friend WithEvents CMSメルアドグループ As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMSメルアドノード As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ILメルアド As System.Windows.Forms.ImageList
    Friend WithEvents 新しい文字列を追加ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新しいグループを新規作成ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TBグルボ2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ホットキーの登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents テーマの変更ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TB中級6タスク As System.Windows.Forms.ToolStripButton
End Class
