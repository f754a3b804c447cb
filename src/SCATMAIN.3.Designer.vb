Partial Class SCATMAIN
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 今日の作業フォルダToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Chメニューコピペ As System.Windows.Forms.ToolStripButton
    Friend WithEvents 新しいリンクを追加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents フォントグループ名ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents フォルダやファイルのショートカットを追加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ホームページのアドレスを追加ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBダウン As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ホットキーを登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB中級4短縮キー As System.Windows.Forms.ToolStripButton
    Friend WithEvents 色のテーマの変更ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents フォルダのアドレスを指定して登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents メルアドグループを追加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 画面スキャンToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 画面スキャンいますぐスキャンToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 画面のテーマ色設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents コピペ文字列を追加するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents コピペ文字列を一括追加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMS右クリコピグル As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator48 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator50 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator52 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS右クリコピペ As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator53 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator55 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBグルボ3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TB１幅 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TB２幅 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TB３幅 As System.Windows.Forms.ToolStripMenuItem

End Class
