Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RENDAVIA.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property _002Help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002Help", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _002保存() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002保存", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _002新規() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002新規", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _002開く() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_002開く", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _004カラフル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_004カラフル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _007migi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_007migi", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _009パレット() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_009パレット", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _013文字サイズ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_013文字サイズ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2011_上のフォルダ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_上のフォルダ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2011_戻る() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_戻る", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2011_時計() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_時計", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2011_更新() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_更新", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2011_更新大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_更新大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2011_進む() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011_進む", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2011プラス() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2011プラス", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012WINカラー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012WINカラー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012いっぱい３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012いっぱい３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012タイトルボタン閉じる() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012タイトルボタン閉じる", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012たたむ２小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012たたむ２小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012ヒント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ヒント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012フォルダ移動中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012フォルダ移動中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012ヘルプバー呼出() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012ヘルプバー呼出", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012印刷中() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012印刷中", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012幅ぴったり小１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012幅ぴったり小１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012幅ぴったり小２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012幅ぴったり小２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012幅ぴったり小３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012幅ぴったり小３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012設定大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012設定大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2012設定小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2012設定小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109CPUのフリーアイコン4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109CPUのフリーアイコン4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109PCアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109PCアイコン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109PCディスプレイのアイコン素材_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109PCディスプレイのアイコン素材_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109test() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109test", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109win1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109win1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109win2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109win2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109win3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109win3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109win4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109win4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109アドレス20211() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109アドレス20211", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109アドレス20212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109アドレス20212", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109アドレス20213() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109アドレス20213", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109インターネットのアイコン3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109インターネットのアイコン3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109カレンダーのフリーアイコン21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109カレンダーのフリーアイコン21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109キーボードのフリーアイコン3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109キーボードのフリーアイコン3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109キーボードのフリーアイコン3__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109キーボードのフリーアイコン3__2_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109コピペ20212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109コピペ20212", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109コピペ44__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109コピペ44__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109コピペ45() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109コピペ45", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109ゴミ箱のアイコン素材__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109ゴミ箱のアイコン素材__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109ショートカット2021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109ショートカット2021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109シンプルな書類ファイル__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109シンプルな書類ファイル__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109スキャン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109スキャン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109チームアイコン3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109チームアイコン3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109チェック20212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109チェック20212", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109データベースアイコン1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109データベースアイコン1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109テーマ20211() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109テーマ20211", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109テーマ20212() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109テーマ20212", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109ノート追加2021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109ノート追加2021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109パネル20211() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109パネル20211", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109パネル追加2021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109パネル追加2021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109フォルダアイコン12__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109フォルダアイコン12__2_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109フォルダアイコン12__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109フォルダアイコン12__3_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109プラス2021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109プラス2021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109ボタンkey2021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109ボタンkey2021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109共有矢印() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109共有矢印", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109共有矢印__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109共有矢印__3_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109初心者マークのアイコン素材__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109初心者マークのアイコン素材__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109初心者マークのアイコン素材__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109初心者マークのアイコン素材__3_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109日付文字列() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109日付文字列", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109日付文字列小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109日付文字列小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109時間経過のアイコン_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109時間経過のアイコン_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109更新ボタン__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109更新ボタン__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109注意マークのフリーアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109注意マークのフリーアイコン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109注意マークのフリーアイコン__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109注意マークのフリーアイコン__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109無料のダウンロードのアイコン素材__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109無料のダウンロードのアイコン素材__2_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109白パネル2021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109白パネル2021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109白矢印2021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109白矢印2021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109目をつむる2021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109目をつむる2021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109矢印アイコ右2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109矢印アイコ右2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109編集2021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109編集2021", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _202109編集6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_202109編集6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2101WINカラー小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101WINカラー小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2101winで24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101winで24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2101コピペコメント() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペコメント", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2101コピペタイトル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101コピペタイトル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2101ヘルプバー上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバー上", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2101ヘルプバー下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101ヘルプバー下", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2101編集バー24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101編集バー24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2101閉じる24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_2101閉じる24", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _488() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_488", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _5491() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_5491", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコンPC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコンPC", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコンUSB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコンUSB", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコンダウン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコンダウン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコンディスク() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコンディスク", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコンデスク() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコンデスク", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコンドキュ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコンドキュ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコンネットワーク() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコンネットワーク", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコンネットワークドライブ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコンネットワークドライブ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコンフォルダ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコンフォルダ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコン写真() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコン写真", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコン動画() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコン動画", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコン最近() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコン最近", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _アイコン音楽() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_アイコン音楽", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _説明書() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_説明書", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property main() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("main", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property PDF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PDF", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PrintHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PrintHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WebInsertHyperlinkHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WebInsertHyperlinkHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property アイコン小() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン小", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property アイコン表示ボタン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン表示ボタン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property アイコン表示リスト() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン表示リスト", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property アイコン表示並べ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アイコン表示並べ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property あかだま() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("あかだま", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property アップロード() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アップロード", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property アドレスアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アドレスアイコン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property アドレス帳のアイコン素材() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アドレス帳のアイコン素材", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property アドレス帳のアイコン素材__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("アドレス帳のアイコン素材__3_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property いつも展開() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("いつも展開", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property キーボ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("キーボ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property くろだま() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("くろだま", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ショートカットマーク() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ショートカットマーク", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ショートカットマーク大() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ショートカットマーク大", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property タスクビュー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("タスクビュー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property トリミング細アイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("トリミング細アイコン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property トリミング細アイコン__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("トリミング細アイコン__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property トリミング細アイコン__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("トリミング細アイコン__2_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property トリミング細アイコン__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("トリミング細アイコン__3_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ハテナの白抜きアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ハテナの白抜きアイコン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ハテナの白抜きアイコン__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ハテナの白抜きアイコン__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ファイルアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ファイルアイコン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダ10ピンク() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ10ピンク", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダ1白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ1白", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダ2グレー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ2グレー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダ3黒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ3黒", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダ4黄色() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ4黄色", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダ5黄緑() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ5黄緑", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダ6緑() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ6緑", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダ7青() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ7青", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダ8水() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ8水", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダ9赤() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダ9赤", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダアイコン14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダアイコン14", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダアイコン14__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダアイコン14__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダアイコン14__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダアイコン14__2_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダアイコン14__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダアイコン14__3_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property フォルダカット() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("フォルダカット", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ブラウザアイコン_IE_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ブラウザアイコン_IE_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property プリンターの無料アイコン3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("プリンターの無料アイコン3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メインアイコン() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メインアイコン", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メニュー３白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メニュー３白", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メニュー３黒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メニュー３黒", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メニュー４白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メニュー４白", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メニュー４黒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メニュー４黒", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メニュー５白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メニュー５白", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メニュー５黒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メニュー５黒", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メニューボタン小白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メニューボタン小白", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メニューボタン小黒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メニューボタン小黒", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メニューボタン白フル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メニューボタン白フル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property メニューボタン黒フル() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("メニューボタン黒フル", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property よく使う文字() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("よく使う文字", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 個人情報ファイル3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("個人情報ファイル3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 個人情報ファイル3__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("個人情報ファイル3__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 個人情報ファイル3__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("個人情報ファイル3__2_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 個人情報ファイル3__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("個人情報ファイル3__3_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 写真帳_白() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("写真帳_白", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 削除() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("削除", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 展開() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("展開", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 履歴書アイコン6__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("履歴書アイコン6__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 画像50音セット１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("画像50音セット１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 画像50音セット２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("画像50音セット２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 画面024_05時15分51秒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("画面024_05時15分51秒", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 画面026_06時33分54秒() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("画面026_06時33分54秒", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白パソコン48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白パソコン48", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白プラス() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白プラス", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白時計最近() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白時計最近", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白画面のアイコン素材() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白画面のアイコン素材", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白矢印ボタン右3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白矢印ボタン右3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白矢印ボタン右４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白矢印ボタン右４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白矢印ボタン左6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白矢印ボタン左6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 白透明日付文字() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("白透明日付文字", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 矢上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("矢上", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 矢下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("矢下", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 矢印アイコン上4__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("矢印アイコン上4__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 矢印ボタン右スイッチ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("矢印ボタン右スイッチ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 矢右() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("矢右", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 矢左() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("矢左", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 縮小３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("縮小３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 色_文字() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("色_文字", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 色_背景() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("色_背景", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 読込エラー() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("読込エラー", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 透過日付() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("透過日付", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
