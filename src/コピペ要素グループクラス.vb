' Holds one node of a tree of copy-and-paste entries. Each group owns a list of labels and a list
' of child groups, and almost every method walks that tree recursively: this group's labels first,
' then each child group in list order. Nodes are found, moved, deleted and coloured by positive
' integer IDs, which ノンシリ更新 hands out from the shared counter 共有.モジュ積上ID, so IDs must be assigned
' before any ID-based call can find a node. Hotkey and button strings stored on labels are
' compared numerically to return a label's answer text. Colours and fonts left unset fall back to
' the parent group and then to module-wide defaults in 宣言.
Imports System.Runtime.Serialization

''' <summary>
''' Serializable, so the whole tree is saved together, labels and child groups included. Fields
''' marked NonSerialized are not saved; ノンシリ更新 is what gives them fresh IDs and parent references.
''' </summary>
<Serializable>
Public Class コピペ要素グループクラス
    '-----------------
    '【メンバー変数】
    '-----------------
    <OptionalField(VersionAdded:=3)>
    Friend 幅倍 As Single = 0  'グロームの１件の幅倍率
    ''' <summary>
    ''' OptionalField lets data saved before these two fields existed still load. The missing fields
    ''' are then left at zero.
    ''' </summary>
    <OptionalField(VersionAdded:=3)>
    Friend いつも展開 As Integer = 0  'ユーザー指定が優先、よってビット管理とする
    ''' <summary>
    ''' Not serialized, and -1 until ノンシリ更新 assigns a value from the shared counter. Every ID search
    ''' below ignores IDs of zero or less, so a group with no assigned ID cannot be found by ID.
    ''' </summary>
    <NonSerialized()>
    Friend ID As Integer = -1 'リスト内の１個１個にユニークIDが必要
    Friend グループ名 As String = ""  '自分のグループ名です
    ''' <summary>
    ''' Labels are the leaf entries and groups nest through グループリスト. Most methods visit labels
    ''' before child groups.
    ''' </summary>
    Friend ラベルリスト As New List(Of 要素コピペラベル)  '小要素のリストです
    Friend グループリスト As New List(Of コピペ要素グループクラス)  '大要素のリストです
    ''' <summary>
    ''' Parent group, not serialized. It is Nothing at a root and for a group built by グループ追加 and
    ''' similar methods, which call ノンシリ更新(Nothing). こい and うす climb this chain to inherit colours.
    ''' </summary>
    <NonSerialized()>
    Friend 参照コピペグループ As コピペ要素グループクラス = Nothing 'ノンシリアライズ更新
    <NonSerialized()>
    Friend 判定展開中タグ As Boolean = False '子を持っている親で、展開された状態かどうかをもつ
    'UI上設定出来る色とフォントです
    Friend 濃色 As Color = Color.Transparent
    ''' <summary>
    ''' Transparent in either colour means unset: こい and うす then take the colour from the parent, or
    ''' from 宣言.モジュ親父 at a root.
    ''' </summary>
    Friend 薄色 As Color = Color.Transparent
    'ここに入るフォントは、指定された場合のフォントの実体が入ります。
    'ないなら、宣言のフォントを取得になります。
    Friend フォントノーマル As Font = Nothing ' 宣言.モジュフォント9
    ''' <summary>
    ''' Nothing means unset, and 採用タイトルフォント and 採用フォントノーマル then return the module fonts in 宣言.
    ''' </summary>
    Friend フォントタイトル As Font = Nothing ' 宣言.モジュフォント太字11
    '-----------------
    '【メソッド】
    '-----------------
    Friend Function ホットキー文字列探してノンシリセット() As Boolean
        ' Every label in this group is processed, then each child group recursively, so the whole
        ' subtree is covered. The result is always True.
        For Each 小要素 As 要素コピペラベル In Me.ラベルリスト
            小要素.ホットキー文字列探してノンシリセット()
        Next
        For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
            大要素.ホットキー文字列探してノンシリセット()
        Next
        Return True
    End Function
    'リセットホットキー
    Friend Sub リセットホットキー()
        ' Clears all six hotkey and button strings of every label here, then recurses, so no label
        ' in the subtree keeps an assignment.
        For 小要素の数 As Integer = Me.ラベルリスト.Count - 1 To 0 Step -1
            Dim 小要素 = Me.ラベルリスト.Item(小要素の数)
            小要素.ホットキー = ""
            小要素.ホットグロ = ""
            小要素.ホットキコ = ""
            小要素.ホットグコ = ""
            小要素.ホットキシ = ""
            小要素.ホットグシ = ""
        Next
        For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
            大要素.リセットホットキー()
        Next
    End Sub
    ''' <summary>
    ''' Returns the answer text of the first label with any hotkey or button string equal to the
    ''' given number. The three キ fields are checked before the three グ fields, and this group's
    ''' labels before any child group.
    ''' </summary>
    Friend Function 取得文字列識別番号から全項目(ByVal 識別番号 As String) As String
        Try
            ' Implicit string-to-Long conversion: "12" becomes 12, while text that is not a number
            ' throws and the outer Catch returns "". Zero or a negative number skips the search
            ' and gives "".
            Dim 数字化識別番号 As Long = 識別番号
            If 数字化識別番号 > 0 Then
                For Each 小要素 As 要素コピペラベル In Me.ラベルリスト
                    If 小要素.ホットキー <> "" Then
                        ' Each field is parsed inside its own Try, so a field holding non-numeric
                        ' text is skipped and the search goes on.
                        Try
                            If CLng(小要素.ホットキー) = 数字化識別番号 Then
                                Return 小要素.回答文字列
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If 小要素.ホットキコ <> "" Then
                        Try
                            If CLng(小要素.ホットキコ) = 数字化識別番号 Then
                                Return 小要素.回答文字列
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If 小要素.ホットキシ <> "" Then
                        Try
                            If CLng(小要素.ホットキシ) = 数字化識別番号 Then
                                Return 小要素.回答文字列
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If 小要素.ホットグロ <> "" Then
                        Try
                            If CLng(小要素.ホットグロ) = 数字化識別番号 Then
                                Return 小要素.回答文字列
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If 小要素.ホットグコ <> "" Then
                        Try
                            If CLng(小要素.ホットグコ) = 数字化識別番号 Then
                                Return 小要素.回答文字列
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If 小要素.ホットグシ <> "" Then
                        Try
                            If CLng(小要素.ホットグシ) = 数字化識別番号 Then
                                Return 小要素.回答文字列
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next
                ' The search is depth-first and the first child subtree with a non-empty answer
                ' wins. A match whose answer is empty returns "", which the caller treats like no
                ' match, so it continues with the next child group.
                For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
                    Dim 子の回答 As String = 大要素.取得文字列識別番号から全項目(識別番号)
                    If 子の回答 <> "" Then
                        Return 子の回答
                    End If
                Next
            End If
        Catch ex As Exception
            Return ""
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Same search as 取得文字列識別番号から全項目, limited to ホットグロ, ホットグコ and ホットグシ in that order.
    ''' </summary>
    Friend Function 取得文字列識別番号からグロ(ByVal 識別番号 As String) As String
        Try
            Dim 数字化識別番号 As Long = 識別番号
            If 数字化識別番号 > 0 Then
                For Each 小要素 As 要素コピペラベル In Me.ラベルリスト
                    ' Each of the three values is parsed on its own, so one unparsable value does
                    ' not stop the others.
                    For Each ホット As String In {小要素.ホットグロ, 小要素.ホットグコ, 小要素.ホットグシ}
                        If ホット <> "" Then
                            Try
                                If CLng(ホット) = 数字化識別番号 Then
                                    Return 小要素.回答文字列
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                Next
                For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
                    Dim 子の回答 As String = 大要素.取得文字列識別番号からグロ(識別番号)
                    If 子の回答 <> "" Then
                        Return 子の回答
                    End If
                Next
            End If
        Catch ex As Exception
            Return ""
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Same search, limited to ホットキー, ホットキコ and ホットキシ.
    ''' </summary>
    Friend Function 取得文字列識別番号からキー(ByVal 識別番号 As String) As String
        Try
            Dim 数字化識別番号 As Long = 識別番号
            If 数字化識別番号 > 0 Then
                For Each 小要素 As 要素コピペラベル In Me.ラベルリスト
                    For Each ホット As String In {小要素.ホットキー, 小要素.ホットキコ, 小要素.ホットキシ}
                        If ホット <> "" Then
                            Try
                                If CLng(ホット) = 数字化識別番号 Then
                                    Return 小要素.回答文字列
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                Next
                For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
                    Dim 子の回答 As String = 大要素.取得文字列識別番号からキー(識別番号)
                    If 子の回答 <> "" Then
                        Return 子の回答
                    End If
                Next
            End If
        Catch ex As Exception
            Return ""
        End Try
        Return ""
    End Function
    '-1.発見せず
    '1.小で発見
    '2.大で発見
    Friend Function 判定存在(ByVal 引ID As Integer) As Integer
        ' The root's own ID is never compared, only its descendants. A label match at any depth
        ' gives 1 and a group match gives 2. An ID of zero or less always gives -1.
        If 引ID > 0 Then
            For Each 小要素 As 要素コピペラベル In Me.ラベルリスト
                If 引ID = 小要素.id Then
                    Return 1
                End If
            Next
            ' Each child group's own ID is checked before its contents, so the search is
            ' depth-first in list order.
            For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
                If 引ID = 大要素.ID Then
                    Return 2
                End If
                Dim 大要素内にあったかな As Integer = 大要素.判定存在(引ID)
                If 大要素内にあったかな <> -1 Then
                    Return 大要素内にあったかな
                End If
            Next
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Builds one text from every label in the subtree. Each label becomes a framed title, then its
    ''' answer and a blank line, and labels are joined with an extra line break.
    ''' </summary>
    Friend Function 取得TVメルアドのノード以下の全ノードの文字列() As String
        Dim 返信 As String = ""
        For Each 小要素 As 要素コピペラベル In Me.ラベルリスト
            Dim 項目文字列 As String = "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & vbCrLf & _
                小要素.タイトル & vbCrLf & _
                "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & vbCrLf & _
                小要素.回答文字列 & vbCrLf & vbCrLf
            If 返信 = "" Then
                返信 = 項目文字列
            Else
                返信 &= vbCrLf & 項目文字列
            End If
        Next
        ' Child subtrees are appended after this group's labels. When text already precedes one, a
        ' line break goes before the child's text and ";" after it.
        For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
            If 返信 = "" Then
                返信 = 大要素.取得TVメルアドのノード以下の全ノードの文字列()
            Else
                返信 &= vbCrLf & 大要素.取得TVメルアドのノード以下の全ノードの文字列() & ";"
            End If
        Next
        Return 返信
    End Function

    '指定IDのラベルに、処理種別に応じたホットキー文字列をセット
    Friend Sub 指定IDにホットボタンセット(ByVal 識別文字列 As String, ByVal 引ID As Integer, ByVal 引処理種別 As Integer)
        ' Sets one of the six fields on the label with this ID. The ホット kind and the ボタン kind of
        ' イベント種別 share each field. An unlisted kind changes nothing but still ends the search in
        ' this group.
        If 引ID > 0 Then
            For Each 小要素 As 要素コピペラベル In Me.ラベルリスト
                If 引ID = 小要素.id Then
                    Select Case 引処理種別
                        Case イベント種別.ホットキー起動, イベント種別.ボタン起動 '各11…キー
                            小要素.ホットキー = 識別文字列
                        Case イベント種別.ホットキーコピー, イベント種別.ボタンコピー '各12…キーコピー
                            小要素.ホットキコ = 識別文字列
                        Case イベント種別.ホットキーシフト, イベント種別.ボタンシフト '各13…キーシフト
                            小要素.ホットキシ = 識別文字列
                        Case イベント種別.ホットグロー起動, イベント種別.ボタングロー起動  '各21…グロー
                            小要素.ホットグロ = 識別文字列
                        Case イベント種別.ホットグローコピー, イベント種別.ボタングローコピー '各22…グローコピー
                            小要素.ホットグコ = 識別文字列
                        Case イベント種別.ホットグローシフト, イベント種別.ボタングローシフト '各23…グローシフト
                            小要素.ホットグシ = 識別文字列
                    End Select
                    ' The search stops at the first matching label here. When none matches, every
                    ' child group is searched without stopping early.
                    Return
                End If
            Next
            For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
                大要素.指定IDにホットボタンセット(識別文字列, 引ID, 引処理種別)
            Next
        End If
    End Sub
    '指定されたラベルを返す
    Friend Function 取得ラベル番号指定(ByVal 引ID As Integer) As 要素コピペラベル
        ' Depth-first search that returns the first label with this ID. It returns Nothing when
        ' the ID is zero or less or is absent.
        If 引ID > 0 Then
            For Each 小要素 As 要素コピペラベル In Me.ラベルリスト
                If 引ID = 小要素.id Then
                    Return 小要素
                End If
            Next
            For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
                Dim 大要素内にあったかな As 要素コピペラベル = 大要素.取得ラベル番号指定(引ID)
                If Not IsNothing(大要素内にあったかな) Then
                    Return 大要素内にあったかな
                End If
            Next
        End If
        Return Nothing
    End Function
    Friend Function 取得グループ番号指定(ByVal 引ID As Integer) As コピペ要素グループクラス
        ' Unlike 判定存在, this group's own ID counts, so the root itself can be returned. Otherwise
        ' each child is tested before its subtree.
        If 引ID > 0 Then
            If Me.ID = 引ID Then Return Me
            For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
                If 大要素.ID = 引ID Then
                    Return 大要素
                End If
                Dim 大大要素内にあったかな As コピペ要素グループクラス = 大要素.取得グループ番号指定(引ID)
                If Not IsNothing(大大要素内にあったかな) Then
                    Return 大大要素内にあったかな
                End If
            Next
        End If
        Return Nothing
    End Function
    '指定グループにラベル追加
    Friend Sub 指定グループにラベル追加(ByVal 引ラベル As 要素コピペラベル, ByVal 引ID As Integer)
        ' If this group matches, the label is added here and the search stops. Otherwise every
        ' child is visited without stopping, so several groups sharing the ID would all receive
        ' the same label instance.
        If 引ID > 0 Then
            If ID = 引ID Then
                Me.ラベルリスト.Add(引ラベル)
            Else
                For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
                    大要素.指定グループにラベル追加(引ラベル, 引ID)
                Next
            End If
        End If
    End Sub
    Friend Sub 番号指定でラベル除外(ByVal 元ID As Integer)
        ' Scanning from the end, this removes only the first label with this ID found in this
        ' group, then returns without touching child groups. Only when this group has no such
        ' label does each child group repeat the search.
        For ループ As Integer = Me.ラベルリスト.Count - 1 To 0 Step -1
            Dim ラベル As 要素コピペラベル = Me.ラベルリスト.Item(ループ)
            If ラベル.id = 元ID Then
                Me.ラベルリスト.RemoveAt(ループ)
                Return
            End If
        Next
        For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
            大要素.番号指定でラベル除外(元ID)
        Next
    End Sub

    ''' <summary>
    ''' Either ID being 0 returns False, since comparing a Long with Nothing tests for zero.
    ''' </summary>
    Friend Function リスト並べ替え(ByVal 元ID As Long, ByVal 先ID As Long) As Boolean
        If 元ID = Nothing Then Return False
        If 先ID = Nothing Then Return False
        ' The IDs, and then the indexes found, are written to the console.
        Console.WriteLine("もと先id")
        Console.WriteLine(元ID)
        Console.WriteLine(先ID)
        ' Each index comes from the first group, this one or deeper, whose labels or child groups
        ' directly hold the ID. The two indexes can therefore come from different lists.
        Dim 元のidxNo As Integer = 取得グループ内のidx指定ID(元ID, Me)
        Dim 先のidxNo As Integer = 取得グループ内のidx指定ID(先ID, Me)
        Console.WriteLine("もと先idx")
        Console.WriteLine(元のidxNo)
        Console.WriteLine(先のidxNo)

        If 元のidxNo < 0 Then Return False
        If 先のidxNo < 0 Then Return False
        ' Equal indexes end the call here, before the group holding 元ID is looked for.
        If 元のidxNo = 先のidxNo Then Return False

        ' The next two methods do the move: first find the group that directly holds 元ID, then
        ' reorder inside that group.
        Return グループ内に元IDあるか確認後並べ替え(元ID, 先ID, Me)
    End Function
    '指定IDをまず検索し、そのグループに確認した上で指定IDを互いに入れ替えるためのルーチンを実行
    Public Function グループ内に元IDあるか確認後並べ替え(ByVal 元ID As Long, ByVal 先ID As Long, ByVal 引グループ As コピペ要素グループクラス) As Boolean
        ' Finds the group whose own label list or child list holds 元ID, scanning from the end, and
        ' hands that group to the reordering step. A nested group is searched only after its own
        ' ID has been checked.
        For 小要素の数 As Integer = 引グループ.ラベルリスト.Count - 1 To 0 Step -1
            Dim 小要素 = 引グループ.ラベルリスト.Item(小要素の数)
            If 小要素.id = 元ID Then
                '並べ替え！
                Return 指定IDがグループ内にあったので並べ替え実行(元ID, 先ID, 引グループ)
            End If
        Next
        For グループの数 As Integer = 引グループ.グループリスト.Count - 1 To 0 Step -1
            Dim 大要素 = 引グループ.グループリスト.Item(グループの数)
            If 大要素.ID = 元ID Then
                Return 指定IDがグループ内にあったので並べ替え実行(元ID, 先ID, 引グループ)
            End If
            Dim 再帰的戻り As Boolean = グループ内に元IDあるか確認後並べ替え(元ID, 先ID, 大要素)
            If 再帰的戻り = True Then
                Return 再帰的戻り
            End If
        Next
        Return False
    End Function
    '上記ルーチンで、指定された先IDがグループの中にあるかどうか確認後、並べ替えを実行
    Public Function 指定IDがグループ内にあったので並べ替え実行(ByVal 元ID As Long, ByVal 先ID As Long, ByVal 引グループ As コピペ要素グループクラス) As Boolean
        ' If 先ID is a label in the same group, the labels are reordered. Otherwise the group list
        ' is tried, which returns False unless both IDs are child groups of this group, so a label
        ' dropped onto a group is not moved.
        For 小要素の数 As Integer = 引グループ.ラベルリスト.Count - 1 To 0 Step -1
            Dim 小要素 = 引グループ.ラベルリスト.Item(小要素の数)
            If 小要素.id = 先ID Then
                Return 引グループ.並べ替えラベルリスト内(元ID, 先ID)
            End If
        Next
        'ラベルに無ければグループリスト内で並べ替え
        Return 引グループ.並べ替えグループリスト内(元ID, 先ID)
    End Function
    Public Function 並べ替えラベルリスト内(ByVal 元ID As Long, ByVal 先ID As Long) As Boolean
        Dim 元のidxNo As Integer = Me.ラベル内のidx(元ID)
        Dim 先のidxNo As Integer = Me.ラベル内のidx(先ID)
        If 元のidxNo < 0 Then Return False
        If 先のidxNo < 0 Then Return False
        If 元のidxNo = 先のidxNo Then Return False

        ' Remove, then insert at the destination index. In [A,B,C,D], moving A (0) to C (2) gives
        ' [B,C,D], then [B,C,A,D], so A lands after C. Moving D (3) to B (1) gives [A,D,B,C], so D
        ' lands before B.
        Dim 要素 As 要素コピペラベル = Me.ラベルリスト.Item(元のidxNo)
        If 元のidxNo > 先のidxNo Then 'より上に上げる
            Me.ラベルリスト.RemoveAt(元のidxNo)
            Me.ラベルリスト.Insert(先のidxNo, 要素)
        Else 'より下に下げる
            Me.ラベルリスト.RemoveAt(元のidxNo)
            Me.ラベルリスト.Insert(先のidxNo, 要素)
        End If
        Return True
    End Function
    Public Function 並べ替えグループリスト内(ByVal 元ID As Long, ByVal 先ID As Long) As Boolean
        Dim 元のidxNo As Integer = Me.グループ内のidx(元ID)
        Dim 先のidxNo As Integer = Me.グループ内のidx(先ID)
        If 元のidxNo < 0 Then Return False
        If 先のidxNo < 0 Then Return False
        If 元のidxNo = 先のidxNo Then Return False

        ' Same remove-then-insert as 並べ替えラベルリスト内, applied to child groups.
        Dim 要素 As コピペ要素グループクラス = Me.グループリスト.Item(元のidxNo)
        If 元のidxNo > 先のidxNo Then 'より上に上げる
            Me.グループリスト.RemoveAt(元のidxNo)
            Me.グループリスト.Insert(先のidxNo, 要素)
        Else 'より下に下げる
            Me.グループリスト.RemoveAt(元のidxNo)
            Me.グループリスト.Insert(先のidxNo, 要素)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Only direct labels are checked, scanning from the end, so with duplicate IDs the last index
    ''' is returned. -1 means absent.
    ''' </summary>
    Public Function ラベル内のidx(ByVal 引id As Long) As Integer
        For ループ As Integer = Me.ラベルリスト.Count - 1 To 0 Step -1
            Dim 要素 As 要素コピペラベル = Me.ラベルリスト.Item(ループ)
            If 要素.id = 引id Then
                Return ループ
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Same as ラベル内のidx, for direct child groups.
    ''' </summary>
    Public Function グループ内のidx(ByVal 引id As Long) As Integer
        For ループ As Integer = Me.グループリスト.Count - 1 To 0 Step -1
            Dim 要素 As コピペ要素グループクラス = Me.グループリスト.Item(ループ)
            If 要素.ID = 引id Then
                Return ループ
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Gives the ID's index inside the first group, this one or deeper, that directly holds it.
    ''' Labels are checked first, then child groups, then child subtrees from last to first.
    ''' </summary>
    Private Function 取得グループ内のidx指定ID(ByVal 引ID As Long, ByVal 引グループ As コピペ要素グループクラス) As Integer
        '子供の全てに対応する必要があるので、全検索とする
        Dim ありました As Integer = 引グループ.ラベル内のidx(引ID)
        If ありました >= 0 Then
            Return ありました
        Else
            ありました = 引グループ.グループ内のidx(引ID)
            If ありました >= 0 Then
                Return ありました
            Else
                'ないなら、さらに深く
                For グループの数 As Integer = 引グループ.グループリスト.Count - 1 To 0 Step -1
                    Dim 大要素 = 引グループ.グループリスト.Item(グループの数)
                    Dim 再帰的戻り As Integer = 取得グループ内のidx指定ID(引ID, 大要素)
                    If 再帰的戻り >= 0 Then
                        Return 再帰的戻り
                    End If
                Next
                'ないのです。
                Return -1
            End If
        End If
    End Function
    Friend Sub 番号指定でグループ除外(ByVal 元ID As Integer)
        ' Removes every child group with this ID at any depth. The backward loop keeps RemoveAt
        ' from skipping entries, and a removed group's own subtree is not searched.
        For ループ As Integer = Me.グループリスト.Count - 1 To 0 Step -1
            Dim 対象グループ As コピペ要素グループクラス = Me.グループリスト.Item(ループ)
            If 対象グループ.ID = 元ID Then
                Me.グループリスト.RemoveAt(ループ)
            Else
                対象グループ.番号指定でグループ除外(元ID)
            End If
        Next
    End Sub
    Friend Sub 指定グループにグループ追加(ByVal 引グループ As コピペ要素グループクラス, ByVal 引ID As Integer)
        ' Appends the group to the group with this ID, or asks every child to do so when this
        ' group does not match.
        If 引ID > 0 Then
            If ID = 引ID Then
                Me.グループリスト.Add(引グループ)
            Else
                For Each 大要素 As コピペ要素グループクラス In Me.グループリスト
                    大要素.指定グループにグループ追加(引グループ, 引ID)
                Next
            End If
        End If
    End Sub
    '↓旧
    Friend Sub 新規グループ登録_再表示必須(ByVal タイトル As String, ByVal 引id As Integer)
        ' The new group gets a fresh ID and no parent reference before it is added under 引id.
        ' Nothing is added when no reachable group has 引id.
        Dim 新グループ As New コピペ要素グループクラス
        '新規グループ追加（以降、ノンシリアライズから逆参照を設定する）
        新グループ.ノンシリ更新(Nothing)
        新グループ.グループ名 = タイトル
        If IsNothing(Me.グループリスト) Then
            Me.グループリスト = New List(Of コピペ要素グループクラス)
        End If
        Call Me.指定グループにグループ追加(新グループ, 引id)
    End Sub
    ''' <summary>
    ''' All three IDs must be positive or nothing happens. A label is cloned under 新ID and added to
    ''' group 先ID. On "ムーブ" the original is then removed by 元ID, and the clone survives because its
    ''' ID differs. Nothing changes when no group reachable from here has 先ID (when it is a label,
    ''' say), or, for a moved group, when 先ID is that group itself or a group inside it.
    ''' </summary>
    Friend Sub グループリストドラッグドロップ(ByVal 元ID As Integer, ByVal 先ID As Integer, ByVal コピームーブ As String, ByVal 新ID As Integer)
        If 元ID > 0 Then
            If 先ID > 0 Then
                If 新ID > 0 Then
                    '狙いが小か大かを知る必要がある。
                    Dim 元小or大 As Integer = Me.判定存在(元ID)
                    Dim 先小or大 As Integer = Me.判定存在(先ID)
                    '先のグループが無ければ（ラベルなど）追加できないので、何もしない
                    If IsNothing(Me.取得グループ番号指定(先ID)) Then Return
                    ' 判定存在 gives 1 for a label and 2 for a group. -1, meaning not found, matches
                    ' neither case and changes nothing.
                    Select Case 元小or大
                        Case 1
                            '元の項目を取得し、新たなidを付け直したものをコピーとして複製
                            'そして指定されたグループへ追加する
                            Dim 小ラベル As New 要素コピペラベル
                            Dim ラベル As 要素コピペラベル = Me.取得ラベル番号指定(元ID)
                            小ラベル.クローンコピー(ラベル)
                            小ラベル.id = 新ID
                            Call Me.指定グループにラベル追加(小ラベル, 先ID)

                            'もしムーブならば、元ID削除
                            Select Case コピームーブ
                                Case "コピー"
                                Case "ムーブ"
                                    Call Me.番号指定でラベル除外(元ID)
                            End Select
                        ' Groups are always moved, never copied. The group is detached before it
                        ' is re-added under 新ID. If 先ID lies inside the moved group, it could no
                        ' longer be reached once detached, so nothing is done.
                        Case 2
                            Dim 大 As コピペ要素グループクラス = Me.取得グループ番号指定(元ID)
                            If Not IsNothing(大.取得グループ番号指定(先ID)) Then Return

                            'グループはムーブを前提にする。コピーはしない
                            '移動元グループの番号指定を削除後、ふたたび指定して追加する
                            Call Me.番号指定でグループ除外(元ID)
                            大.ID = 新ID
                            ' The moved group keeps its labels and children, and only its own ID
                            ' becomes 新ID.
                            Call Me.指定グループにグループ追加(大, 先ID)
                    End Select
                    Return
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds twelve sample labels directly to this group. Each goes through 新規登録 with the text first
    ''' and the title second.
    ''' </summary>
    Friend Sub 初期設定追加()
        Call Me.新規登録("東京太郎", "名前")
        Call Me.新規登録("〒105-0011", "郵便番号")
        Call Me.新規登録("東京都港区芝公園１００丁目２−８", "住所")
        Call Me.新規登録("東京ツリータワー会社東京支店", "会社名")
        Call Me.新規登録("営業部", "営業部")
        Call Me.新規登録("03-6666-6666", "電話番号")
        Call Me.新規登録("090－9999－9999", "携帯")
        Call Me.新規登録("mailaddress@mailmail.com", "メルアド1")
        Call Me.新規登録("mailaddress@mailmail.com", "メルアド2")
        Call Me.新規登録("mailaddress@mailmail.com", "メルアド3")
        Call Me.新規登録("お世話になります" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "●●●●" & vbCrLf & "●●●●" & vbCrLf & "●●●●", "メール定型文1")
        Call Me.新規登録("お世話になります" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "●●●●" & vbCrLf & "●●●●" & vbCrLf & "●●●●", "メール定型文2")

    End Sub
    ''' <summary>
    ''' Adds three sample labels and five empty child groups, all at this level only.
    ''' </summary>
    Friend Sub 初期設定追加メルアド()
        Call Me.新規登録("mailaddress@mailmail.com", "（例）会社アドレス")
        Call Me.新規登録("mailaddress@mailmail.com", "（例）自分個人アドレス")
        Call Me.新規登録("mailaddress@mailmail.com", "（例）買い物アドレス")
        Call Me.新規グループ追加("プロジェクト別")
        Call Me.新規グループ追加("会社")
        Call Me.新規グループ追加("顧客")
        Call Me.新規グループ追加("業者")
        Call Me.新規グループ追加("個人")
    End Sub
    ''' <summary>
    ''' Same steps as グループ追加: a fresh ID, no parent reference, and the group is appended to this
    ''' group's own list without any ID lookup.
    ''' </summary>
    Friend Sub 新規グループ追加(ByVal タイトル As String)
        Dim 新グループ As New コピペ要素グループクラス
        '新規グループ追加（以降、ノンシリアライズから逆参照を設定する）
        新グループ.ノンシリ更新(Nothing)
        新グループ.グループ名 = タイトル
        If IsNothing(Me.グループリスト) Then
            Me.グループリスト = New List(Of コピペ要素グループクラス)
        End If
        Me.グループリスト.Add(新グループ)

    End Sub
    ''' <summary>
    ''' This group is passed to the label's ノンシリ更新 before the text and title are set. The label is
    ''' then appended at the end of the list.
    ''' </summary>
    Friend Sub 新規登録(ByVal 文字列 As String, ByVal タイトル As String)
        Dim 新ラベル As New 要素コピペラベル
        新ラベル.ノンシリ更新(Me)
        'テキストボックスに書かれた文字列。
        'これをグループごとに登録する手続きだ。
        新ラベル.セットダブル文字列(文字列, タイトル)
        Me.ラベルリスト.Add(新ラベル)
    End Sub
    ''' <summary>
    ''' Overload that sets only the text, through セット文字列.
    ''' </summary>
    Friend Sub 新規登録(ByVal 文字列 As String)
        Dim 新ラベル As New 要素コピペラベル
        新ラベル.ノンシリ更新(Me)
        'テキストボックスに書かれた文字列。
        'これをグループごとに登録する手続きだ。
        新ラベル.セット文字列(文字列)
        Me.ラベルリスト.Add(新ラベル)
    End Sub
    ''' <summary>
    ''' Appends the label as given, without calling its ノンシリ更新, so it keeps the ID and references it
    ''' already had.
    ''' </summary>
    Friend Sub コピペ追加(ByVal 仮ラベル As 要素コピペラベル)
        Me.ラベルリスト.Add(仮ラベル)
    End Sub
    Friend Sub 指定IDラベル削除(ByVal id As Integer)
        ' Deletes only the first label with this ID in this group, then returns. Otherwise every
        ' child group is searched. A Nothing group list is replaced by an empty one rather than
        ' searched.
        For ループ As Integer = Me.ラベルリスト.Count - 1 To 0 Step -1
            Dim 対象 As 要素コピペラベル = Me.ラベルリスト.Item(ループ)
            If 対象.id = id Then
                Me.ラベルリスト.RemoveAt(ループ)
                Return
            End If
        Next
        If Not IsNothing(Me.グループリスト) Then
            For Each 対象 As コピペ要素グループクラス In Me.グループリスト
                対象.指定IDラベル削除(id)
            Next
        Else
            Me.グループリスト = New List(Of コピペ要素グループクラス)
        End If
    End Sub
    Friend Sub 指定IDグループ削除(ByVal id As Integer)
        ' Scans from the end, so groups after the match are searched inside before the match is
        ' reached. Example: for [G1,G2,G3] and G1's ID, G3 and G2 are searched inside, then G1 is
        ' removed and the loop stops.
        For ループ As Integer = Me.グループリスト.Count - 1 To 0 Step -1
            Dim 対象グループ As コピペ要素グループクラス = Me.グループリスト.Item(ループ)
            If 対象グループ.ID = id Then
                Me.グループリスト.RemoveAt(ループ)
                Return
            Else
                Call 対象グループ.指定IDグループ削除(id)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns this group's own title font when set, otherwise the module bold font.
    ''' </summary>
    Friend Function 採用タイトルフォント() As Font
        If Not IsNothing(Me.フォントタイトル) Then
            Return Me.フォントタイトル
        Else
            Return 宣言.モジュフォント太字11
        End If
    End Function
    ''' <summary>
    ''' Same rule for the normal font.
    ''' </summary>
    Friend Function 採用フォントノーマル() As Font
        If Not IsNothing(Me.フォントノーマル) Then
            Return Me.フォントノーマル
        Else
            Return 宣言.モジュフォント9
        End If
    End Function
    Friend Function こい() As Color
        ' Colour inheritance: an own colour other than Transparent wins. Otherwise a root asks
        ' 宣言.モジュ親父 and a child asks its parent, which may climb further. Example: a Transparent
        ' group under a parent with its own dark colour returns the parent's colour.
        If IsNothing(Me.参照コピペグループ) Then
            If IsNothing(Me.濃色) Then
                Return 宣言.モジュ親父.こい()
            ElseIf Me.濃色 = Color.Transparent Then
                Return 宣言.モジュ親父.こい()
            Else
                Return Me.濃色
            End If
        Else
            If IsNothing(Me.濃色) Then
                Return Me.参照コピペグループ.こい()
            ElseIf Me.濃色 = Color.Transparent Then
                Return Me.参照コピペグループ.こい()
            Else
                Return Me.濃色
            End If
        End If
    End Function
    ''' <summary>
    ''' Same inheritance for the light colour.
    ''' </summary>
    Friend Function うす() As Color
        If IsNothing(Me.参照コピペグループ) Then
            If IsNothing(Me.薄色) Then
                Return 宣言.モジュ親父.うす()
            ElseIf Me.薄色 = Color.Transparent Then
                Return 宣言.モジュ親父.うす()
            Else
                Return Me.薄色
            End If
        Else
            If IsNothing(Me.薄色) Then
                Return Me.参照コピペグループ.うす()
            ElseIf Me.薄色 = Color.Transparent Then
                Return Me.参照コピペグループ.うす()
            Else
                Return Me.薄色
            End If
        End If
    End Function
    Friend Sub ノンシリ更新(ByVal 引グループ As コピペ要素グループクラス)
        共有.モジュ積上ID = 共有.モジュ積上ID + 1
        Me.ID = 共有.モジュ積上ID
        Me.参照コピペグループ = 引グループ
        '子の参照に自分の参照を送る
        For ループ As Integer = 0 To Me.ラベルリスト.Count - 1
            Dim ラベル As 要素コピペラベル = Me.ラベルリスト.Item(ループ)
            ラベル.ノンシリ更新(Me)
        Next
        ' A Nothing child list is replaced by an empty one.
        If Not IsNothing(Me.グループリスト) Then
            For Each 対象グループ As コピペ要素グループクラス In Me.グループリスト
                対象グループ.ノンシリ更新(Me)
            Next
        Else
            Me.グループリスト = New List(Of コピペ要素グループクラス)
        End If
    End Sub

    ''' <summary>
    ''' "" is returned both for a missing label and for a label whose answer is empty.
    ''' </summary>
    Friend Function 取得コピペ文字列番号指定(ByVal 指定id As Integer) As String
        Dim ラベル As 要素コピペラベル = Me.取得ラベル番号指定(指定id)
        If IsNothing(ラベル) Then
            Return ""
        Else
            Return ラベル.回答文字列()
        End If
    End Function

    Friend Sub セット濃色(ByVal 引id As Integer, ByVal 決定濃色 As Color)
        ' Labels are searched first, so if a label and a group share the ID, only the label
        ' changes. An unknown ID changes nothing.
        Dim ラベル As 要素コピペラベル = Me.取得ラベル番号指定(引id)
        If IsNothing(ラベル) Then
            Dim 対象グループ As コピペ要素グループクラス = Me.取得グループ番号指定(引id)
            If Not IsNothing(対象グループ) Then
                対象グループ.濃色 = 決定濃色
            End If
        Else
            ラベル.濃色 = 決定濃色
        End If
    End Sub
    Friend Sub セット薄色(ByVal 引id As Integer, ByVal 決定薄色 As Color)
        ' Same lookup order for the light colour.
        Dim ラベル As 要素コピペラベル = Me.取得ラベル番号指定(引id)
        If IsNothing(ラベル) Then
            Dim 対象グループ As コピペ要素グループクラス = Me.取得グループ番号指定(引id)
            If Not IsNothing(対象グループ) Then
                対象グループ.薄色 = 決定薄色
            End If
        Else
            ラベル.薄色 = 決定薄色
        End If
    End Sub
    ''' <summary>
    ''' Resets this group's colours to Transparent so they are inherited again. Each label resets
    ''' itself through テーマ初期化, and the call recurses into all child groups.
    ''' </summary>
    Friend Sub テーマ全部初期化()
        Me.濃色 = Color.Transparent
        Me.薄色 = Color.Transparent

        For ループ As Integer = 0 To Me.ラベルリスト.Count - 1
            Dim ラベル As 要素コピペラベル = Me.ラベルリスト.Item(ループ)
            ラベル.テーマ初期化()
        Next
        If Not IsNothing(Me.グループリスト) Then
            For Each 対象グループ As コピペ要素グループクラス In Me.グループリスト
                対象グループ.テーマ全部初期化()
            Next
        End If
    End Sub
    ''' <summary>
    ''' 種別 1 adds eleven empty kana-row groups. 種別 2 adds the same eleven, each with one child group
    ''' per kana. Any other value adds nothing.
    ''' </summary>
    Friend Sub 追加50音グループ(ByVal 種別 As Integer)
        If 種別 = 1 Then
            Call Me.グループ追加("あいうえお")
            Call Me.グループ追加("かきくけこ")
            Call Me.グループ追加("さしすせそ")
            Call Me.グループ追加("たちつてと")
            Call Me.グループ追加("なにぬねの")
            Call Me.グループ追加("はひふへほ")
            Call Me.グループ追加("まみむめも")
            Call Me.グループ追加("やゆよ")
            Call Me.グループ追加("らりるれろ")
            Call Me.グループ追加("わをん")
            Call Me.グループ追加("英数")
        End If
        If 種別 = 2 Then
            Call Me.グループ子持ち追加("あいうえお", "あ", "い", "う", "え", "お")
            Call Me.グループ子持ち追加("かきくけこ", "か", "き", "く", "け", "こ")
            Call Me.グループ子持ち追加("さしすせそ", "さ", "し", "す", "せ", "そ")
            Call Me.グループ子持ち追加("たちつてと", "た", "ち", "つ", "て", "と")
            Call Me.グループ子持ち追加("なにぬねの", "な", "に", "ぬ", "ね", "の")
            Call Me.グループ子持ち追加("はひふへほ", "は", "ひ", "ふ", "へ", "ほ")
            Call Me.グループ子持ち追加("まみむめも", "ま", "み", "む", "め", "も")
            Call Me.グループ子持ち追加("やゆよ", "や", "ゆ", "よ", "", "")
            Call Me.グループ子持ち追加("らりるれろ", "ら", "り", "る", "れ", "ろ")
            Call Me.グループ子持ち追加("わをん", "わ", "を", "ん", "", "")
            Call Me.グループ子持ち追加("英数", "英語", "数字", "", "", "")

        End If
    End Sub


    Public Sub グループ追加(ByVal タイトル As String)
        Dim 新グループ As New コピペ要素グループクラス
        '新規グループ追加（以降、ノンシリアライズから逆参照を設定する）
        新グループ.ノンシリ更新(Nothing)
        新グループ.グループ名 = タイトル
        If IsNothing(Me.グループリスト) Then
            Me.グループリスト = New List(Of コピペ要素グループクラス)
        End If
        Me.グループリスト.Add(新グループ)
    End Sub
    Public Sub グループ子持ち追加(ByVal タイトル As String, ByVal 文字1 As String, ByVal 文字2 As String, ByVal 文字3 As String, ByVal 文字4 As String, ByVal 文字5 As String)
        ' The parent group is appended before its children are created. Each non-empty string
        ' becomes a child group, so "やゆよ" gets three children and "英数" gets two.
        Dim 新グループ As New コピペ要素グループクラス
        '新規グループ追加（以降、ノンシリアライズから逆参照を設定する）
        新グループ.ノンシリ更新(Nothing)
        新グループ.グループ名 = タイトル
        If IsNothing(Me.グループリスト) Then
            Me.グループリスト = New List(Of コピペ要素グループクラス)
        End If
        Me.グループリスト.Add(新グループ)
        If 文字1 <> "" Then
            新グループ.グループ追加(文字1)
        End If
        If 文字2 <> "" Then
            新グループ.グループ追加(文字2)
        End If
        If 文字3 <> "" Then
            新グループ.グループ追加(文字3)
        End If
        If 文字4 <> "" Then
            新グループ.グループ追加(文字4)
        End If
        If 文字5 <> "" Then
            新グループ.グループ追加(文字5)
        End If
    End Sub
    '◆汎用ルーチン
    Friend Sub 色初期化()
        '■本体ラベルの色初期化
        Me.濃色 = Color.Transparent
        ' Unlike テーマ全部初期化, label colours are set directly to Transparent rather than through the
        ' label's テーマ初期化.
        Me.薄色 = Color.Transparent
        '■子供のラベル個々の色初期化
        For Each 対象ラベル As 要素コピペラベル In Me.ラベルリスト
            対象ラベル.濃色 = Color.Transparent
            対象ラベル.薄色 = Color.Transparent
        Next
        '■子供のグループ循環
        For Each 対象グループ As コピペ要素グループクラス In Me.グループリスト
            対象グループ.色初期化()
        Next
    End Sub

End Class
