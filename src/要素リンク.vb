' Holds one launcher entry (target path, title, icon, hotkey strings, colors and fonts) that is
' saved with BinaryFormatter as part of its panel. Transparent colors and Nothing fonts are looked
' up through the parent 要素窓 in 参照親窓. The parent reference, id and hotkey display string are not
' saved. After loading, the panel's ノンシリ更新 must set the parent and id before the fallback getters
' or id lookups are used.
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary

<Serializable()> Public Class 要素リンク

    ''' <summary>
    ''' Optional fields let data saved before they existed still deserialize. Deserialization runs
    ''' no initializers, so such fields are then left at Nothing or False, not at the values shown
    ''' here.
    ''' </summary>
    <OptionalField(VersionAdded:=4)> Friend フラグコピーを開く As Boolean = False

    <OptionalField(VersionAdded:=3)> Friend ホットグコ As String = ""
    <OptionalField(VersionAdded:=3)> Friend ホットキコ As String = ""
    <OptionalField(VersionAdded:=3)> Friend ホットグシ As String = ""
    <OptionalField(VersionAdded:=3)> Friend ホットキシ As String = ""
    <OptionalField(VersionAdded:=3)> Friend フォルダです As Boolean = True
    <OptionalField(VersionAdded:=3)> Friend ホームページです As Boolean = False

    Friend ホットグロ As String = ""
    Friend ホットキー As String = ""
    Friend リンク先パス As String = ""
    Friend タイトル As String = ""

    Friend アイコン As Image = Nothing
    Friend 背景色 As Color = Nothing
    Friend 文字色 As Color = Nothing
    Friend 高倍 As Double = 1

    ''' <summary>
    ''' These fields are not saved, so after loading they hold Nothing or 0; id stays 0 until the
    ''' owning panel renumbers its links.
    ''' </summary>
    <NonSerialized> Friend ホットキー文字列 As String = ""
    <NonSerialized> Friend id As Integer = -1
    <NonSerialized> Friend 参照親窓 As RENDAVIA.要素窓 = Nothing

    Friend 濃色 As Color = Color.Transparent
    Friend 薄色 As Color = Color.Transparent

    Friend フォントノーマル As Font = Nothing
    Friend フォントタイトル As Font = Nothing

    ''' <summary>
    ''' Each non-empty hotkey field overwrites the result, so the last one checked wins: with ホットグコ
    ''' and ホットキー both set, the string comes from 探索ホットキー. With all six empty, the previous string
    ''' is kept. VB's &lt;&gt; treats Nothing as empty, so fields missing from older data are
    ''' skipped.
    ''' </summary>
    Friend Sub ホットキー文字列探してノンシリセット()
        If Me.ホットグコ <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットグコ(Me.ホットグコ)
        If Me.ホットキコ <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットキコ(Me.ホットキコ)
        If Me.ホットグシ <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットグシ(Me.ホットグシ)
        If Me.ホットキシ <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットキシ(Me.ホットキシ)
        If Me.ホットグロ <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットグロ(Me.ホットグロ)
        If Me.ホットキー <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットキー(Me.ホットキー)
    End Sub
    ''' <summary>
    ''' Uses the link's own title font, else the parent panel's choice; if no own font is set, セット親
    ''' must have run first.
    ''' </summary>
    Friend Function 採用タイトルフォント() As Font
        If Not IsNothing(Me.フォントタイトル) Then Return Me.フォントタイトル
        Return Me.参照親窓.採用フォントタイトル
    End Function
    Friend Function 採用フォント() As Font
        If Not IsNothing(Me.フォントノーマル) Then Return Me.フォントノーマル
        Return Me.参照親窓.採用フォントノーマル
    End Function
    Friend Function 採用タイトル() As String
        Return Me.表示あだ名
    End Function
    Friend Function 採用フォント7() As Font
        Return モジュフォント太字7
    End Function

    Friend Function 採用フォント6() As Font
        Return モジュフォント太字6
    End Function
    Friend Function こい() As Color
        If Me.濃色 = Color.Transparent Then
            Return Me.参照親窓.こい
        Else
            Return Me.濃色
        End If
    End Function

    Friend Function うす() As Color
        If Me.薄色 = Color.Transparent Then
            Return Me.参照親窓.うす
        Else
            Return Me.薄色
        End If
    End Function
    Friend Function 確認文字列() As String
        Return Me.表示あだ名 & vbNewLine & Me.リンク先パス
    End Function
    Friend Sub セット親(ByRef 引窓 As RENDAVIA.要素窓)
        Me.参照親窓 = 引窓
    End Sub
    Friend Function 表示あだ名() As String
        If Me.タイトル = "" Then
            Return 標準.文字列ファイル名拡張子なし(Me.リンク先パス)
        End If
        Return Me.タイトル
    End Function
    Friend Sub セットダウン()
        Me.リンク先パス = モジュ_パスダウンロード
        Me.アイコン = My.Resources._アイコンダウン
        Me.タイトル = "ダウンロード"
    End Sub
    Friend Sub セット写真()
        Me.リンク先パス = モジュ_パスピクチャ
        Me.アイコン = My.Resources._アイコン写真
        Me.タイトル = "ピクチャ"
    End Sub
    Friend Sub セット動画()
        Me.リンク先パス = モジュ_パスビデオ
        Me.アイコン = My.Resources._アイコン動画
        Me.タイトル = "ビデオ"
    End Sub
    Friend Sub セット音楽()
        Me.リンク先パス = モジュ_パスミュージック
        Me.アイコン = My.Resources._アイコン音楽
        Me.タイトル = "ミュージック"
    End Sub
    Friend Sub セットスタートアップ()
        Me.リンク先パス = モジュ_パススタートアップ
        Me.アイコン = My.Resources._アイコンフォルダ
        Me.タイトル = "スタートアップ"
    End Sub
    Friend Sub セットスタートメニュー()
        Me.リンク先パス = モジュ_パススタートメニュー
        Me.アイコン = My.Resources._アイコンフォルダ
        Me.タイトル = "スタートメニュー"
    End Sub
    Friend Sub セットドキュ()
        Me.リンク先パス = モジュ_パスドキュメント
        Me.アイコン = My.Resources._アイコンドキュ
        Me.タイトル = "ドキュメント"
    End Sub
    Friend Sub セットデスク()
        Me.リンク先パス = モジュ_パスデスクトップ
        Me.アイコン = My.Resources._アイコンデスク
        Me.タイトル = "デスクトップ"
    End Sub
    ''' <summary>
    ''' The path is stored before the check, so it is kept even when nothing is recognized. A file
    ''' gets its associated icon shrunk, or the generic file icon if extraction throws. An existing
    ''' non-file gets the folder icon. Otherwise a network path gets the hyperlink icon, and
    ''' anything else only shows a message and leaves アイコン unchanged.
    ''' </summary>
    Friend Sub セットパス(ByVal パス As String)
        Dim 関連アイコン As Icon
        Me.リンク先パス = パス
        Select Case RENDAVIA.判定存在(パス)
            Case e存在.ファイル
                Try
                    関連アイコン = System.Drawing.Icon.ExtractAssociatedIcon(Me.リンク先パス)
                    Me.アイコン = 標準.アイコン縮小画像取得(関連アイコン.ToBitmap)
                    関連アイコン.Dispose()
                Catch ex As Exception
                    Me.アイコン = My.Resources.ファイルアイコン
                End Try

            Case e存在.あり
                Me.アイコン = My.Resources.フォルダカット
            Case Else
                If RENDAVIA.判定ネットワークパスです(パス) = True Then
                    Me.アイコン = My.Resources.WebInsertHyperlinkHS
                Else
                    自動的に閉じるメッセージ("ファイルを認識できませんでした", 1)
                End If
        End Select
    End Sub
    Friend Function 出力文字列() As String
        Return "●" & Me.表示あだ名 & vbNewLine & Me.リンク先パス
    End Function
    Friend Sub ホットグロ記録(ByVal 決定文字列 As String)
        Me.ホットグロ = 決定文字列
    End Sub
    Friend Sub ホットキー記録(ByVal 決定文字列 As String)
        Me.ホットキー = 決定文字列
    End Sub
    ''' <summary>
    ''' String.Replace changes every occurrence: path D:\old\old.txt with 前 = old and 後 = new
    ''' becomes D:\new\new.txt and the function returns True. An empty 前 makes Replace throw.
    ''' </summary>
    Friend Function パス置換(ByVal 前 As String, ByVal 後 As String) As Boolean
        Dim p As String = Me.リンク先パス
        Dim 場所 As Integer = p.IndexOf(前)
        If 場所 >= 0 Then
            Me.リンク先パス = p.Replace(前, 後)
            Return True
        Else
            Return False
        End If
    End Function
    Friend Sub スイッチクリックコピーを開く()
        Me.フラグコピーを開く = Not Me.フラグコピーを開く
    End Sub

End Class
