'SCATMAIN: Windows フォーム デザイナーのレイアウト (InitializeComponent)
Partial Public Class SCATMAIN
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TS上 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.T宣伝 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.大Pアドレスバー = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.パネルの分割数たてよこToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.新しいリンクパネルを追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.表示設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.画面のテーマ色設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.テーマの初期化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定をバックアップ保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルから開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.文字列を外部ファイルに保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルから文字列を読込ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.アドレス帳を外部ファイルに保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルからアドレス帳を読み込みToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator()
        Me.リンク先ショートカットに名前をつけて保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルからリンク先ショートカットを読み込みToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.設定の初期化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.アプリの初期化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.アドレス帳の初期化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.コピペ文字の初期化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.オプションToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ユーザー名を更新するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.アプリ情報の保存先を変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.リンク切れ削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.開発ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.パス存在判定テストToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.キー判定でバッグモード開始ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.お問い合わせToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB中級7今日の = New System.Windows.Forms.ToolStripSplitButton()
        Me.今日の作業フォルダToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB作業フォルダ開く1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB作業フォルダ開く2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB作業フォルダ開く3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB作業フォルダ開く4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB作業フォルダ開く5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB作業フォルダ開く6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB作業フォルダ開く7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.保存先を変更するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.デスクトップToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ドキュメントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ダウンロードToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ホットキー登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB中級2画面コピー = New System.Windows.Forms.ToolStripSplitButton()
        Me.いますぐスキャンToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.いますぐ画面コピースクリーン全体ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator()
        Me.秒後スキャンToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.タイマー５秒後コピToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.タイマー１０秒後コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.いますぐ画面コピーをホットキー登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.画面印刷ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB中級4短縮キー = New System.Windows.Forms.ToolStripButton()
        Me.TB中級5履歴 = New System.Windows.Forms.ToolStripButton()
        Me.TB中級6タスク = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.Button2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.画面スキャンToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.画面スキャンいますぐスキャンToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.PdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.並べ替えToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PDF結合ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.画像編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PDF落書きToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button3 = New System.Windows.Forms.ToolStripButton()
        Me.TSパソコンバー = New System.Windows.Forms.ToolStrip()
        Me.TSBデスク = New System.Windows.Forms.ToolStripButton()
        Me.TSBドキュメント = New System.Windows.Forms.ToolStripSplitButton()
        Me.TSBピクチャ = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBビデオ = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBミュージック = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBダウン = New System.Windows.Forms.ToolStripSplitButton()
        Me.ホットキーを登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBスキャナ１ = New System.Windows.Forms.ToolStripSplitButton()
        Me.スキャナーを登録するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.スキャナー１ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ホットキーの登録ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.コントロールパネルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.システムのプロパティToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.デバイスマネージャーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ディスクの管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.コンピュータの管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.タスクマネージャーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.マウスプリンタToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.プリンタToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.キーボードToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ペンとタッチToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.マルチ画面の設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.電源とスリープToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WifiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BluetoothToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.インターネットオプションToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォルダオプションToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイル名を指定して実行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.コマンドプロンプトToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.スタートメニューToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.スタートアップToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickLaunchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.最近使ったファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.最近使ったフォルダToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.アプリの追加と削除ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.アプリの追加と削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.エクセルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ワードToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.パワーポイントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.電卓ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.メモ帳ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ペイントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ワードパッドToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.拡大鏡ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.サウンドレコーダーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.アラームToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.マップToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォトToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator()
        Me.アプリの追加と削除ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.D端部ボタン = New System.Windows.Forms.ToolStripButton()
        Me.特大Pメイン = New System.Windows.Forms.Panel()
        Me.Sコンテナ左右 = New System.Windows.Forms.SplitContainer()
        Me.大P定形文字 = New System.Windows.Forms.Panel()
        Me.P定形文字タイトル = New System.Windows.Forms.Panel()
        Me.Chメニューメルアド = New System.Windows.Forms.CheckBox()
        Me.TVメルアド = New System.Windows.Forms.TreeView()
        Me.P矢右 = New System.Windows.Forms.Panel()
        Me.L左パネルスイッチ = New System.Windows.Forms.Label()
        Me.Sコンテナ上下 = New System.Windows.Forms.SplitContainer()
        Me.大Pメインパネル = New System.Windows.Forms.Panel()
        Me.P矢上 = New System.Windows.Forms.Panel()
        Me.L下パネルスイッチ = New System.Windows.Forms.Label()
        Me.TS下コピペ = New System.Windows.Forms.ToolStrip()
        Me.Chメニューコピペ = New System.Windows.Forms.ToolStripButton()
        Me.Pコピペ下 = New System.Windows.Forms.Panel()
        Me.TS下 = New System.Windows.Forms.ToolStrip()
        Me.T下ヘルプ1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.T下ヘルプ2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.T下ヘルプ3 = New System.Windows.Forms.ToolStripButton()
        Me.Pチェックパネル = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lタイトル1 = New System.Windows.Forms.Label()
        Me.Ch呼出 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lタイトル2 = New System.Windows.Forms.Label()
        Me.Ch判定自動最小化 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Lタイトル3 = New System.Windows.Forms.Label()
        Me.Chデスクリンク = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Pテスト = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ILメルアド = New System.Windows.Forms.ImageList(Me.components)
        Me.CMSメルアドグループ = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TBグルボ1 = New System.Windows.Forms.ToolStripTextBox()
        Me.TBグルボ3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.新しい文字列を追加ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.コピペ文字列を追加するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.コピペ文字列を一括追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.新しいグループを新規作成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.メルアドグループを追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.グル０プの一括追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.アドレスグループを一括追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSいつも展開 = New System.Windows.Forms.ToolStripMenuItem()
        Me.色のテーマの変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.グループをファイルから読込保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.アドレスグループを外部ファイルから読み込みToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.アドレスグループを外部ファイルに保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.アドレスグループをテキストで表示ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TBグルボ2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSメルアドノード = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ホットキーの登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.テーマの変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS窓タイトル右クリック = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.新しいリンクを追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォルダやファイルのショートカットを追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.フォルダのアドレスを指定して登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ホームページのアドレスを追加ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.TBアイコン1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TBアイコン2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TBアイコン3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.たて２列にするToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.色のテーマToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォントグループ名ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSラベル右クリック = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMSラベル右クリタイトル = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.親フォルダを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.パスをクリップボードにコピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMコピーを開く = New System.Windows.Forms.ToolStripMenuItem()
        Me.コピーしてから開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.ホットキーに登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS右クリコピグル = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB１幅 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB２幅 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB３幅 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator()
        Me.アドレスグループをテキストで表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS右クリコピペ = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator53 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS右クリコピペトップ = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピペパネル追加enuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator57 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.既定のグループを追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS呼び出しキー = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSM呼び出しキー = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ホットキーリセットToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TS上.SuspendLayout()
        Me.大Pアドレスバー.SuspendLayout()
        Me.TSパソコンバー.SuspendLayout()
        Me.特大Pメイン.SuspendLayout()
        CType(Me.Sコンテナ左右, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Sコンテナ左右.Panel1.SuspendLayout()
        Me.Sコンテナ左右.Panel2.SuspendLayout()
        Me.Sコンテナ左右.SuspendLayout()
        Me.大P定形文字.SuspendLayout()
        Me.P定形文字タイトル.SuspendLayout()
        Me.P矢右.SuspendLayout()
        CType(Me.Sコンテナ上下, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Sコンテナ上下.Panel1.SuspendLayout()
        Me.Sコンテナ上下.Panel2.SuspendLayout()
        Me.Sコンテナ上下.SuspendLayout()
        Me.P矢上.SuspendLayout()
        Me.TS下コピペ.SuspendLayout()
        Me.TS下.SuspendLayout()
        Me.Pチェックパネル.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.CMSメルアドグループ.SuspendLayout()
        Me.CMSメルアドノード.SuspendLayout()
        Me.CMS窓タイトル右クリック.SuspendLayout()
        Me.CMSラベル右クリック.SuspendLayout()
        Me.CMS右クリコピグル.SuspendLayout()
        Me.CMS右クリコピペ.SuspendLayout()
        Me.CMS右クリコピペトップ.SuspendLayout()
        Me.CMS呼び出しキー.SuspendLayout()
        Me.SuspendLayout()
        Me.TS上.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS上.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5, Me.T宣伝, Me.ToolStripLabel2, Me.ToolStripLabel3, Me.ToolStripLabel4, Me.ToolStripLabel5, Me.ToolStripLabel6, Me.ToolStripButton8, Me.ToolStripButton1})
        Me.TS上.Location = New System.Drawing.Point(0, 0)
        Me.TS上.Name = "TS上"
        Me.TS上.Size = New System.Drawing.Size(984, 25)
        Me.TS上.TabIndex = 0
        Me.TS上.Text = "TS上"
        Me.ToolStripButton5.BackColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = Global.RENDAVIA.My.Resources.Resources._2101ヘルプバー上
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "ヘルプバーを閉じる"
        Me.T宣伝.BackColor = System.Drawing.Color.White
        Me.T宣伝.Name = "T宣伝"
        Me.T宣伝.Text = "よく使うファイルやフォルダを「ぱっ」と呼び出すソフトです"
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Text = "｜ドラッグで登録"
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Text = "｜クリックで開く"
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Text = "｜右クリックでメニュー"
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Text = "｜Ctrl+Qで呼出"
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Text = "｜F5で更新"
        Me.ToolStripButton8.BackColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = Global.RENDAVIA.My.Resources.Resources._2101閉じる24
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Text = "ヘルプバーを閉じる"
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.Image = Global.RENDAVIA.My.Resources.Resources._2101閉じる24
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "閉じる"
        Me.大Pアドレスバー.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.大Pアドレスバー.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.大Pアドレスバー.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton13, Me.ToolStripButton9, Me.ToolStripSeparator4, Me.TB中級7今日の, Me.TB中級2画面コピー, Me.TB中級4短縮キー, Me.TB中級5履歴, Me.TB中級6タスク, Me.ToolStripSeparator7, Me.ToolStripButton6, Me.ToolStripButton10, Me.Button2, Me.Button3})
        Me.大Pアドレスバー.Location = New System.Drawing.Point(0, 25)
        Me.大Pアドレスバー.Name = "大Pアドレスバー"
        Me.大Pアドレスバー.Size = New System.Drawing.Size(984, 55)
        Me.大Pアドレスバー.TabIndex = 1
        Me.大Pアドレスバー.Text = "大Pアドレスバー"
        Me.ToolStripButton13.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.パネルの分割数たてよこToolStripMenuItem, Me.新しいリンクパネルを追加ToolStripMenuItem, Me.ToolStripSeparator28, Me.表示設定ToolStripMenuItem, Me.設定ToolStripMenuItem, Me.オプションToolStripMenuItem, Me.開発ToolStripMenuItem, Me.ヘルプToolStripMenuItem})
        Me.ToolStripButton13.Image = Global.RENDAVIA.My.Resources.Resources.メニューボタン小白
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Text = "メニュー"
        Me.ToolStripButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.パネルの分割数たてよこToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._202109パネル20211
        Me.パネルの分割数たてよこToolStripMenuItem.Name = "パネルの分割数たてよこToolStripMenuItem"
        Me.パネルの分割数たてよこToolStripMenuItem.Text = "パネルの分割数（たて・よこ）"
        Me.新しいリンクパネルを追加ToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._202109パネル追加2021
        Me.新しいリンクパネルを追加ToolStripMenuItem.Name = "新しいリンクパネルを追加ToolStripMenuItem"
        Me.新しいリンクパネルを追加ToolStripMenuItem.Text = "新しいリンクパネルを追加"
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.表示設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.画面のテーマ色設定ToolStripMenuItem, Me.テーマの初期化ToolStripMenuItem})
        Me.表示設定ToolStripMenuItem.Name = "表示設定ToolStripMenuItem"
        Me.表示設定ToolStripMenuItem.Text = "表示設定"
        Me.画面のテーマ色設定ToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._202109テーマ20211
        Me.画面のテーマ色設定ToolStripMenuItem.Name = "画面のテーマ色設定ToolStripMenuItem"
        Me.画面のテーマ色設定ToolStripMenuItem.Text = "画面のテーマ色設定"
        Me.テーマの初期化ToolStripMenuItem.Name = "テーマの初期化ToolStripMenuItem"
        Me.テーマの初期化ToolStripMenuItem.Text = "テーマの初期化"
        Me.設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設定をバックアップ保存ToolStripMenuItem, Me.ファイルから開くToolStripMenuItem, Me.ToolStripSeparator22, Me.文字列を外部ファイルに保存ToolStripMenuItem, Me.ファイルから文字列を読込ToolStripMenuItem, Me.ToolStripSeparator12, Me.アドレス帳を外部ファイルに保存ToolStripMenuItem, Me.ファイルからアドレス帳を読み込みToolStripMenuItem, Me.ToolStripSeparator51, Me.リンク先ショートカットに名前をつけて保存ToolStripMenuItem, Me.ファイルからリンク先ショートカットを読み込みToolStripMenuItem, Me.ToolStripSeparator23, Me.設定の初期化ToolStripMenuItem, Me.アプリの初期化ToolStripMenuItem, Me.アドレス帳の初期化ToolStripMenuItem, Me.コピペ文字の初期化ToolStripMenuItem})
        Me.設定ToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._2012設定小
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Text = "設定"
        Me.設定をバックアップ保存ToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._002保存
        Me.設定をバックアップ保存ToolStripMenuItem.Name = "設定をバックアップ保存ToolStripMenuItem"
        Me.設定をバックアップ保存ToolStripMenuItem.Text = "設定をバックアップ保存"
        Me.ファイルから開くToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._002開く
        Me.ファイルから開くToolStripMenuItem.Name = "ファイルから開くToolStripMenuItem"
        Me.ファイルから開くToolStripMenuItem.Text = "ファイルから開く"
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.文字列を外部ファイルに保存ToolStripMenuItem.Name = "文字列を外部ファイルに保存ToolStripMenuItem"
        Me.文字列を外部ファイルに保存ToolStripMenuItem.Text = "文字列を外部ファイルに保存"
        Me.ファイルから文字列を読込ToolStripMenuItem.Name = "ファイルから文字列を読込ToolStripMenuItem"
        Me.ファイルから文字列を読込ToolStripMenuItem.Text = "ファイルから文字列を読込"
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.アドレス帳を外部ファイルに保存ToolStripMenuItem.Name = "アドレス帳を外部ファイルに保存ToolStripMenuItem"
        Me.アドレス帳を外部ファイルに保存ToolStripMenuItem.Text = "アドレス帳を外部ファイルに保存"
        Me.ファイルからアドレス帳を読み込みToolStripMenuItem.Name = "ファイルからアドレス帳を読み込みToolStripMenuItem"
        Me.ファイルからアドレス帳を読み込みToolStripMenuItem.Text = "ファイルからアドレス帳を読み込み"
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.リンク先ショートカットに名前をつけて保存ToolStripMenuItem.Name = "リンク先ショートカットに名前をつけて保存ToolStripMenuItem"
        Me.リンク先ショートカットに名前をつけて保存ToolStripMenuItem.Text = "リンク先ショートカットに名前をつけて保存"
        Me.ファイルからリンク先ショートカットを読み込みToolStripMenuItem.Name = "ファイルからリンク先ショートカットを読み込みToolStripMenuItem"
        Me.ファイルからリンク先ショートカットを読み込みToolStripMenuItem.Text = "ファイルからリンク先ショートカットを読み込み"
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.設定の初期化ToolStripMenuItem.Name = "設定の初期化ToolStripMenuItem"
        Me.設定の初期化ToolStripMenuItem.Text = "設定の初期化"
        Me.アプリの初期化ToolStripMenuItem.Name = "アプリの初期化ToolStripMenuItem"
        Me.アプリの初期化ToolStripMenuItem.Text = "アプリの初期化"
        Me.アドレス帳の初期化ToolStripMenuItem.Name = "アドレス帳の初期化ToolStripMenuItem"
        Me.アドレス帳の初期化ToolStripMenuItem.Text = "アドレス帳の初期化"
        Me.コピペ文字の初期化ToolStripMenuItem.Name = "コピペ文字の初期化ToolStripMenuItem"
        Me.コピペ文字の初期化ToolStripMenuItem.Text = "コピペ文字の初期化"
        Me.オプションToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ユーザー名を更新するToolStripMenuItem, Me.ToolStripSeparator11, Me.アプリ情報の保存先を変更ToolStripMenuItem, Me.リンク切れ削除ToolStripMenuItem})
        Me.オプションToolStripMenuItem.Name = "オプションToolStripMenuItem"
        Me.オプションToolStripMenuItem.Text = "オプション"
        Me.ユーザー名を更新するToolStripMenuItem.Name = "ユーザー名を更新するToolStripMenuItem"
        Me.ユーザー名を更新するToolStripMenuItem.Text = "ユーザー名を更新する"
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.アプリ情報の保存先を変更ToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._202109共有矢印
        Me.アプリ情報の保存先を変更ToolStripMenuItem.Name = "アプリ情報の保存先を変更ToolStripMenuItem"
        Me.アプリ情報の保存先を変更ToolStripMenuItem.Text = "アプリ情報の保存先を変更"
        Me.リンク切れ削除ToolStripMenuItem.Name = "リンク切れ削除ToolStripMenuItem"
        Me.リンク切れ削除ToolStripMenuItem.Text = "リンク切れ削除"
        Me.開発ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.パス存在判定テストToolStripMenuItem, Me.キー判定でバッグモード開始ToolStripMenuItem})
        Me.開発ToolStripMenuItem.Name = "開発ToolStripMenuItem"
        Me.開発ToolStripMenuItem.Text = "開発"
        Me.パス存在判定テストToolStripMenuItem.Name = "パス存在判定テストToolStripMenuItem"
        Me.パス存在判定テストToolStripMenuItem.Text = "パス存在判定テスト"
        Me.キー判定でバッグモード開始ToolStripMenuItem.Name = "キー判定でバッグモード開始ToolStripMenuItem"
        Me.キー判定でバッグモード開始ToolStripMenuItem.Text = "キー判定でバッグモード開始"
        Me.ヘルプToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョン情報ToolStripMenuItem, Me.お問い合わせToolStripMenuItem})
        Me.ヘルプToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._002Help
        Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        Me.ヘルプToolStripMenuItem.Text = "ヘルプ"
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        Me.お問い合わせToolStripMenuItem.Name = "お問い合わせToolStripMenuItem"
        Me.お問い合わせToolStripMenuItem.Text = "お問い合わせ"
        Me.ToolStripButton9.Image = Global.RENDAVIA.My.Resources.Resources._2011_更新
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Text = "更新"
        Me.ToolStripButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.TB中級7今日の.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.今日の作業フォルダToolStripMenuItem, Me.ToolStripSeparator8, Me.TB作業フォルダ開く1, Me.TB作業フォルダ開く2, Me.TB作業フォルダ開く3, Me.TB作業フォルダ開く4, Me.TB作業フォルダ開く5, Me.TB作業フォルダ開く6, Me.TB作業フォルダ開く7, Me.ToolStripSeparator3, Me.保存先を変更するToolStripMenuItem, Me.ホットキー登録ToolStripMenuItem})
        Me.TB中級7今日の.Image = Global.RENDAVIA.My.Resources.Resources._202109カレンダーのフリーアイコン21
        Me.TB中級7今日の.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB中級7今日の.Name = "TB中級7今日の"
        Me.TB中級7今日の.Text = "今日の作業フォルダ"
        Me.TB中級7今日の.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.今日の作業フォルダToolStripMenuItem.Name = "今日の作業フォルダToolStripMenuItem"
        Me.今日の作業フォルダToolStripMenuItem.Text = "今日の作業フォルダ"
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.TB作業フォルダ開く1.Name = "TB作業フォルダ開く1"
        Me.TB作業フォルダ開く1.Text = "１日前【きのう】の作業フォルダ"
        Me.TB作業フォルダ開く2.Name = "TB作業フォルダ開く2"
        Me.TB作業フォルダ開く2.Text = "２日前【おととい】の作業フォルダ"
        Me.TB作業フォルダ開く3.Name = "TB作業フォルダ開く3"
        Me.TB作業フォルダ開く3.Text = "３日前の作業フォルダ"
        Me.TB作業フォルダ開く4.Name = "TB作業フォルダ開く4"
        Me.TB作業フォルダ開く4.Text = "４日前の作業フォルダ"
        Me.TB作業フォルダ開く5.Name = "TB作業フォルダ開く5"
        Me.TB作業フォルダ開く5.Text = "５日前の作業フォルダ"
        Me.TB作業フォルダ開く6.Name = "TB作業フォルダ開く6"
        Me.TB作業フォルダ開く6.Text = "６日前の作業フォルダ"
        Me.TB作業フォルダ開く7.Name = "TB作業フォルダ開く7"
        Me.TB作業フォルダ開く7.Text = "７日前の作業フォルダ"
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.保存先を変更するToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.デスクトップToolStripMenuItem, Me.ドキュメントToolStripMenuItem, Me.ダウンロードToolStripMenuItem})
        Me.保存先を変更するToolStripMenuItem.Name = "保存先を変更するToolStripMenuItem"
        Me.保存先を変更するToolStripMenuItem.Text = "保存先を変更する"
        Me.デスクトップToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._アイコンデスク
        Me.デスクトップToolStripMenuItem.Name = "デスクトップToolStripMenuItem"
        Me.デスクトップToolStripMenuItem.Text = "デスクトップ"
        Me.ドキュメントToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._アイコンドキュ
        Me.ドキュメントToolStripMenuItem.Name = "ドキュメントToolStripMenuItem"
        Me.ドキュメントToolStripMenuItem.Text = "ドキュメント"
        Me.ダウンロードToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._アイコンダウン
        Me.ダウンロードToolStripMenuItem.Name = "ダウンロードToolStripMenuItem"
        Me.ダウンロードToolStripMenuItem.Text = "ダウンロード"
        Me.ホットキー登録ToolStripMenuItem.Name = "ホットキー登録ToolStripMenuItem"
        Me.ホットキー登録ToolStripMenuItem.Text = "ホットキー登録"
        Me.TB中級2画面コピー.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.いますぐスキャンToolStripMenuItem1, Me.いますぐ画面コピースクリーン全体ToolStripMenuItem, Me.ToolStripMenuItem11, Me.ToolStripSeparator46, Me.秒後スキャンToolStripMenuItem, Me.タイマー５秒後コピToolStripMenuItem, Me.タイマー１０秒後コピーToolStripMenuItem, Me.ToolStripSeparator47, Me.いますぐ画面コピーをホットキー登録ToolStripMenuItem, Me.ToolStripSeparator45, Me.画面印刷ToolStripMenuItem})
        Me.TB中級2画面コピー.Image = Global.RENDAVIA.My.Resources.Resources._202109PCディスプレイのアイコン素材_2
        Me.TB中級2画面コピー.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB中級2画面コピー.Name = "TB中級2画面コピー"
        Me.TB中級2画面コピー.Text = "画面コピー"
        Me.TB中級2画面コピー.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.いますぐスキャンToolStripMenuItem1.Name = "いますぐスキャンToolStripMenuItem1"
        Me.いますぐスキャンToolStripMenuItem1.Text = "いますぐスキャン"
        Me.いますぐ画面コピースクリーン全体ToolStripMenuItem.Name = "いますぐ画面コピースクリーン全体ToolStripMenuItem"
        Me.いますぐ画面コピースクリーン全体ToolStripMenuItem.Text = "いますぐ画面コピー（スクリーン全体）"
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Text = "いますぐ画面コピー（アクティブウインドウ）"
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.秒後スキャンToolStripMenuItem.Name = "秒後スキャンToolStripMenuItem"
        Me.秒後スキャンToolStripMenuItem.Text = "３秒後スキャン"
        Me.タイマー５秒後コピToolStripMenuItem.Name = "タイマー５秒後コピToolStripMenuItem"
        Me.タイマー５秒後コピToolStripMenuItem.Text = "タイマー５秒後コピー"
        Me.タイマー１０秒後コピーToolStripMenuItem.Name = "タイマー１０秒後コピーToolStripMenuItem"
        Me.タイマー１０秒後コピーToolStripMenuItem.Text = "タイマー１０秒後コピー"
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.いますぐ画面コピーをホットキー登録ToolStripMenuItem.Name = "いますぐ画面コピーをホットキー登録ToolStripMenuItem"
        Me.いますぐ画面コピーをホットキー登録ToolStripMenuItem.Text = "いますぐ画面コピーをホットキー登録"
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.画面印刷ToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources.PrintHS
        Me.画面印刷ToolStripMenuItem.Name = "画面印刷ToolStripMenuItem"
        Me.画面印刷ToolStripMenuItem.Text = "画面印刷"
        Me.TB中級4短縮キー.Image = Global.RENDAVIA.My.Resources.Resources._202109キーボードのフリーアイコン3
        Me.TB中級4短縮キー.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB中級4短縮キー.Name = "TB中級4短縮キー"
        Me.TB中級4短縮キー.Text = "短縮キー"
        Me.TB中級4短縮キー.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB中級5履歴.Image = Global.RENDAVIA.My.Resources.Resources._アイコン最近
        Me.TB中級5履歴.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB中級5履歴.Name = "TB中級5履歴"
        Me.TB中級5履歴.Text = "履歴"
        Me.TB中級5履歴.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB中級6タスク.Image = Global.RENDAVIA.My.Resources.Resources._202109CPUのフリーアイコン4
        Me.TB中級6タスク.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB中級6タスク.Name = "TB中級6タスク"
        Me.TB中級6タスク.Text = "タスク"
        Me.TB中級6タスク.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripButton6.Image = Global.RENDAVIA.My.Resources.Resources.タスクビュー
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Text = "並べる"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton10.Image = Global.RENDAVIA.My.Resources.Resources.展開
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Text = "全部表示"
        Me.ToolStripButton10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.画面スキャンToolStripMenuItem, Me.画面スキャンいますぐスキャンToolStripMenuItem, Me.ToolStripSeparator21, Me.PdfToolStripMenuItem})
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "おすすめソフト"
        Me.画面スキャンToolStripMenuItem.Name = "画面スキャンToolStripMenuItem"
        Me.画面スキャンToolStripMenuItem.Text = "画面スキャン"
        Me.画面スキャンいますぐスキャンToolStripMenuItem.Name = "画面スキャンいますぐスキャンToolStripMenuItem"
        Me.画面スキャンいますぐスキャンToolStripMenuItem.Text = "いますぐスキャン"
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.PdfToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.並べ替えToolStripMenuItem, Me.PDF結合ToolStripMenuItem, Me.ToolStripSeparator16, Me.画像編集ToolStripMenuItem, Me.PDF落書きToolStripMenuItem})
        Me.PdfToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources.PDF
        Me.PdfToolStripMenuItem.Name = "PdfToolStripMenuItem"
        Me.PdfToolStripMenuItem.Text = "PDF"
        Me.並べ替えToolStripMenuItem.Name = "並べ替えToolStripMenuItem"
        Me.並べ替えToolStripMenuItem.Text = "並べ替え"
        Me.PDF結合ToolStripMenuItem.Name = "PDF結合ToolStripMenuItem"
        Me.PDF結合ToolStripMenuItem.Text = "PDF結合"
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.画像編集ToolStripMenuItem.Name = "画像編集ToolStripMenuItem"
        Me.画像編集ToolStripMenuItem.Text = "画像編集"
        Me.PDF落書きToolStripMenuItem.Name = "PDF落書きToolStripMenuItem"
        Me.PDF落書きToolStripMenuItem.Text = "PDF落書き"
        Me.PDF落書きToolStripMenuItem.Visible = False
        Me.Button3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Button3.Image = Global.RENDAVIA.My.Resources.Resources._202109初心者マークのアイコン素材__1_
        Me.Button3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "はじめてガイド"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSパソコンバー.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TSパソコンバー.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBデスク, Me.TSBドキュメント, Me.TSBダウン, Me.TSBスキャナ１, Me.ToolStripSeparator1, Me.ToolStripButton4, Me.ToolStripButton7, Me.ToolStripSeparator2, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator43, Me.D端部ボタン})
        Me.TSパソコンバー.Location = New System.Drawing.Point(0, 80)
        Me.TSパソコンバー.Name = "TSパソコンバー"
        Me.TSパソコンバー.Size = New System.Drawing.Size(984, 25)
        Me.TSパソコンバー.TabIndex = 2
        Me.TSパソコンバー.Text = "TSパソコンバー"
        Me.TSBデスク.Image = Global.RENDAVIA.My.Resources.Resources._アイコンデスク
        Me.TSBデスク.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBデスク.Name = "TSBデスク"
        Me.TSBデスク.Text = "デスクトップ"
        Me.TSBドキュメント.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBピクチャ, Me.TSBビデオ, Me.TSBミュージック})
        Me.TSBドキュメント.Image = Global.RENDAVIA.My.Resources.Resources._アイコンドキュ
        Me.TSBドキュメント.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBドキュメント.Name = "TSBドキュメント"
        Me.TSBドキュメント.Text = "ドキュメント"
        Me.TSBピクチャ.Image = Global.RENDAVIA.My.Resources.Resources._アイコン写真
        Me.TSBピクチャ.Name = "TSBピクチャ"
        Me.TSBピクチャ.Text = "ピクチャ"
        Me.TSBビデオ.Image = Global.RENDAVIA.My.Resources.Resources._アイコン動画
        Me.TSBビデオ.Name = "TSBビデオ"
        Me.TSBビデオ.Text = "ビデオ"
        Me.TSBミュージック.Image = Global.RENDAVIA.My.Resources.Resources._アイコン音楽
        Me.TSBミュージック.Name = "TSBミュージック"
        Me.TSBミュージック.Text = "ミュージック"
        Me.TSBダウン.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ホットキーを登録ToolStripMenuItem})
        Me.TSBダウン.Image = Global.RENDAVIA.My.Resources.Resources._アイコンダウン
        Me.TSBダウン.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBダウン.Name = "TSBダウン"
        Me.TSBダウン.Text = "ダウンロード"
        Me.ホットキーを登録ToolStripMenuItem.Name = "ホットキーを登録ToolStripMenuItem"
        Me.ホットキーを登録ToolStripMenuItem.Text = "ホットキーを登録"
        Me.TSBスキャナ１.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.スキャナーを登録するToolStripMenuItem, Me.ホットキーの登録ToolStripMenuItem1})
        Me.TSBスキャナ１.Image = Global.RENDAVIA.My.Resources.Resources._202109スキャン
        Me.TSBスキャナ１.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBスキャナ１.Name = "TSBスキャナ１"
        Me.TSBスキャナ１.Text = "スキャナ"
        Me.スキャナーを登録するToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.スキャナー１ToolStripMenuItem})
        Me.スキャナーを登録するToolStripMenuItem.Name = "スキャナーを登録するToolStripMenuItem"
        Me.スキャナーを登録するToolStripMenuItem.Text = "スキャナーを登録する"
        Me.スキャナー１ToolStripMenuItem.Name = "スキャナー１ToolStripMenuItem"
        Me.スキャナー１ToolStripMenuItem.Text = "スキャナー１"
        Me.ホットキーの登録ToolStripMenuItem1.Name = "ホットキーの登録ToolStripMenuItem1"
        Me.ホットキーの登録ToolStripMenuItem1.Text = "ホットキーの登録"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripButton4.Image = Global.RENDAVIA.My.Resources.Resources._アイコンPC
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "PC"
        Me.ToolStripButton7.Image = Global.RENDAVIA.My.Resources.Resources._アイコンネットワーク
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "ネットワーク"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コントロールパネルToolStripMenuItem, Me.システムのプロパティToolStripMenuItem, Me.デバイスマネージャーToolStripMenuItem, Me.ディスクの管理ToolStripMenuItem, Me.コンピュータの管理ToolStripMenuItem, Me.タスクマネージャーToolStripMenuItem, Me.ToolStripSeparator14, Me.マウスプリンタToolStripMenuItem, Me.プリンタToolStripMenuItem, Me.ToolStripMenuItem1, Me.キーボードToolStripMenuItem, Me.ペンとタッチToolStripMenuItem, Me.ToolStripMenuItem2, Me.マルチ画面の設定ToolStripMenuItem, Me.電源とスリープToolStripMenuItem1, Me.WifiToolStripMenuItem, Me.BluetoothToolStripMenuItem, Me.ToolStripSeparator15, Me.インターネットオプションToolStripMenuItem, Me.フォルダオプションToolStripMenuItem, Me.ファイル名を指定して実行ToolStripMenuItem, Me.コマンドプロンプトToolStripMenuItem, Me.ToolStripSeparator19, Me.スタートメニューToolStripMenuItem, Me.スタートアップToolStripMenuItem, Me.QuickLaunchToolStripMenuItem, Me.最近使ったファイルToolStripMenuItem, Me.最近使ったフォルダToolStripMenuItem, Me.ToolStripSeparator20, Me.アプリの追加と削除ToolStripMenuItem2, Me.アプリの追加と削除ToolStripMenuItem})
        Me.ToolStripButton2.Image = Global.RENDAVIA.My.Resources.Resources._2101WINカラー小
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "Windows"
        Me.コントロールパネルToolStripMenuItem.Name = "コントロールパネルToolStripMenuItem"
        Me.コントロールパネルToolStripMenuItem.Text = "コントロールパネル"
        Me.システムのプロパティToolStripMenuItem.Name = "システムのプロパティToolStripMenuItem"
        Me.システムのプロパティToolStripMenuItem.Text = "システムのプロパティ"
        Me.デバイスマネージャーToolStripMenuItem.Name = "デバイスマネージャーToolStripMenuItem"
        Me.デバイスマネージャーToolStripMenuItem.Text = "デバイスマネージャー"
        Me.ディスクの管理ToolStripMenuItem.Name = "ディスクの管理ToolStripMenuItem"
        Me.ディスクの管理ToolStripMenuItem.Text = "ディスクの管理"
        Me.コンピュータの管理ToolStripMenuItem.Name = "コンピュータの管理ToolStripMenuItem"
        Me.コンピュータの管理ToolStripMenuItem.Text = "コンピュータの管理"
        Me.タスクマネージャーToolStripMenuItem.Name = "タスクマネージャーToolStripMenuItem"
        Me.タスクマネージャーToolStripMenuItem.Text = "タスクマネージャー"
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.マウスプリンタToolStripMenuItem.Name = "マウスプリンタToolStripMenuItem"
        Me.マウスプリンタToolStripMenuItem.Text = "マウス"
        Me.プリンタToolStripMenuItem.Name = "プリンタToolStripMenuItem"
        Me.プリンタToolStripMenuItem.Text = "プリンタ"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "プリンターとスキャナー"
        Me.キーボードToolStripMenuItem.Name = "キーボードToolStripMenuItem"
        Me.キーボードToolStripMenuItem.Text = "キーボード"
        Me.ペンとタッチToolStripMenuItem.Name = "ペンとタッチToolStripMenuItem"
        Me.ペンとタッチToolStripMenuItem.Text = "ペンとタッチ"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "タッチパッド"
        Me.マルチ画面の設定ToolStripMenuItem.Name = "マルチ画面の設定ToolStripMenuItem"
        Me.マルチ画面の設定ToolStripMenuItem.Text = "マルチ画面の設定"
        Me.電源とスリープToolStripMenuItem1.Name = "電源とスリープToolStripMenuItem1"
        Me.電源とスリープToolStripMenuItem1.Text = "電源とスリープ"
        Me.WifiToolStripMenuItem.Name = "WifiToolStripMenuItem"
        Me.WifiToolStripMenuItem.Text = "Wifi"
        Me.BluetoothToolStripMenuItem.Name = "BluetoothToolStripMenuItem"
        Me.BluetoothToolStripMenuItem.Text = "Bluetooth"
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.インターネットオプションToolStripMenuItem.Name = "インターネットオプションToolStripMenuItem"
        Me.インターネットオプションToolStripMenuItem.Text = "インターネットオプション"
        Me.フォルダオプションToolStripMenuItem.Name = "フォルダオプションToolStripMenuItem"
        Me.フォルダオプションToolStripMenuItem.Text = "フォルダオプション"
        Me.ファイル名を指定して実行ToolStripMenuItem.Name = "ファイル名を指定して実行ToolStripMenuItem"
        Me.ファイル名を指定して実行ToolStripMenuItem.Text = "ファイル名を指定して実行"
        Me.コマンドプロンプトToolStripMenuItem.Name = "コマンドプロンプトToolStripMenuItem"
        Me.コマンドプロンプトToolStripMenuItem.Text = "コマンドプロンプト"
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.スタートメニューToolStripMenuItem.Name = "スタートメニューToolStripMenuItem"
        Me.スタートメニューToolStripMenuItem.Text = "スタートメニュー"
        Me.スタートアップToolStripMenuItem.Name = "スタートアップToolStripMenuItem"
        Me.スタートアップToolStripMenuItem.Text = "スタートアップ"
        Me.QuickLaunchToolStripMenuItem.Name = "QuickLaunchToolStripMenuItem"
        Me.QuickLaunchToolStripMenuItem.Text = "QuickLaunch"
        Me.最近使ったファイルToolStripMenuItem.Name = "最近使ったファイルToolStripMenuItem"
        Me.最近使ったファイルToolStripMenuItem.Text = "最近使ったファイル"
        Me.最近使ったフォルダToolStripMenuItem.Name = "最近使ったフォルダToolStripMenuItem"
        Me.最近使ったフォルダToolStripMenuItem.Text = "最近使ったフォルダ"
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.アプリの追加と削除ToolStripMenuItem2.Name = "アプリの追加と削除ToolStripMenuItem2"
        Me.アプリの追加と削除ToolStripMenuItem2.Text = "アプリの追加と削除"
        Me.アプリの追加と削除ToolStripMenuItem.Name = "アプリの追加と削除ToolStripMenuItem"
        Me.アプリの追加と削除ToolStripMenuItem.Text = "アプリの追加と削除"
        Me.アプリの追加と削除ToolStripMenuItem.Visible = False
        Me.ToolStripButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.エクセルToolStripMenuItem, Me.ワードToolStripMenuItem, Me.パワーポイントToolStripMenuItem, Me.ToolStripSeparator18, Me.電卓ToolStripMenuItem, Me.メモ帳ToolStripMenuItem, Me.ペイントToolStripMenuItem, Me.ワードパッドToolStripMenuItem, Me.拡大鏡ToolStripMenuItem, Me.サウンドレコーダーToolStripMenuItem, Me.ToolStripSeparator13, Me.アラームToolStripMenuItem, Me.マップToolStripMenuItem, Me.フォトToolStripMenuItem, Me.ToolStripSeparator54, Me.アプリの追加と削除ToolStripMenuItem1})
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Text = "アプリ"
        Me.エクセルToolStripMenuItem.Name = "エクセルToolStripMenuItem"
        Me.エクセルToolStripMenuItem.Text = "エクセル"
        Me.ワードToolStripMenuItem.Name = "ワードToolStripMenuItem"
        Me.ワードToolStripMenuItem.Text = "ワード"
        Me.パワーポイントToolStripMenuItem.Name = "パワーポイントToolStripMenuItem"
        Me.パワーポイントToolStripMenuItem.Text = "パワーポイント"
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.電卓ToolStripMenuItem.Name = "電卓ToolStripMenuItem"
        Me.電卓ToolStripMenuItem.Text = "電卓"
        Me.メモ帳ToolStripMenuItem.Name = "メモ帳ToolStripMenuItem"
        Me.メモ帳ToolStripMenuItem.Text = "メモ帳"
        Me.ペイントToolStripMenuItem.Name = "ペイントToolStripMenuItem"
        Me.ペイントToolStripMenuItem.Text = "ペイント"
        Me.ワードパッドToolStripMenuItem.Name = "ワードパッドToolStripMenuItem"
        Me.ワードパッドToolStripMenuItem.Text = "ワードパッド"
        Me.拡大鏡ToolStripMenuItem.Name = "拡大鏡ToolStripMenuItem"
        Me.拡大鏡ToolStripMenuItem.Text = "拡大鏡"
        Me.サウンドレコーダーToolStripMenuItem.Name = "サウンドレコーダーToolStripMenuItem"
        Me.サウンドレコーダーToolStripMenuItem.Text = "サウンドレコーダー"
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.アラームToolStripMenuItem.Name = "アラームToolStripMenuItem"
        Me.アラームToolStripMenuItem.Text = "アラーム"
        Me.マップToolStripMenuItem.Name = "マップToolStripMenuItem"
        Me.マップToolStripMenuItem.Text = "マップ"
        Me.フォトToolStripMenuItem.Name = "フォトToolStripMenuItem"
        Me.フォトToolStripMenuItem.Text = "フォト"
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.アプリの追加と削除ToolStripMenuItem1.Name = "アプリの追加と削除ToolStripMenuItem1"
        Me.アプリの追加と削除ToolStripMenuItem1.Text = "アプリの追加と削除"
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.D端部ボタン.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.D端部ボタン.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.D端部ボタン.Name = "D端部ボタン"
        Me.D端部ボタン.Text = "デスクトップを表示"
        Me.特大Pメイン.Controls.Add(Me.Sコンテナ左右)
        Me.特大Pメイン.Dock = System.Windows.Forms.DockStyle.Fill
        Me.特大Pメイン.Location = New System.Drawing.Point(0, 105)
        Me.特大Pメイン.Name = "特大Pメイン"
        Me.特大Pメイン.Size = New System.Drawing.Size(984, 407)
        Me.特大Pメイン.TabIndex = 3
        Me.Sコンテナ左右.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sコンテナ左右.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.Sコンテナ左右.Location = New System.Drawing.Point(0, 0)
        Me.Sコンテナ左右.Name = "Sコンテナ左右"
        Me.Sコンテナ左右.Panel1.Controls.Add(Me.大P定形文字)
        Me.Sコンテナ左右.Panel2.Controls.Add(Me.Sコンテナ上下)
        Me.Sコンテナ左右.Panel2.Controls.Add(Me.P矢右)
        Me.Sコンテナ左右.Size = New System.Drawing.Size(984, 407)
        Me.Sコンテナ左右.SplitterDistance = 196
        Me.Sコンテナ左右.TabIndex = 4
        Me.大P定形文字.Controls.Add(Me.TVメルアド)
        Me.大P定形文字.Controls.Add(Me.P定形文字タイトル)
        Me.大P定形文字.Dock = System.Windows.Forms.DockStyle.Fill
        Me.大P定形文字.Location = New System.Drawing.Point(0, 0)
        Me.大P定形文字.Name = "大P定形文字"
        Me.大P定形文字.Size = New System.Drawing.Size(196, 407)
        Me.大P定形文字.TabIndex = 5
        Me.P定形文字タイトル.Controls.Add(Me.Chメニューメルアド)
        Me.P定形文字タイトル.Dock = System.Windows.Forms.DockStyle.Top
        Me.P定形文字タイトル.Location = New System.Drawing.Point(0, 0)
        Me.P定形文字タイトル.Name = "P定形文字タイトル"
        Me.P定形文字タイトル.Size = New System.Drawing.Size(196, 24)
        Me.P定形文字タイトル.TabIndex = 6
        Me.Chメニューメルアド.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chメニューメルアド.AutoCheck = False
        Me.Chメニューメルアド.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chメニューメルアド.FlatAppearance.BorderSize = 0
        Me.Chメニューメルアド.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chメニューメルアド.ForeColor = System.Drawing.Color.White
        Me.Chメニューメルアド.Location = New System.Drawing.Point(0, 0)
        Me.Chメニューメルアド.Name = "Chメニューメルアド"
        Me.Chメニューメルアド.Size = New System.Drawing.Size(196, 24)
        Me.Chメニューメルアド.TabIndex = 7
        Me.Chメニューメルアド.Text = "アドレス帳"
        Me.Chメニューメルアド.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chメニューメルアド.UseVisualStyleBackColor = False
        Me.TVメルアド.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TVメルアド.FullRowSelect = True
        Me.TVメルアド.ImageIndex = 0
        Me.TVメルアド.ImageList = Me.ILメルアド
        Me.TVメルアド.Location = New System.Drawing.Point(0, 24)
        Me.TVメルアド.Name = "TVメルアド"
        Me.TVメルアド.SelectedImageIndex = 0
        Me.TVメルアド.ShowLines = False
        Me.TVメルアド.ShowNodeToolTips = True
        Me.TVメルアド.Size = New System.Drawing.Size(196, 383)
        Me.TVメルアド.TabIndex = 8
        Me.P矢右.Controls.Add(Me.L左パネルスイッチ)
        Me.P矢右.Dock = System.Windows.Forms.DockStyle.Left
        Me.P矢右.Location = New System.Drawing.Point(0, 0)
        Me.P矢右.Name = "P矢右"
        Me.P矢右.Size = New System.Drawing.Size(12, 407)
        Me.P矢右.TabIndex = 9
        Me.L左パネルスイッチ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L左パネルスイッチ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L左パネルスイッチ.Location = New System.Drawing.Point(0, 0)
        Me.L左パネルスイッチ.Name = "L左パネルスイッチ"
        Me.L左パネルスイッチ.Size = New System.Drawing.Size(12, 407)
        Me.L左パネルスイッチ.TabIndex = 10
        Me.Sコンテナ上下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sコンテナ上下.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.Sコンテナ上下.Location = New System.Drawing.Point(12, 0)
        Me.Sコンテナ上下.Name = "Sコンテナ上下"
        Me.Sコンテナ上下.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.Sコンテナ上下.Panel1.Controls.Add(Me.大Pメインパネル)
        Me.Sコンテナ上下.Panel1.Controls.Add(Me.P矢上)
        Me.Sコンテナ上下.Panel2.Controls.Add(Me.Pコピペ下)
        Me.Sコンテナ上下.Panel2.Controls.Add(Me.TS下コピペ)
        Me.Sコンテナ上下.Size = New System.Drawing.Size(772, 407)
        Me.Sコンテナ上下.SplitterDistance = 320
        Me.Sコンテナ上下.TabIndex = 11
        Me.大Pメインパネル.AutoScroll = True
        Me.大Pメインパネル.Dock = System.Windows.Forms.DockStyle.Fill
        Me.大Pメインパネル.Location = New System.Drawing.Point(0, 0)
        Me.大Pメインパネル.Name = "大Pメインパネル"
        Me.大Pメインパネル.Size = New System.Drawing.Size(772, 308)
        Me.大Pメインパネル.TabIndex = 12
        Me.P矢上.Controls.Add(Me.L下パネルスイッチ)
        Me.P矢上.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P矢上.Location = New System.Drawing.Point(0, 308)
        Me.P矢上.Name = "P矢上"
        Me.P矢上.Size = New System.Drawing.Size(772, 12)
        Me.P矢上.TabIndex = 13
        Me.L下パネルスイッチ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L下パネルスイッチ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L下パネルスイッチ.Location = New System.Drawing.Point(0, 0)
        Me.L下パネルスイッチ.Name = "L下パネルスイッチ"
        Me.L下パネルスイッチ.Size = New System.Drawing.Size(772, 12)
        Me.L下パネルスイッチ.TabIndex = 14
        Me.TS下コピペ.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS下コピペ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Chメニューコピペ})
        Me.TS下コピペ.Location = New System.Drawing.Point(0, 0)
        Me.TS下コピペ.Name = "TS下コピペ"
        Me.TS下コピペ.Size = New System.Drawing.Size(772, 25)
        Me.TS下コピペ.TabIndex = 15
        Me.TS下コピペ.Text = "TS下コピペ"
        Me.Chメニューコピペ.Image = Global.RENDAVIA.My.Resources.Resources.よく使う文字
        Me.Chメニューコピペ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Chメニューコピペ.Name = "Chメニューコピペ"
        Me.Chメニューコピペ.Text = "よく使う文字"
        Me.Pコピペ下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pコピペ下.Location = New System.Drawing.Point(0, 25)
        Me.Pコピペ下.Name = "Pコピペ下"
        Me.Pコピペ下.Size = New System.Drawing.Size(772, 58)
        Me.Pコピペ下.TabIndex = 16
        Me.TS下.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TS下.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS下.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T下ヘルプ1, Me.ToolStripSeparator29, Me.T下ヘルプ2, Me.ToolStripSeparator37, Me.T下ヘルプ3})
        Me.TS下.Location = New System.Drawing.Point(0, 512)
        Me.TS下.Name = "TS下"
        Me.TS下.Size = New System.Drawing.Size(984, 25)
        Me.TS下.TabIndex = 17
        Me.TS下.Text = "TS下"
        Me.T下ヘルプ1.BackColor = System.Drawing.Color.Magenta
        Me.T下ヘルプ1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T下ヘルプ1.Image = Global.RENDAVIA.My.Resources.Resources._2101ヘルプバー下
        Me.T下ヘルプ1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T下ヘルプ1.Name = "T下ヘルプ1"
        Me.T下ヘルプ1.Text = "↓"
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.T下ヘルプ2.BackColor = System.Drawing.Color.White
        Me.T下ヘルプ2.Name = "T下ヘルプ2"
        Me.T下ヘルプ2.Text = "画面下のオンオフをチェックすれば、ボタンひとつで「ぱっ」と画面をオンオフできます"
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.T下ヘルプ3.BackColor = System.Drawing.Color.Magenta
        Me.T下ヘルプ3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.T下ヘルプ3.Image = Global.RENDAVIA.My.Resources.Resources._2101閉じる24
        Me.T下ヘルプ3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T下ヘルプ3.Name = "T下ヘルプ3"
        Me.T下ヘルプ3.Text = "閉じる"
        Me.Pチェックパネル.Controls.Add(Me.Panel9)
        Me.Pチェックパネル.Controls.Add(Me.Pテスト)
        Me.Pチェックパネル.Controls.Add(Me.Panel3)
        Me.Pチェックパネル.Controls.Add(Me.Panel2)
        Me.Pチェックパネル.Controls.Add(Me.Panel1)
        Me.Pチェックパネル.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pチェックパネル.Location = New System.Drawing.Point(0, 537)
        Me.Pチェックパネル.Name = "Pチェックパネル"
        Me.Pチェックパネル.Size = New System.Drawing.Size(984, 24)
        Me.Pチェックパネル.TabIndex = 18
        Me.Panel1.Controls.Add(Me.Ch呼出)
        Me.Panel1.Controls.Add(Me.Lタイトル1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(280, 24)
        Me.Panel1.TabIndex = 19
        Me.Lタイトル1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lタイトル1.Location = New System.Drawing.Point(0, 0)
        Me.Lタイトル1.Name = "Lタイトル1"
        Me.Lタイトル1.Size = New System.Drawing.Size(40, 24)
        Me.Lタイトル1.TabIndex = 20
        Me.Lタイトル1.Text = "呼出"
        Me.Lタイトル1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch呼出.AutoCheck = False
        Me.Ch呼出.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ch呼出.Location = New System.Drawing.Point(40, 0)
        Me.Ch呼出.Name = "Ch呼出"
        Me.Ch呼出.Size = New System.Drawing.Size(240, 24)
        Me.Ch呼出.TabIndex = 21
        Me.Ch呼出.Text = "呼出ホットキーを有効にする"
        Me.Ch呼出.UseVisualStyleBackColor = True
        Me.Panel2.Controls.Add(Me.Ch判定自動最小化)
        Me.Panel2.Controls.Add(Me.Lタイトル2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(280, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 24)
        Me.Panel2.TabIndex = 22
        Me.Lタイトル2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lタイトル2.Location = New System.Drawing.Point(0, 0)
        Me.Lタイトル2.Name = "Lタイトル2"
        Me.Lタイトル2.Size = New System.Drawing.Size(50, 24)
        Me.Lタイトル2.TabIndex = 23
        Me.Lタイトル2.Text = "最小化"
        Me.Lタイトル2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch判定自動最小化.AutoCheck = False
        Me.Ch判定自動最小化.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ch判定自動最小化.Location = New System.Drawing.Point(50, 0)
        Me.Ch判定自動最小化.Name = "Ch判定自動最小化"
        Me.Ch判定自動最小化.Size = New System.Drawing.Size(170, 24)
        Me.Ch判定自動最小化.TabIndex = 24
        Me.Ch判定自動最小化.Text = "クリック後に自動で最小化"
        Me.Ch判定自動最小化.UseVisualStyleBackColor = True
        Me.Panel3.Controls.Add(Me.Chデスクリンク)
        Me.Panel3.Controls.Add(Me.Lタイトル3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(500, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(240, 24)
        Me.Panel3.TabIndex = 25
        Me.Lタイトル3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Lタイトル3.Location = New System.Drawing.Point(0, 0)
        Me.Lタイトル3.Name = "Lタイトル3"
        Me.Lタイトル3.Size = New System.Drawing.Size(70, 24)
        Me.Lタイトル3.TabIndex = 26
        Me.Lタイトル3.Text = "デスクトップ"
        Me.Lタイトル3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chデスクリンク.AutoCheck = False
        Me.Chデスクリンク.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chデスクリンク.Location = New System.Drawing.Point(70, 0)
        Me.Chデスクリンク.Name = "Chデスクリンク"
        Me.Chデスクリンク.Size = New System.Drawing.Size(170, 24)
        Me.Chデスクリンク.TabIndex = 27
        Me.Chデスクリンク.Text = "デスクトップにリンクを作る"
        Me.Chデスクリンク.UseVisualStyleBackColor = True
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(740, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(224, 24)
        Me.Panel9.TabIndex = 28
        Me.Pテスト.Dock = System.Windows.Forms.DockStyle.Right
        Me.Pテスト.Location = New System.Drawing.Point(964, 0)
        Me.Pテスト.Name = "Pテスト"
        Me.Pテスト.Size = New System.Drawing.Size(20, 24)
        Me.Pテスト.TabIndex = 29
        Me.Pテスト.Visible = False
        Me.ILメルアド.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILメルアド.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILメルアド.TransparentColor = System.Drawing.Color.Transparent
        Me.ILメルアド.Images.Add("フォルダアイコン14", Global.RENDAVIA.My.Resources.Resources.フォルダアイコン14)
        Me.ILメルアド.Images.Add("アドレスアイコン", Global.RENDAVIA.My.Resources.Resources.アドレスアイコン)
        Me.ILメルアド.Images.Add("目をつむる", Global.RENDAVIA.My.Resources.Resources._202109目をつむる2021)
        Me.CMSメルアドグループ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBグルボ1, Me.TBグルボ3, Me.ToolStripSeparator25, Me.新しい文字列を追加ToolStripMenuItem1, Me.新しいグループを新規作成ToolStripMenuItem, Me.ToolStripSeparator39, Me.TSいつも展開, Me.色のテーマの変更ToolStripMenuItem, Me.ToolStripSeparator10, Me.グループをファイルから読込保存ToolStripMenuItem, Me.アドレスグループをテキストで表示ToolStripMenuItem1, Me.TBグルボ2})
        Me.CMSメルアドグループ.Name = "CMSメルアドグループ"
        Me.TBグルボ1.Name = "TBグルボ1"
        Me.TBグルボ1.ReadOnly = True
        Me.TBグルボ1.Size = New System.Drawing.Size(200, 23)
        Me.TBグルボ3.Enabled = False
        Me.TBグルボ3.Name = "TBグルボ3"
        Me.TBグルボ3.Text = "グループ名の変更は上の名前をクリック"
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.新しい文字列を追加ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピペ文字列を追加するToolStripMenuItem, Me.コピペ文字列を一括追加ToolStripMenuItem})
        Me.新しい文字列を追加ToolStripMenuItem1.Name = "新しい文字列を追加ToolStripMenuItem1"
        Me.新しい文字列を追加ToolStripMenuItem1.Text = "新しい文字列を追加"
        Me.コピペ文字列を追加するToolStripMenuItem.Name = "コピペ文字列を追加するToolStripMenuItem"
        Me.コピペ文字列を追加するToolStripMenuItem.Text = "コピペ文字列を追加する"
        Me.コピペ文字列を一括追加ToolStripMenuItem.Name = "コピペ文字列を一括追加ToolStripMenuItem"
        Me.コピペ文字列を一括追加ToolStripMenuItem.Text = "コピペ文字列を一括追加"
        Me.新しいグループを新規作成ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.メルアドグループを追加ToolStripMenuItem, Me.グル０プの一括追加ToolStripMenuItem, Me.アドレスグループを一括追加ToolStripMenuItem})
        Me.新しいグループを新規作成ToolStripMenuItem.Name = "新しいグループを新規作成ToolStripMenuItem"
        Me.新しいグループを新規作成ToolStripMenuItem.Text = "新しいグループを新規作成"
        Me.メルアドグループを追加ToolStripMenuItem.Name = "メルアドグループを追加ToolStripMenuItem"
        Me.メルアドグループを追加ToolStripMenuItem.Text = "メルアドグループを追加"
        Me.グル０プの一括追加ToolStripMenuItem.Name = "グル０プの一括追加ToolStripMenuItem"
        Me.グル０プの一括追加ToolStripMenuItem.Text = "グループの一括追加"
        Me.アドレスグループを一括追加ToolStripMenuItem.Name = "アドレスグループを一括追加ToolStripMenuItem"
        Me.アドレスグループを一括追加ToolStripMenuItem.Text = "アドレスグループを一括追加"
        Me.アドレスグループを一括追加ToolStripMenuItem.Visible = False
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.TSいつも展開.Image = Global.RENDAVIA.My.Resources.Resources.いつも展開
        Me.TSいつも展開.Name = "TSいつも展開"
        Me.TSいつも展開.Text = "いつも展開"
        Me.色のテーマの変更ToolStripMenuItem.Name = "色のテーマの変更ToolStripMenuItem"
        Me.色のテーマの変更ToolStripMenuItem.Text = "色のテーマの変更"
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.グループをファイルから読込保存ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.アドレスグループを外部ファイルから読み込みToolStripMenuItem, Me.アドレスグループを外部ファイルに保存ToolStripMenuItem})
        Me.グループをファイルから読込保存ToolStripMenuItem.Name = "グループをファイルから読込保存ToolStripMenuItem"
        Me.グループをファイルから読込保存ToolStripMenuItem.Text = "グループをファイルから読込・保存"
        Me.アドレスグループを外部ファイルから読み込みToolStripMenuItem.Name = "アドレスグループを外部ファイルから読み込みToolStripMenuItem"
        Me.アドレスグループを外部ファイルから読み込みToolStripMenuItem.Text = "アドレスグループを外部ファイルから読み込み"
        Me.アドレスグループを外部ファイルに保存ToolStripMenuItem.Name = "アドレスグループを外部ファイルに保存ToolStripMenuItem"
        Me.アドレスグループを外部ファイルに保存ToolStripMenuItem.Text = "アドレスグループを外部ファイルに保存"
        Me.アドレスグループをテキストで表示ToolStripMenuItem1.Name = "アドレスグループをテキストで表示ToolStripMenuItem1"
        Me.アドレスグループをテキストで表示ToolStripMenuItem1.Text = "アドレスグループをテキストで表示"
        Me.TBグルボ2.Image = Global.RENDAVIA.My.Resources.Resources.削除
        Me.TBグルボ2.Name = "TBグルボ2"
        Me.TBグルボ2.Text = "グループを削除"
        Me.CMSメルアドノード.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripSeparator26, Me.ホットキーの登録ToolStripMenuItem, Me.テーマの変更ToolStripMenuItem, Me.ToolStripSeparator27, Me.ToolStripMenuItem6})
        Me.CMSメルアドノード.Name = "CMSメルアドノード"
        Me.ToolStripMenuItem3.Image = Global.RENDAVIA.My.Resources.Resources._202109編集2021
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "編集"
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ホットキーの登録ToolStripMenuItem.Name = "ホットキーの登録ToolStripMenuItem"
        Me.ホットキーの登録ToolStripMenuItem.Text = "ホットキーの登録"
        Me.テーマの変更ToolStripMenuItem.Name = "テーマの変更ToolStripMenuItem"
        Me.テーマの変更ToolStripMenuItem.Text = "テーマの変更"
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripMenuItem6.Image = Global.RENDAVIA.My.Resources.Resources.削除
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Text = "削除"
        Me.CMS窓タイトル右クリック.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新しいリンクを追加ToolStripMenuItem, Me.ToolStripSeparator30, Me.TBアイコン1, Me.TBアイコン2, Me.TBアイコン3, Me.たて２列にするToolStripMenuItem, Me.ToolStripSeparator5, Me.色のテーマToolStripMenuItem, Me.フォントグループ名ToolStripMenuItem, Me.ToolStripSeparator38, Me.ToolStripMenuItem4, Me.ToolStripSeparator40})
        Me.CMS窓タイトル右クリック.Name = "CMS窓タイトル右クリック"
        Me.新しいリンクを追加ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.フォルダやファイルのショートカットを追加ToolStripMenuItem, Me.ToolStripSeparator36, Me.フォルダのアドレスを指定して登録ToolStripMenuItem, Me.ホームページのアドレスを追加ToolStripMenuItem1})
        Me.新しいリンクを追加ToolStripMenuItem.Name = "新しいリンクを追加ToolStripMenuItem"
        Me.新しいリンクを追加ToolStripMenuItem.Text = "新しいリンクを追加"
        Me.フォルダやファイルのショートカットを追加ToolStripMenuItem.Name = "フォルダやファイルのショートカットを追加ToolStripMenuItem"
        Me.フォルダやファイルのショートカットを追加ToolStripMenuItem.Text = "フォルダやファイルのショートカットを追加"
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.フォルダのアドレスを指定して登録ToolStripMenuItem.Name = "フォルダのアドレスを指定して登録ToolStripMenuItem"
        Me.フォルダのアドレスを指定して登録ToolStripMenuItem.Text = "フォルダのアドレスを指定して登録"
        Me.ホームページのアドレスを追加ToolStripMenuItem1.Name = "ホームページのアドレスを追加ToolStripMenuItem1"
        Me.ホームページのアドレスを追加ToolStripMenuItem1.Text = "ホームページのアドレスを追加"
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.TBアイコン1.Image = Global.RENDAVIA.My.Resources.Resources.アイコン表示リスト
        Me.TBアイコン1.Name = "TBアイコン1"
        Me.TBアイコン1.Text = "リスト表示"
        Me.TBアイコン2.Image = Global.RENDAVIA.My.Resources.Resources.アイコン表示並べ
        Me.TBアイコン2.Name = "TBアイコン2"
        Me.TBアイコン2.Text = "２列表示"
        Me.TBアイコン3.Image = Global.RENDAVIA.My.Resources.Resources.アイコン表示ボタン
        Me.TBアイコン3.Name = "TBアイコン3"
        Me.TBアイコン3.Text = "３列表示"
        Me.たて２列にするToolStripMenuItem.Name = "たて２列にするToolStripMenuItem"
        Me.たて２列にするToolStripMenuItem.Text = "たて２列にする"
        Me.たて２列にするToolStripMenuItem.Visible = False
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.色のテーマToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._009パレット
        Me.色のテーマToolStripMenuItem.Name = "色のテーマToolStripMenuItem"
        Me.色のテーマToolStripMenuItem.Text = "色のテーマ"
        Me.フォントグループ名ToolStripMenuItem.Name = "フォントグループ名ToolStripMenuItem"
        Me.フォントグループ名ToolStripMenuItem.Text = "フォント（グループ名）"
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripMenuItem4.Image = Global.RENDAVIA.My.Resources.Resources.削除
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "このパネルを削除"
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.CMSラベル右クリック.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSラベル右クリタイトル, Me.ToolStripSeparator41, Me.親フォルダを開くToolStripMenuItem, Me.パスをクリップボードにコピーToolStripMenuItem, Me.TSMコピーを開く, Me.コピーしてから開くToolStripMenuItem, Me.ToolStripSeparator42, Me.ホットキーに登録ToolStripMenuItem, Me.ToolStripMenuItem9, Me.ToolStripSeparator44, Me.削除ToolStripMenuItem})
        Me.CMSラベル右クリック.Name = "CMSラベル右クリック"
        Me.CMSラベル右クリタイトル.Name = "CMSラベル右クリタイトル"
        Me.CMSラベル右クリタイトル.ReadOnly = True
        Me.CMSラベル右クリタイトル.Size = New System.Drawing.Size(200, 23)
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.親フォルダを開くToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources._2011_上のフォルダ
        Me.親フォルダを開くToolStripMenuItem.Name = "親フォルダを開くToolStripMenuItem"
        Me.親フォルダを開くToolStripMenuItem.Text = "親フォルダを開く"
        Me.パスをクリップボードにコピーToolStripMenuItem.Name = "パスをクリップボードにコピーToolStripMenuItem"
        Me.パスをクリップボードにコピーToolStripMenuItem.Text = "パスをクリップボードにコピー"
        Me.TSMコピーを開く.Name = "TSMコピーを開く"
        Me.TSMコピーを開く.Text = "コピーを開く"
        Me.コピーしてから開くToolStripMenuItem.Name = "コピーしてから開くToolStripMenuItem"
        Me.コピーしてから開くToolStripMenuItem.Text = "コピーしてから開く"
        Me.コピーしてから開くToolStripMenuItem.Visible = False
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ホットキーに登録ToolStripMenuItem.Name = "ホットキーに登録ToolStripMenuItem"
        Me.ホットキーに登録ToolStripMenuItem.Text = "ホットキーに登録"
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Text = "色のテーマ"
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.削除ToolStripMenuItem.Image = Global.RENDAVIA.My.Resources.Resources.削除
        Me.削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        Me.削除ToolStripMenuItem.Text = "削除"
        Me.CMS右クリコピグル.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripSeparator48, Me.TB１幅, Me.TB２幅, Me.TB３幅, Me.ToolStripSeparator24, Me.ToolStripMenuItem20, Me.ToolStripSeparator50, Me.アドレスグループをテキストで表示ToolStripMenuItem, Me.ToolStripSeparator6, Me.ToolStripMenuItem5, Me.ToolStripSeparator52, Me.ToolStripMenuItem26})
        Me.CMS右クリコピグル.Name = "CMS右クリコピグル"
        Me.ToolStripMenuItem12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13, Me.ToolStripMenuItem14})
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Text = "新しい文字列を追加"
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Text = "コピペ文字列を追加"
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Text = "コピペ文字列を一括追加"
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.TB１幅.Image = Global.RENDAVIA.My.Resources.Resources._2012幅ぴったり小１
        Me.TB１幅.Name = "TB１幅"
        Me.TB１幅.Text = "幅１倍"
        Me.TB２幅.Image = Global.RENDAVIA.My.Resources.Resources._2012幅ぴったり小２
        Me.TB２幅.Name = "TB２幅"
        Me.TB２幅.Text = "幅２倍"
        Me.TB３幅.Image = Global.RENDAVIA.My.Resources.Resources._2012幅ぴったり小３
        Me.TB３幅.Name = "TB３幅"
        Me.TB３幅.Text = "幅３倍"
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Text = "色のテーマ"
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        Me.アドレスグループをテキストで表示ToolStripMenuItem.Name = "アドレスグループをテキストで表示ToolStripMenuItem"
        Me.アドレスグループをテキストで表示ToolStripMenuItem.Text = "アドレスグループをテキストで表示"
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem8})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "ファイルから読込・保存"
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Text = "ファイルから読み込み"
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Text = "ファイルに保存"
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripMenuItem26.Image = Global.RENDAVIA.My.Resources.Resources.削除
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Text = "このパネルを削除"
        Me.CMS右クリコピペ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem27, Me.ToolStripSeparator53, Me.ToolStripMenuItem28, Me.ToolStripMenuItem29, Me.ToolStripSeparator55, Me.ToolStripMenuItem31})
        Me.CMS右クリコピペ.Name = "CMS右クリコピペ"
        Me.ToolStripMenuItem27.Image = Global.RENDAVIA.My.Resources.Resources._202109編集2021
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Text = "編集"
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Text = "ホットキーに登録"
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Text = "色のテーマ"
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        Me.ToolStripMenuItem31.Image = Global.RENDAVIA.My.Resources.Resources.削除
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Text = "削除"
        Me.CMS右クリコピペトップ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピペパネル追加enuItem19, Me.ToolStripSeparator57, Me.ToolStripMenuItem25, Me.ToolStripSeparator49, Me.既定のグループを追加ToolStripMenuItem})
        Me.CMS右クリコピペトップ.Name = "CMS右クリコピペトップ"
        Me.コピペパネル追加enuItem19.Image = Global.RENDAVIA.My.Resources.Resources._202109パネル追加2021
        Me.コピペパネル追加enuItem19.Name = "コピペパネル追加enuItem19"
        Me.コピペパネル追加enuItem19.Text = "コピペパネル追加"
        Me.ToolStripSeparator57.Name = "ToolStripSeparator57"
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Text = "色のテーマ"
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.既定のグループを追加ToolStripMenuItem.Name = "既定のグループを追加ToolStripMenuItem"
        Me.既定のグループを追加ToolStripMenuItem.Text = "既定のグループを追加"
        Me.CMS呼び出しキー.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM呼び出しキー, Me.ToolStripSeparator17, Me.ホットキーリセットToolStripMenuItem})
        Me.CMS呼び出しキー.Name = "CMS呼び出しキー"
        Me.TSM呼び出しキー.Name = "TSM呼び出しキー"
        Me.TSM呼び出しキー.Text = "呼び出しキーを登録"
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ホットキーリセットToolStripMenuItem.Name = "ホットキーリセットToolStripMenuItem"
        Me.ホットキーリセットToolStripMenuItem.Text = "ホットキーリセット"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.特大Pメイン)
        Me.Controls.Add(Me.TS下)
        Me.Controls.Add(Me.Pチェックパネル)
        Me.Controls.Add(Me.TSパソコンバー)
        Me.Controls.Add(Me.大Pアドレスバー)
        Me.Controls.Add(Me.TS上)
        Me.Name = "SCATMAIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "RENDAVIA"
        Me.CMS呼び出しキー.ResumeLayout(False)
        Me.CMS右クリコピペトップ.ResumeLayout(False)
        Me.CMS右クリコピペ.ResumeLayout(False)
        Me.CMS右クリコピグル.ResumeLayout(False)
        Me.CMSラベル右クリック.ResumeLayout(False)
        Me.CMS窓タイトル右クリック.ResumeLayout(False)
        Me.CMSメルアドノード.ResumeLayout(False)
        Me.CMSメルアドグループ.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Pチェックパネル.ResumeLayout(False)
        Me.TS下.ResumeLayout(False)
        Me.TS下.PerformLayout()
        Me.TS下コピペ.ResumeLayout(False)
        Me.TS下コピペ.PerformLayout()
        Me.P矢上.ResumeLayout(False)
        Me.Sコンテナ上下.Panel1.ResumeLayout(False)
        Me.Sコンテナ上下.Panel2.ResumeLayout(False)
        Me.Sコンテナ上下.Panel2.PerformLayout()
        CType(Me.Sコンテナ上下, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Sコンテナ上下.ResumeLayout(False)
        Me.P矢右.ResumeLayout(False)
        Me.P定形文字タイトル.ResumeLayout(False)
        Me.大P定形文字.ResumeLayout(False)
        Me.Sコンテナ左右.Panel1.ResumeLayout(False)
        Me.Sコンテナ左右.Panel2.ResumeLayout(False)
        CType(Me.Sコンテナ左右, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Sコンテナ左右.ResumeLayout(False)
        Me.特大Pメイン.ResumeLayout(False)
        Me.TSパソコンバー.ResumeLayout(False)
        Me.TSパソコンバー.PerformLayout()
        Me.大Pアドレスバー.ResumeLayout(False)
        Me.大Pアドレスバー.PerformLayout()
        Me.TS上.ResumeLayout(False)
        Me.TS上.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
