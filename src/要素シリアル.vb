' Serializable root of the saved data: the window-link group, the copy-paste and address groups,
' the hotkey registry and the display settings. Fallback methods return module fonts and default
' colors when nothing is set. ノンシリ更新 rebuilds unsaved state in the groups after loading. Other
' methods replace or append loaded groups and reset settings or hotkeys across all three groups.
' It exports the links either as a Shift_JIS text file or as folders of .lnk shortcuts built on a
' background thread.
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.Serialization
Imports System.Threading.Tasks
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button.CheckBox
<Serializable()>
Public Class 要素シリアル
    Friend グローバルID As Long = 1
    <OptionalField(VersionAdded:=3)>
    Friend メルアドグループ As New コピペ要素グループクラス
    <OptionalField(VersionAdded:=3)> Public オプ要注意_影幅M As Single = 0.5
    <OptionalField(VersionAdded:=3)> Friend 登録ホットキー As New 登録ホットキークラス
    <NonSerialized> Public 休日X範囲リスト As New List(Of PointF)
    <NonSerialized> Public 現在ファイル名 As String
    <NonSerialized> Public 現在フォルダフルパス As String

    Friend シリ窓グループ As New 要素グループ
    Friend 表示タイムリー As Boolean = False
    Friend 表示フリー As Boolean = False
    Friend 余白 As Integer = 2
    Friend 余白内部 As Integer = 1
    Friend 親父行高 As Integer = 24
    Friend 枠太 As Integer = 3
    Friend 濃色 As Color = Color.Transparent
    Friend 薄色 As Color = Color.Transparent
    Friend フォントノーマル As Font = Nothing
    Friend フォントタイトル As Font = Nothing
    Friend コピペグループ As New コピペ要素グループクラス
    <OnDeserializing()>
    Friend Sub OnDeserializingMethod(ByVal context As StreamingContext)
    End Sub
    Public Sub ノンシリ更新ホットキー文字列()
        シリ窓グループ.ホットキー文字列探してノンシリセット()
        コピペグループ.ホットキー文字列探してノンシリセット()
        メルアドグループ.ホットキー文字列探してノンシリセット()
    End Sub
    ''' <summary>
    ''' Resets the display options and the hotkey registry to the same values as the field
    ''' initializers, leaving the three groups' contents alone.
    ''' </summary>
    Friend Sub 設定だけ初期化()
        オプ要注意_影幅M = 0.5
        登録ホットキー = New 登録ホットキークラス
        表示タイムリー = False
        表示フリー = False
        余白 = 2
        余白内部 = 1
        親父行高 = 24
        枠太 = 3
        濃色 = Color.Transparent
        薄色 = Color.Transparent
        フォントノーマル = Nothing
        フォントタイトル = Nothing

    End Sub

    Friend Sub 指定IDに表示アイコンスタイルセット(ByVal 指定スタイル As Integer, ByVal 引ID As Integer)
        シリ窓グループ.指定IDに表示アイコンスタイルセット(指定スタイル, 引ID)
    End Sub
    Friend Sub 指定IDにホットボタンセット(ByVal 識別文字列 As String, ByVal 引ID As Integer, ByVal 処理番号 As Integer)
        シリ窓グループ.指定IDにホットボタンセット(識別文字列, 引ID, 処理番号)
        コピペグループ.指定IDにホットボタンセット(識別文字列, 引ID, 処理番号)
        メルアドグループ.指定IDにホットボタンセット(識別文字列, 引ID, 処理番号)
    End Sub
    Friend Sub リセットホットキー()
        シリ窓グループ.リセットホットキー()
        コピペグループ.リセットホットキー()
        メルアドグループ.リセットホットキー()
        登録ホットキー.リセットフル()

    End Sub

    ''' <summary>
    ''' Falls back to the module fonts when no font has been stored.
    ''' </summary>
    Friend Function 採用タイトルフォント() As Font
        If Not IsNothing(フォントタイトル) Then
            Return フォントタイトル
        Else
            Return モジュフォント太字11
        End If
    End Function
    Friend Function 採用フォントノーマル() As Font
        If Not IsNothing(フォントノーマル) Then
            Return フォントノーマル
        Else
            Return モジュフォント9
        End If
    End Function

    ''' <summary>
    ''' Transparent means unset; the defaults are LightSeaGreen for こい and White for うす.
    ''' </summary>
    Friend Function こい() As Color
        If 濃色 = Color.Transparent Then
            Return Color.LightSeaGreen
        Else
            Return 濃色
        End If
    End Function

    Friend Function うす() As Color
        If 薄色 = Color.Transparent Then
            Return Color.White
        Else
            Return 薄色
        End If

    End Function
    ''' <summary>
    ''' Replaces the groups created by the field initializers and names the two paste panels.
    ''' </summary>
    Friend Sub New()
        シリ窓グループ = New 要素グループ
        メルアドグループ = New コピペ要素グループクラス
        コピペグループ = New コピペ要素グループクラス
        メルアドグループ.グループ名 = "メールアドレスパネル"
        コピペグループ.グループ名 = "コピペパネル"
    End Sub
    Friend Function 確認文字列() As String
        Dim 回答 As String = ""
        回答 &= vbNewLine & シリ窓グループ.確認文字列()
        Return 回答
    End Function

    ''' <summary>
    ''' Rebuilds unsaved state after loading: the groups are refreshed first, and 登録ホットキー is created
    ''' if the loaded data lacked it.
    ''' </summary>
    Friend Sub ノンシリ更新()
        シリ窓グループ.ノンシリ更新()
        コピペグループ.ノンシリ更新(Nothing)
        ' When モジュ親父 has no address group, it receives a deep copy of this copy-paste group before
        ' the next line refreshes メルアドグループ.
        If IsNothing(モジュ親父.メルアドグループ) Then
            モジュ親父.メルアドグループ = 拡張.深コピ(コピペグループ)
        End If
        メルアドグループ.ノンシリ更新(Nothing)
        If IsNothing(登録ホットキー) Then
            登録ホットキー = New 登録ホットキークラス
        End If
    End Sub
    ''' <summary>
    ''' Starts the async export without awaiting it, so this returns at once while the shortcuts are
    ''' still being written.
    ''' </summary>
    Friend Sub デスクトップ更新()

        デスクトップ更新非同期()
    End Sub

    ''' <summary>
    ''' Replaces the window list with a new group and adds each loaded window to it, whereas
    ''' 読込リンク先追加 appends to the current list.
    ''' </summary>
    Friend Sub 読込リンク先差し替え(ByVal 引グループ As 要素グループ)
        シリ窓グループ = New 要素グループ
        シリ窓グループ.窓要素リスト.Clear()
        For Each 要素窓 In 引グループ.窓要素リスト
            シリ窓グループ.既存窓追加ノンシリ無し(要素窓)
        Next

    End Sub
    Friend Sub 読込リンク先追加(ByVal 引グループ As 要素グループ)
        For Each 要素窓 In 引グループ.窓要素リスト
            シリ窓グループ.既存窓追加ノンシリ無し(要素窓)
        Next

    End Sub

    Friend Sub 読込コピペ差し替え(ByVal 引文字列グループ As コピペ要素グループクラス, ByVal 引挿入先グループ As コピペ要素グループクラス)
        コピペグループ = New コピペ要素グループクラス
        For Each ラベル In 引文字列グループ.ラベルリスト
            コピペグループ.コピペ追加(ラベル)
        Next
    End Sub
    ''' <summary>
    ''' Adds each label into the given destination group rather than into this object's field.
    ''' </summary>
    Friend Sub 読込コピペ文字追加(ByVal 引文字列グループ As コピペ要素グループクラス, ByVal 引挿入先グループ As コピペ要素グループクラス)
        For Each ラベル In 引文字列グループ.ラベルリスト
            引挿入先グループ.コピペ追加(ラベル)
        Next
    End Sub
    Friend Sub 読込アドレス差し替え(ByVal 引文字列グループ As コピペ要素グループクラス, ByVal 引挿入先グループ As コピペ要素グループクラス)
        メルアドグループ = New コピペ要素グループクラス
        For Each ラベル In 引文字列グループ.ラベルリスト
            メルアドグループ.コピペ追加(ラベル)
        Next
    End Sub
    Friend Sub 読込アドレス追加(ByVal 引文字列グループ As コピペ要素グループクラス, ByVal 引挿入先グループ As コピペ要素グループクラス)
        For Each ラベル In 引文字列グループ.ラベルリスト
            引挿入先グループ.コピペ追加(ラベル)
        Next
    End Sub


    ''' <summary>
    ''' Writes the window group's text to a timestamp-named file in the app folder in Shift_JIS,
    ''' overwriting a file of the same name, then opens it with its associated program.
    ''' </summary>
    Friend Sub テキスト書き出し()
        Dim テキスト As String = シリ窓グループ.出力文字列()
        Dim ファイル名 As String = 今の日時_数字() & "_SCUTショートカット出力.txt"
        Dim アプリフォルダパス As String = パス_フォルダ_マイドキュ内アプリ()

        Dim 出力パス As String = System.IO.Path.Combine(アプリフォルダパス, ファイル名)

        Dim sw As New StreamWriter(出力パス, False, System.Text.Encoding.GetEncoding("shift_jis"))
        sw.Write(テキスト)
        sw.Close()
        Process.Start(出力パス)
    End Sub

    '        '新型ショートカットフォルダ方式
    '        'パスがあり存在したらデリート
    Public Async Function デスクトップ更新非同期() As Task

        ' Runs on a thread-pool thread; the whole shortcut folder is deleted and recreated so that
        ' links removed from the list leave no old .lnk files.
        Await Task.Run(Sub()

                           Dim ショートPATH As String = ショートカットパス()
                           If IO.Directory.Exists(ショートPATH) Then IO.Directory.Delete(ショートPATH, True)
                           If Not IO.Directory.Exists(ショートPATH) Then IO.Directory.CreateDirectory(ショートPATH)
                           ' An exception from any window or link ends the remaining loop and is
                           ' caught and discarded below, so the returned task still completes
                           ' normally; failures while deleting or creating the root folder above
                           ' are outside this block.
                           Try

                               For 窓カウント As Integer = 0 To シリ窓グループ.窓要素リスト.Count - 1
                                   Dim 窓 As 要素窓 = シリ窓グループ.窓要素リスト(窓カウント)
                                   ' An index-based prefix goes before the title, so each folder
                                   ' name carries the window's position in the list.
                                   Dim 窓接頭 As String = 文字列取得_書式を指定して数値を文字列に変換する(窓カウント)
                                   Dim 窓連番名 As String = 窓接頭 & 窓.タイトル

                                   Dim 窓パス As String = System.IO.Path.Combine(ショートPATH, 窓連番名)
                                   'フォルダなければ作る
                                   If Not IO.Directory.Exists(窓パス) Then IO.Directory.CreateDirectory(窓パス)

                                   For リンクカウント As Integer = 0 To 窓.要素リンクリスト.Count - 1
                                       Dim リンク As 要素リンク = 窓.要素リンクリスト(リンクカウント)
                                       Dim リンク接頭 As String = 文字列取得_書式を指定して数値を文字列に変換する(リンクカウント)
                                       Dim リンク名 As String = リンク接頭 & リンク.表示あだ名()
                                       Dim 置き先PATH As String = リンク.リンク先パス
                                       ' The .lnk extension is needed for WScript.Shell to create
                                       ' a shortcut file.
                                       Dim 作成先フルパス = System.IO.Path.Combine(窓パス, リンク名) & ".lnk"
                                       ' A new Shell object is made for each link and released
                                       ' after its Save, also when the Save throws.
                                       Dim WshShell = CreateObject("WScript.Shell")
                                       Dim MyShortcut = WshShell.CreateShortcut(作成先フルパス)
                                       Try
                                           MyShortcut.Description = "説明(省略可能)"
                                           MyShortcut.TargetPath = 置き先PATH
                                           MyShortcut.Save()
                                       Finally
                                           System.Runtime.InteropServices.Marshal.ReleaseComObject(MyShortcut)
                                           System.Runtime.InteropServices.Marshal.ReleaseComObject(WshShell)
                                       End Try
                                   Next
                               Next
                           Catch ex As Exception
                           End Try
                       End Sub)

    End Function
End Class
