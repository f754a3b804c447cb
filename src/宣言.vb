Option Strict On
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Module-wide shared state and helpers: the root settings object モジュ親父, standard folder paths,
''' fonts, cursors and colours, plus hot key registration and settings persistence. パスノンシリ更新 must
''' run first, because it fills the folder paths and モジュ設定保存先パス. 設定読込_デフォルト then loads or creates
''' モジュ親父 from that path, and the hot key and save routines read モジュ親父 after that. Hot key
''' registration shows a kind dialog and then a key dialog, and passes the chosen key to the
''' matching method on モジュ親父.登録ホットキー. Global kinds only take effect after the app restarts.
''' </summary>
Module 宣言
    ''' <summary>
    ''' Root of everything that is persisted. 設定読込_デフォルト replaces it as a whole, and 設定保存_デフォルト
    ''' writes it out.
    ''' </summary>
    Friend モジュ親父 As 要素シリアル
    Friend モジュ初期列数 As Integer = 5
    Friend モジュ初期行数 As Integer = 3
    ''' <summary>
    ''' Joined to the app folder under Documents by パス_設定ファイル_マイドキュ内 to build モジュ設定保存先パス.
    ''' </summary>
    Friend モジュ設定ファイル名 As String = "デフォルト保存先135.scu"
    Friend モジュファイル名データ As String = "デフォルト保存先135.scd"
    ''' <summary>
    ''' Stays unset until パスノンシリ更新 runs, so loading, saving and deleting the settings file all
    ''' depend on that call coming first.
    ''' </summary>
    Friend モジュ設定保存先パス As String '二つに分けた
    Friend モジュ_パスデスクトップ As String
    Friend モジュ_パスドキュメント As String
    Friend モジュ_パスピクチャ As String
    Friend モジュ_パスダウンロード As String
    Friend モジュ_パスビデオ As String
    Friend モジュ_パスミュージック As String
    Friend モジュ_パススタートアップ As String
    Friend モジュ_パススタートメニュー As String
    Friend モジュ_パスユーザールート As String
    Friend アプリフォルダ名 As String = "よく使うフォルダ_RENDAVIA"
    Friend モジュソフト名 As String = "よく使うフォルダ。一発リンクパネル。RENDAVIA。。。"

    Friend 拡張子_コピペ文字列 As String = ".scc"
    Friend 拡張子_アドレス帳 As String = ".sca"
    Friend 拡張子_リンク As String = ".scs"
    Friend 拡張子_パネル As String = ".scu"

    Friend モジュショートカットパス名 As String = "_SCUTショートカット"
    Friend モジュ今日の親フォルダ名 As String = "_●今日の作業フォルダ"

    Friend モジュフォント標準小 As Font
    Friend モジュフォント標準中 As Font
    Friend モジュフォント標準大 As Font
    ''' <summary>
    ''' The measuring bitmap and its Graphics are created in パスノンシリ更新, and each call to it creates a
    ''' new pair.
    ''' </summary>
    Friend 計測用BMP As Bitmap
    Friend 計測用g As Graphics
    Friend ドロップパネル高 As Integer = 24
    Friend タイトル初期値 As String = ""

    Friend モジュフォント5 As New Font("MS UIゴシック", 5)
    Friend モジュフォント6 As New Font("MS UIゴシック", 6)
    Friend モジュフォント7 As New Font("MS UIゴシック", 7)
    Friend モジュフォント8 As New Font("MS UIゴシック", 8)
    Friend モジュフォント9 As New Font("MS UIゴシック", 9)
    Friend モジュフォント10 As New Font("MS UIゴシック", 10)
    Friend モジュフォント11 As New Font("MS UIゴシック", 11)
    Friend モジュフォント12 As New Font("MS UIゴシック", 12)
    Friend モジュフォント14 As New Font("MS UIゴシック", 14)
    Friend モジュフォント17 As New Font("MS UIゴシック", 17)
    Friend モジュフォント21 As New Font("MS UIゴシック", 21)

    Friend モジュフォント太字5 As New Font("Meiryo UI", 5, FontStyle.Bold)
    Friend モジュフォント太字6 As New Font("Meiryo UI", 6, FontStyle.Bold)
    Friend モジュフォント太字7 As New Font("Meiryo UI", 7, FontStyle.Bold)
    Friend モジュフォント太字8 As New Font("Meiryo UI", 8, FontStyle.Bold)
    Friend モジュフォント太字9 As New Font("Meiryo UI", 9, FontStyle.Bold)
    Friend モジュフォント太字10 As New Font("Meiryo UI", 10, FontStyle.Bold)
    Friend モジュフォント太字11 As New Font("Meiryo UI", 11, FontStyle.Bold)
    Friend モジュフォント太字12 As New Font("Meiryo UI", 12, FontStyle.Bold)
    Friend モジュフォント太字14 As New Font("Meiryo UI", 14, FontStyle.Bold)
    Friend モジュフォント太字17 As New Font("Meiryo UI", 17, FontStyle.Bold)
    Friend モジュフォント太字21 As New Font("Meiryo UI", 21, FontStyle.Bold)

    Friend モジュカーソル普通 As Cursor = Cursors.Default
    Friend モジュカーソルハンド As Cursor = Cursors.Hand
    Friend モジュカーソル移動 As Cursor = Cursors.SizeAll
    Friend モジュアクセント色 As Color = Color.Teal
    Friend モジュドラッグオーバー色 As Color = Color.Pink
    Friend モジュ色ラベル背景 As Color = Color.White
    Friend モジュドロップ文字列窓 As String = "窓ドラッグドロップ"
    Friend モジュドロップ文字列ラベル As String = "ラベルドラッグドロップ"
    Friend 計測用sf As New StringFormat()
    Friend モジュ日本 As New CultureInfo("ja-JP")
    Friend モジュランダム As New Random
#Region "ホットキー登録関連"
    'デフォルトは都度 Second or Third
    Friend Sub 宣言コマンドホットボタン登録既定文字列(ByVal 既定文字列 As String)
        宣言コマンドホットボタン登録共通(既定文字列, 100, False)
    End Sub

    ''' <summary>
    ''' Passes the ID with an offset of 0, whereas 宣言コマンドホットボタン登録既定文字列 passes 100; the offset is
    ''' added to the chosen kind before it reaches キー選択.セット種別.
    ''' </summary>
    Friend Sub コマンドホットボタン登録指定ID(ByVal 引ID As Integer)
        宣言コマンドホットボタン登録共通(CStr(引ID), 0, False)
    End Sub

    ''' <summary>
    ''' Registers a fixed global key bound to the string "502": 1 → Q through the グコ method, while
    ''' 2, 3 and 4 → A, X and Z through the グロ method. Any other number registers nothing, but the
    ''' restart messages still appear.
    ''' </summary>
    Public Sub コマンド呼び出しホットキーセット(指定番号 As Integer)
        Dim 戻り文字列 As String = ""
        Select Case 指定番号
            Case 1
                戻り文字列 = モジュ親父.登録ホットキー.判定セットグコ文字列(Keys.Q, CStr(502))
            Case 2
                戻り文字列 = モジュ親父.登録ホットキー.判定セットグロ文字列(Keys.A, CStr(502))
            Case 3
                戻り文字列 = モジュ親父.登録ホットキー.判定セットグロ文字列(Keys.X, CStr(502))
            Case 4
                戻り文字列 = モジュ親父.登録ホットキー.判定セットグロ文字列(Keys.Z, CStr(502))
        End Select
        MsgBox("グローバルホットキーを登録しました" + vbCrLf)
        MsgBox("アプリの再起動後に有効になります" + vbCrLf + "再起動してください。")
    End Sub

    ''' <summary>
    ''' With グローバル指定する False the user picks the kind in a dialog; otherwise the kind is fixed to
    ''' ホットグロー起動. For example, kind 3 from the default-string caller reaches セット種別 as 103, and from
    ''' the ID caller as 3.
    ''' </summary>
    Friend Sub 宣言コマンドホットボタン登録共通(ByVal ID又は規定数字 As String, ByVal 初期値 As Integer, Optional ByVal グローバル指定する As Boolean = False)
        Dim 処理番号 As Integer = 0
        If グローバル指定する = False Then
            Dim 種類選択 As New ホットボタン種類選択フォーム()
            種類選択.ShowDialog()
            ' A result of 0 means no kind was chosen, so nothing is registered.
            If 種類選択.決定ボタン = 0 Then Exit Sub
            処理番号 = 種類選択.決定ボタン
        Else
            処理番号 = イベント種別.ホットグロー起動
        End If

        Dim キー選択 As New キーボードフォーム()
        キー選択.セット種別(処理番号 + 初期値)
        キー選択.ShowDialog()
        If キー選択.決定しました Then
            Dim 文字列 As String
            ' A work number below 100 gets a fresh 12-digit key string (two-digit year through
            ' seconds); otherwise the caller's string is used as is.
            If キー選択.作業番号 < 100 Then
                文字列 = Now.ToString("yyMMddHHmmss") '種類選択の数字と合わせる
            Else
                文字列 = ID又は規定数字
            End If
            Dim 登録結果データ As String = ""
            ' Each hot key kind and its button counterpart share one registration method; a work
            ' number outside these cases registers nothing.
            Select Case キー選択.作業番号
                Case イベント種別.ホットキー起動, イベント種別.ボタン起動
                    登録結果データ = モジュ親父.登録ホットキー.判定セットキー文字列(キー選択.決定キー, 文字列)
                Case イベント種別.ホットキーコピー, イベント種別.ボタンコピー
                    登録結果データ = モジュ親父.登録ホットキー.判定セットキコ文字列(キー選択.決定キー, 文字列)
                Case イベント種別.ホットキーシフト, イベント種別.ボタンシフト
                    登録結果データ = モジュ親父.登録ホットキー.判定セットキシ文字列(キー選択.決定キー, 文字列)
                Case イベント種別.ホットグロー起動, イベント種別.ボタングロー起動
                    登録結果データ = モジュ親父.登録ホットキー.判定セットグロ文字列(キー選択.決定キー, 文字列)
                Case イベント種別.ホットグローコピー, イベント種別.ボタングローコピー
                    登録結果データ = モジュ親父.登録ホットキー.判定セットグコ文字列(キー選択.決定キー, 文字列)
                Case イベント種別.ホットグローシフト, イベント種別.ボタングローシフト
                    登録結果データ = モジュ親父.登録ホットキー.判定セットグシ文字列(キー選択.決定キー, 文字列)
            End Select

            ' Only work numbers below 100 bind the new key string to an item, and CInt throws if
            ' ID又は規定数字 is not numeric.
            If キー選択.作業番号 < 100 Then
                Dim ID As Integer = CInt(ID又は規定数字)
                モジュ親父.指定IDにホットボタンセット(文字列, ID, キー選択.作業番号)
            End If
            ' Global kinds also show a restart notice, because they only take effect after the app
            ' restarts.
            Select Case キー選択.作業番号
                Case イベント種別.ホットキー起動, イベント種別.ホットキーコピー, イベント種別.ホットキーシフト, イベント種別.ボタン起動, イベント種別.ボタンコピー, イベント種別.ボタンシフト
                    MsgBox("ホットキーを登録しました")
                Case イベント種別.ホットグロー起動, イベント種別.ホットグローコピー, イベント種別.ホットグローシフト, イベント種別.ボタングロー起動, イベント種別.ボタングローコピー, イベント種別.ボタングローシフト
                    MsgBox("グローバルホットキーを登録しました" + vbCrLf)
                    MsgBox("アプリの再起動後に有効になります" + vbCrLf + "再起動してください。")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Needs two Yes answers in a row; a No at either prompt leaves all hot keys as they are.
    ''' </summary>
    Friend Sub ホットキークリア()
        If MsgBox("ホットキーを全てクリアしますか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
            If MsgBox("復活できませんがよろしいですか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
            Else : Exit Sub
            End If
        Else : Exit Sub
        End If
        'すべてクリア
        モジュ親父.リセットホットキー()
        モジュ親父.登録ホットキー.登録内容をテキストで表示新()
        ' The flag is saved straight away so that it is still set after the restart the final
        ' message asks for.
        My.Settings.判定ショートカット使う = True
        My.Settings.Save()
        MsgBox("ホットキーをすべてクリアしました。" + vbCrLf + "いったん終了しますので、アプリを再起動してください。")
    End Sub

#End Region


    Friend Sub 設定削除_デフォルト()
        ' Failures are ignored.
        Try
            IO.File.Delete(モジュ設定保存先パス)
        Catch ex As Exception
        End Try
    End Sub

    Friend Sub 設定保存_デフォルト()
        '通常パネル設定＋コピペ＋アドレス＋リンク設定保存
        Dim 保存先Path As String = モジュ設定保存先パス
        ' The value passed to 標準.SaveToBinaryFile is the result of 深コピ, not モジュ親父 itself.
        Dim p As 要素シリアル = 深コピ(Of 要素シリアル)(モジュ親父)
        標準.SaveToBinaryFile(p, 保存先Path)
    End Sub

    Friend Sub 設定読込_デフォルト()
        'パスを読み込み
        Dim 読込ファイル名 As String = モジュ設定保存先パス
        ' On first run there is no file, so a new root object is seeded with the default
        ' copy-paste and address entries and written out at once.
        If 標準.判定存在ファイル(読込ファイル名) = False Then
            'ファイルが、存在しない
            モジュ親父 = New 要素シリアル()
            モジュ親父.コピペグループ.初期設定追加()
            モジュ親父.メルアドグループ.初期設定追加メルアド()
            設定保存_デフォルト()
            Exit Sub
        End If
        '読み込み
        Try
            モジュ親父 = CType(標準.LoadFromBinaryFile(読込ファイル名), 要素シリアル)
            ' An empty load result is replaced by a new root object without the default entries
            ' seeded on first run.
            If IsNothing(モジュ親父) = True Then
                モジュ親父 = New 要素シリアル()
                設定保存_デフォルト()
                Exit Sub
            End If
        Catch ex As Exception
            'エラーになったら
            Dim 仮ファイル名 As String = 標準.今の日時_数字() + System.IO.Path.GetFileName(読込ファイル名)
            Dim 仮ディレクトリ名 As String = System.IO.Path.GetDirectoryName(読込ファイル名)
            Dim 仮パス名 As String = Path.Combine(仮ディレクトリ名, 仮ファイル名)
            System.IO.File.Move(読込ファイル名, 仮パス名)
            モジュ親父 = New 要素シリアル()
            設定保存_デフォルト()
            Exit Sub
        End Try
    End Sub

#Region "共通フォルダパスを取得する"
    ''' <summary>
    ''' Each of the three functions below appends today's work folder name to a base folder that
    ''' パスノンシリ更新 fills in, so they need that call first.
    ''' </summary>
    Friend Function パス取得標準保存先デスク() As String
        Return Path.Combine(モジュ_パスデスクトップ, モジュ今日の親フォルダ名)
    End Function

    Friend Function パス取得標準保存先ドキュ() As String
        Return Path.Combine(モジュ_パスドキュメント, モジュ今日の親フォルダ名)
    End Function

    Friend Function パス取得標準保存先ダウン() As String
        Return Path.Combine(モジュ_パスダウンロード, モジュ今日の親フォルダ名)
    End Function
#End Region

    ''' <summary>
    ''' Sets the small, medium and large standard fonts to sizes 7, 9 and 12, resolves the special
    ''' folders, and ends by setting the settings file path.
    ''' </summary>
    Friend Sub パスノンシリ更新()
        計測用BMP = New Bitmap(1000, 1000)
        計測用g = Graphics.FromImage(計測用BMP)
        モジュフォント標準小 = モジュフォント7
        モジュフォント標準中 = モジュフォント9
        モジュフォント標準大 = モジュフォント12

        ' The Downloads path is built as the user profile path plus "Downloads", not read from a
        ' special folder, and both pass through 標準.文字列パス大文字円付.
        Dim specialFolder As System.Environment.SpecialFolder
        'ピクチャ
        specialFolder = Environment.SpecialFolder.MyPictures
        モジュ_パスピクチャ = System.Environment.GetFolderPath(specialFolder)
        'ビデオ
        specialFolder = Environment.SpecialFolder.MyVideos
        モジュ_パスビデオ = System.Environment.GetFolderPath(specialFolder)
        'ミュージック
        specialFolder = Environment.SpecialFolder.MyMusic
        モジュ_パスミュージック = System.Environment.GetFolderPath(specialFolder)
        'スタートアップ
        specialFolder = Environment.SpecialFolder.Startup
        モジュ_パススタートアップ = System.Environment.GetFolderPath(specialFolder)
        'スタートメニュー
        specialFolder = Environment.SpecialFolder.StartMenu
        モジュ_パススタートメニュー = System.Environment.GetFolderPath(specialFolder)
        'デスクトップ
        specialFolder = Environment.SpecialFolder.DesktopDirectory
        モジュ_パスデスクトップ = System.Environment.GetFolderPath(specialFolder)
        'ドキュメント
        specialFolder = Environment.SpecialFolder.Personal
        モジュ_パスドキュメント = System.Environment.GetFolderPath(specialFolder)

        'ユーザールート
        specialFolder = Environment.SpecialFolder.UserProfile
        モジュ_パスユーザールート = 標準.文字列パス大文字円付(System.Environment.GetFolderPath(specialFolder))

        'ダウンロード
        Dim ダウンロードパス As String = Path.Combine(モジュ_パスユーザールート, "Downloads")
        モジュ_パスダウンロード = 標準.文字列パス大文字円付(ダウンロードパス)

        モジュ設定保存先パス = パス_設定ファイル_マイドキュ内()
    End Sub

    ''' <summary>
    ''' Returns the settings file path: the app folder under Documents combined with モジュ設定ファイル名.
    ''' </summary>
    Friend Function パス_設定ファイル_マイドキュ内() As String
        Dim フォルダパス As String = パス_フォルダ_マイドキュ内アプリ()
        Dim 検索ファイル名 As String = モジュ設定ファイル名
        Return Path.Combine(フォルダパス, 検索ファイル名)
    End Function
    ''' <summary>
    ''' Reads the Documents folder directly, so it does not depend on パスノンシリ更新 having run.
    ''' </summary>
    Friend Function パス_フォルダ_マイドキュ内アプリ() As String
        Dim フォルダパス As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Dim 検索フォルダ名 As String = アプリフォルダ名
        Return Path.Combine(フォルダパス, 検索フォルダ名)
    End Function
    Friend Function パス_自分自信実行ファイル() As String
        Return Assembly.GetExecutingAssembly().Location
    End Function
    ''' <summary>
    ''' Makes sure the path ends with a backslash, so a file name can be appended straight on; for
    ''' example "C:\App" becomes "C:\App\".
    ''' </summary>
    Friend Function パス_自分自信のあるフォルダ円付き() As String
        '自分自信のあるフォルダﾊﾟｽ取得
        Dim 実ファイルパス As String = パス_自分自信実行ファイル()
        Dim 自分のフォルダパス As String = IO.Path.GetDirectoryName(実ファイルパス)
        If 自分のフォルダパス.EndsWith("\") = False Then
            自分のフォルダパス = 自分のフォルダパス + "\"
        End If
        Return 自分のフォルダパス
    End Function

    ''' <summary>
    ''' The shortcut folder sits under the root path held in My.Settings.パス今日のフォルダルート新.
    ''' </summary>
    Friend Function ショートカットパス() As String
        Dim ショートカットを入れる親フォルダ名 As String = モジュショートカットパス名
        Return IO.Path.Combine(My.Settings.パス今日のフォルダルート新, ショートカットを入れる親フォルダ名)
    End Function

    ''' <summary>
    ''' Copies by serializing objSrc to memory and reading it back, so every type in the object
    ''' graph must be serializable. Any failure is caught, and the function then returns the default
    ''' value of T.
    ''' </summary>
    Public Function DeepCopy(Of T)(objSrc As T) As T
        Dim objResult As T
        Dim bf = New BinaryFormatter()
        Dim ms = New MemoryStream()

        Try
            ' シリアル化してストリームに書き込む
            bf.Serialize(ms, objSrc)
            ' Rewinds the stream so that Deserialize reads from the first byte written.
            ms.Position = 0
            ' ストリームからデシリアル化
            objResult = CType(bf.Deserialize(ms), T)
        Catch ex As Exception
        Finally
            ms.Close()
        End Try
        Return objResult
    End Function
End Module
