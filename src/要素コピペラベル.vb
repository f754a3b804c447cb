' Describes one serializable paste entry: its text, title, initial, name, memo, colors, fonts and
' hotkey keys. After loading, ノンシリ更新 restores the unsaved group reference and gives the entry a
' new id. ホットキー文字列探してノンシリセット rebuilds the display hotkey string. セット文字列 derives the title and
' initial from the text, and two dialog methods edit the entry in place at the cursor position.
Imports System.Runtime.Serialization
<Serializable()>
Public Class 要素コピペラベル
    Friend 背景色 As Color = Nothing
    Friend 文字色 As Color = Nothing
    Friend 高倍 As Double = 1

    <OptionalField(VersionAdded:=3)> Friend メモ As String = ""
    <OptionalField(VersionAdded:=3)> Friend 名前 As String = ""
    <OptionalField(VersionAdded:=3)> Friend ホットグコ As String = ""
    <OptionalField(VersionAdded:=3)> Friend ホットキコ As String = ""
    <OptionalField(VersionAdded:=3)> Friend ホットグシ As String = ""
    <OptionalField(VersionAdded:=3)> Friend ホットキシ As String = ""
    <OptionalField(VersionAdded:=3)> Friend 幅倍 As Single = 0
    <NonSerialized> Friend ホットキー文字列 As String = ""

    <NonSerialized> Friend id As Integer = -1
    <NonSerialized> Friend 参照コピペグループ As コピペ要素グループクラス = Nothing

    ''' <summary>
    ''' Each non-empty key overwrites the result in turn, so the last non-empty one wins; with both
    ''' ホットグコ and ホットキー set, the string comes from 探索ホットキー.
    ''' </summary>
    Friend Sub ホットキー文字列探してノンシリセット()
        If ホットグコ <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットグコ(ホットグコ)
        If ホットキコ <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットキコ(ホットキコ)
        If ホットグシ <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットグシ(ホットグシ)
        If ホットキシ <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットキシ(ホットキシ)
        If ホットグロ <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットグロ(ホットグロ)
        If ホットキー <> "" Then ホットキー文字列 = モジュ親父.登録ホットキー.探索ホットキー(ホットキー)

    End Sub

    ''' <summary>
    ''' Wraps the text as 名前&lt;text&gt;; only when both are non-empty and the text has no line
    ''' break; for example, 名前 X and text abc give X&lt;abc&gt;;. Otherwise it returns the text
    ''' alone.
    ''' </summary>
    Friend Function 回答文字列() As String
        If IsNothing(名前) = False Then
            If 名前 <> "" And コピペ文字列 <> "" Then
                If 判定改行含む(コピペ文字列) = False Then
                    Return 名前 & "<" & コピペ文字列 & ">;"
                End If
            End If
        End If
        Return コピペ文字列

    End Function


    Friend 濃色 As Color = Color.Transparent
    Friend 薄色 As Color = Color.Transparent

    ''' <summary>
    ''' Copies colors, fonts (by reference), two hotkey keys and the text; メモ, 幅倍, the other four
    ''' keys, id and the group reference are not copied.
    ''' </summary>
    Friend Sub クローンコピー(ByVal 引ラベル As 要素コピペラベル)
        背景色 = 引ラベル.背景色
        文字色 = 引ラベル.文字色
        高倍 = 引ラベル.高倍
        濃色 = 引ラベル.濃色
        薄色 = 引ラベル.薄色
        フォントノーマル = 引ラベル.フォントノーマル
        フォントタイトル = 引ラベル.フォントタイトル
        ホットグロ = 引ラベル.ホットグロ
        ホットキー = 引ラベル.ホットキー
        頭文字 = 引ラベル.頭文字
        タイトル = 引ラベル.タイトル
        コピペ文字列 = 引ラベル.コピペ文字列
        名前 = 引ラベル.名前
    End Sub


    Friend フォントノーマル As Font = Nothing
    Friend フォントタイトル As Font = Nothing

    Friend ホットグロ As String = ""
    Friend ホットキー As String = ""

    Friend 頭文字 As String
    Friend タイトル As String = ""
    Friend コピペ文字列 As String
    ''' <summary>
    ''' Bumps the shared counter before reading it, so each call gives a new id, and the first one
    ''' after start is 1.
    ''' </summary>
    Public Sub ノンシリ更新(ByVal 引グループ As コピペ要素グループクラス)
        セット参照グループ(引グループ)
        モジュ積上ID += 1
        id = モジュ積上ID
    End Sub

    Public Sub セット参照グループ(ByVal 引グループ As コピペ要素グループクラス)

        参照コピペグループ = 引グループ
    End Sub

    ''' <summary>
    ''' Transparent means the entry has no own color, so the group's color is used; this needs
    ''' 参照コピペグループ to be set.
    ''' </summary>
    Friend Function こい() As Color
        If 濃色 = Color.Transparent Then
            Return 参照コピペグループ.こい
        Else
            Return 濃色
        End If
    End Function
    Friend Function うす() As Color
        If 薄色 = Color.Transparent Then
            Return 参照コピペグループ.うす
        Else
            Return 薄色
        End If
    End Function

    ''' <summary>
    ''' An empty string marks the entry as 無; otherwise the given title replaces the one derived
    ''' from the first line.
    ''' </summary>
    Friend Sub セットダブル文字列(ByVal 引文字列 As String, ByVal 引タイトル As String)
        If 引文字列 = "" Then
            セット無()
        Else
            セット文字列(引文字列)
            タイトル = 引タイトル
        End If
    End Sub

    Friend Sub セット文字列(ByVal 引文字列 As String)
        引文字列 = 引文字列.Trim()
        引文字列 = 取得文字列改行統一(引文字列)
        If 引文字列 = "" Then
            セット無()
        Else
            If 引文字列.Length = 0 Then
                セット無()
            Else
                ' The title comes from the first line only, while the stored text keeps every line
                ' after trimming and line-break unification.
                Dim 配列文字 As String = vbNewLine
                Dim 複数の文字列() As String =
                Split(引文字列, 配列文字)
                If 複数の文字列.Length = 0 Then
                    セット無()
                Else
                    タイトル = 複数の文字列(0)
                    ' Titles longer than 18 characters are cut to 18 plus two dots; for example, a
                    ' 25-character first line gives a 20-character title.
                    If タイトル.Length > 18 Then

                        タイトル = 文字列取得左から(タイトル, 18, False) & ".."
                    End If
                    頭文字 = 文字列取得左から(タイトル, 1, False)

                    コピペ文字列 = 引文字列
                End If
            End If
        End If
    End Sub

    Public Sub セット無()
        頭文字 = "無"
        タイトル = "無"
        コピペ文字列 = "無"
        名前 = "無"
    End Sub


    Friend Sub ホットグロ記録(ByVal 決定文字列 As String)
        ホットグロ = 決定文字列

    End Sub
    Friend Sub ホットキー記録(ByVal 決定文字列 As String)
        ホットキー = 決定文字列
    End Sub

    ''' <summary>
    ''' Opens the edit dialog at the cursor, filled with the title, text and memo; it returns True
    ''' only when confirmed, after copying the edits back.
    ''' </summary>
    Friend Function 呼出コマンドコピペフォーム() As Boolean
        Dim 座標横, 座標縦 As Integer
        Dim カーソル座標 = Cursor.Position
        座標横 = カーソル座標.X
        座標縦 = カーソル座標.Y
        Using コピペフォーム As New コピペ文字列登録パネル(タイトル, コピペ文字列, メモ)
            コピペフォーム.Top = 座標縦
            コピペフォーム.Left = 座標横
            コピペフォーム.ShowDialog()
            If コピペフォーム.決定しました = True Then
                タイトル = コピペフォーム.決定タイトル
                コピペ文字列 = コピペフォーム.決定本文
                メモ = コピペフォーム.決定メモ
                Return True
            Else
                Return False
            End If
        End Using
    End Function

    Friend Function 呼出コマンドメルアドフォーム() As Boolean
        Dim 座標横, 座標縦 As Integer
        Dim カーソル座標 = Cursor.Position
        座標横 = カーソル座標.X
        座標縦 = カーソル座標.Y
        Using メルアドフォーム As New メルアド登録フォーム(タイトル, コピペ文字列, メモ, 名前)
            メルアドフォーム.Top = 座標縦
            メルアドフォーム.Left = 座標横
            メルアドフォーム.ShowDialog()
            ' Deletion is checked first: the entry is removed by id from モジュ親父.メルアドグループ, and True
            ' is returned without applying any edits.
            If メルアドフォーム.削除します Then
                モジュ親父.メルアドグループ.指定IDラベル削除(id)
                Return True
            End If
            If メルアドフォーム.決定しました = True Then
                タイトル = メルアドフォーム.決定タイトル
                コピペ文字列 = メルアドフォーム.決定本文
                メモ = メルアドフォーム.決定メモ
                名前 = メルアドフォーム.決定名前
                Return True
            Else
                Return False
            End If
        End Using
    End Function
    Friend Sub テーマ初期化()
        濃色 = Color.Transparent
        薄色 = Color.Transparent
    End Sub

End Class
