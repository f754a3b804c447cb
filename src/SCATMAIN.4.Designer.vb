Partial Class SCATMAIN
    Inherits System.Windows.Forms.Form

    Friend WithEvents CMS右クリコピペトップ As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents コピペパネル追加enuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator57 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents アドレス帳を外部ファイルに保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイルからアドレス帳を読み込みToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator51 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents リンク先ショートカットに名前をつけて保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイルからリンク先ショートカットを読み込みToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表示設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents テーマの初期化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 設定の初期化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アプリの初期化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アドレス帳の初期化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents コピペ文字の初期化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 開発ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS下 As System.Windows.Forms.ToolStrip
    Friend WithEvents T下ヘルプ1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T下ヘルプ3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T下ヘルプ2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB中級5履歴 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TB中級2画面コピー As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents 画面印刷ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator45 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents いますぐスキャンToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents いますぐ画面コピースクリーン全体ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator46 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 秒後スキャンToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents タイマー５秒後コピToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents タイマー１０秒後コピーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator47 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents いますぐ画面コピーをホットキー登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CMSラベル右クリタイトル As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TBグルボ1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents グループをファイルから読込保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents アドレスグループを一括追加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 既定のグループを追加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
