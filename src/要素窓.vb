' Represents one panel: an ordered list of 要素リンク plus title, layout ratios, theme, colors and
' fonts, saved with BinaryFormatter. Links without their own colors or fonts ask this panel, which
' falls back to 宣言.モジュ親父. The unsaved ids, widest label width and title height are rebuilt by
' ノンシリ更新, which numbers the panel and its links from the shared counter モジュ積上ID and sets each
' link's parent. The id lookup, removal and insertion methods depend on those ids.
Imports System.Runtime.Serialization

<Serializable()> Public Class 要素窓

    <OptionalField(VersionAdded:=3)> Friend アイコンスタイル As Integer = 0
    Friend タイトル As String = ""
    ''' <summary>格納する要素を管理する</summary>
    Friend 要素リンクリスト As New List(Of 要素リンク)
    Friend 上比率 As Integer = -1
    Friend 左比率 As Integer = -1
    Friend 幅比率 As Integer = -1
    ''' <summary>
    ''' -1 means no theme; 判定使用中です counts any other value as use.
    ''' </summary>
    Friend テーマ As Integer = -1
    Friend 表示アイコン As Image = Nothing
    Friend 表示背景色 As Color = Nothing
    Friend 表示文字色 As Color = Nothing
    Friend 表示高比率 As Double = 1
    Friend 列数 As Integer = -1
    Friend 行数 As Integer = -1
    Friend 行高 As Integer = -1

    <NonSerialized> Friend id As Integer = -1
    <NonSerialized> Friend 採用文字幅大 As Integer = -1

    <NonSerialized> Friend ノンシリタイトル高 As Integer = -1

    Friend 濃色 As Color = Color.Transparent
    Friend 薄色 As Color = Color.Transparent

    Friend フォントノーマル As Font = Nothing
    Friend フォントタイトル As Font = Nothing

    ''' <summary>
    ''' Clears all six hotkey fields on every link; each link's ホットキー文字列 keeps its old text.
    ''' </summary>
    Friend Sub リセットホットキー()
        With Me
            For Each lnk As 要素リンク In .要素リンクリスト
                lnk.ホットキー = "" : lnk.ホットグロ = ""
                lnk.ホットキコ = "" : lnk.ホットグコ = ""
                lnk.ホットキシ = "" : lnk.ホットグシ = ""
            Next
        End With
    End Sub

    Friend Function 採用フォントタイトル() As Font
        If Not IsNothing(Me.フォントタイトル) Then Return Me.フォントタイトル
        Return 宣言.モジュ親父.採用タイトルフォント
    End Function
    Friend Function 採用フォントノーマル() As Font
        If Not IsNothing(Me.フォントノーマル) Then Return Me.フォントノーマル
        Return 宣言.モジュ親父.採用フォントノーマル
    End Function
    Friend Function こい() As Color
        If Me.濃色 = Color.Transparent Then Return 宣言.モジュ親父.こい
        Return Me.濃色
    End Function
    Friend Function うす() As Color
        If Me.薄色 = Color.Transparent Then Return 宣言.モジュ親父.うす
        Return Me.薄色
    End Function
    ''' <summary>
    ''' Every call hands out new ids, so earlier ids stop matching. With the counter at 10 and three
    ''' links, the panel gets 11 and the links at index 2, 1 and 0 get 12, 13 and 14. 採用文字幅大 is only
    ''' raised here, never reset.
    ''' </summary>
    Friend Sub ノンシリ更新()
        Dim 比較幅 As Integer
        モジュ積上ID += 1
        id = モジュ積上ID
        ノンシリタイトル高 = RENDAVIA.取得サイズ文字列高("ダミー", Me.採用フォントタイトル) + 5
        For i = Me.要素リンクリスト.Count - 1 To 0 Step -1
            Dim linkF As 要素リンク = Me.要素リンクリスト(i)
            linkF.セット親(Me)
            モジュ積上ID += 1 : linkF.id = モジュ積上ID
            比較幅 = RENDAVIA.取得サイズ文字列幅(linkF.表示あだ名, Me.採用フォントノーマル)
            If Me.採用文字幅大 < 比較幅 Then 採用文字幅大 = 比較幅
        Next
    End Sub
    Friend Function 採用行高() As Integer
        Return モジュ親父.親父行高
    End Function
    Friend Function 判定使用中です() As Boolean
        If Me.タイトル <> "" Then Return True
        If Me.テーマ <> -1 Then Return True
        If Me.要素リンクリスト.Count > 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Each entry is preceded by a newline, so a non-empty result starts with one.
    ''' </summary>
    Friend Function 確認文字列() As String
        If IsNothing(要素リンクリスト) Then Return ""
        If 要素リンクリスト.Count = 0 Then Return ""
        Dim せりふ = ""
        With Me
            For Each lnk As 要素リンク In .要素リンクリスト
                せりふ &= vbNewLine & lnk.確認文字列()
            Next
        End With
        Return せりふ
    End Function
    ''' <summary>
    ''' ノンシリ更新 gives the new link its parent and id, and renumbers the existing links too.
    ''' </summary>
    Friend Sub 追加パス(ByVal パス As String)
        Dim 新リンク As New 要素リンク
        新リンク.セットパス(パス)
        Me.要素リンクリスト.Add(新リンク)
        Me.ノンシリ更新()
    End Sub
    ''' <summary>
    ''' Only replaces the list; ids and 採用文字幅大 are left as they were.
    ''' </summary>
    Friend Sub クリア()
        Me.要素リンクリスト = New List(Of 要素リンク)
    End Sub
    ''' <summary>
    ''' Scans from the end and removes only the first match found there.
    ''' </summary>
    Friend Function リンク削除ID指定(ByVal 引ID As Integer) As Boolean
        With Me
            For i = .要素リンクリスト.Count - 1 To 0 Step -1
                Dim linkF As 要素リンク = .要素リンクリスト(i)
                If linkF.id = 引ID Then
                    .要素リンクリスト.RemoveAt(i)
                    Return True
                End If
            Next
        End With

        Return False
    End Function
    Friend Sub 追加リンク(ByVal 元リンククローン As 要素リンク)
        Me.要素リンクリスト.Add(元リンククローン)
        Me.ノンシリ更新()
    End Sub
    Friend Function 取得要素リンク指定id(ByVal 引ID As Long) As 要素リンク
        With Me
            For Each linkF In .要素リンクリスト
                If linkF.id = 引ID Then Return linkF
            Next
        End With

        Return Nothing
    End Function
    Friend Function 判定リンクID存在します(ByVal 引リンクID As Integer) As Boolean
        With Me
            For Each lnk In .要素リンクリスト
                If lnk.id = 引リンクID Then
                    Return True
                End If
            Next
        End With

        Return False
    End Function
    ''' <summary>
    ''' On a match it inserts the link, gives it this panel as parent and a fresh id, and returns at
    ''' once; the other links keep their ids. ノンシリ更新 runs only when no link has that id.
    ''' </summary>
    Friend Function 要素の前に挿入(ByRef 参照リンククローン As 要素リンク, ByVal 引リンクID As Integer) As Boolean
        With Me
            For i = .要素リンクリスト.Count - 1 To 0 Step -1
                Dim linkF As 要素リンク = .要素リンクリスト(i)
                If linkF.id = 引リンクID Then
                    ' Inserting at i places the clone just before the matched link: with ids [12,
                    ' 13, 14] and target 13, the clone lands at index 1 and link 13 moves to index
                    ' 2.
                    .要素リンクリスト.Insert(i, 参照リンククローン)
                    参照リンククローン.セット親(Me)
                    モジュ積上ID += 1 : 参照リンククローン.id = モジュ積上ID
                    Return True
                End If
            Next
            Me.ノンシリ更新()
        End With

        Return False
    End Function
    Friend Function 出力文字列() As String
        Dim 出力 As String = "【 " & タイトル & " 】"
        For Each lnk In Me.要素リンクリスト
            出力 &= vbNewLine & lnk.出力文字列()
        Next
        Return 出力
    End Function
    ''' <summary>
    ''' Resetting to Transparent makes the panel and all its links use モジュ親父's colors again.
    ''' </summary>
    Friend Sub 色初期化()
        Me.濃色 = Color.Transparent
        Me.薄色 = Color.Transparent
        For Each lnk In Me.要素リンクリスト
            lnk.濃色 = Color.Transparent
            lnk.薄色 = Color.Transparent
        Next
    End Sub
    Friend Function パス一括置換(ByVal 前 As String, ByVal 後 As String) As Integer
        Dim 件数 As Integer = 0
        For Each lnk In Me.要素リンクリスト
            If lnk.パス置換(前, 後) Then 件数 += 1
        Next

        Return 件数
    End Function
    ''' <summary>
    ''' Links whose 判定存在 result is below zero are dropped; walking backwards keeps RemoveAt from
    ''' shifting items not yet visited.
    ''' </summary>
    Friend Sub リンク切れ削除()
        If Me.要素リンクリスト.Count > 0 Then
            For i = Me.要素リンクリスト.Count - 1 To 0 Step -1
                Dim lnk As RENDAVIA.要素リンク = Me.要素リンクリスト(i)
                If RENDAVIA.判定存在(lnk.リンク先パス) < 0 Then
                    Me.要素リンクリスト.RemoveAt(i)
                End If
            Next
        End If
    End Sub

End Class
