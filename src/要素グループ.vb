Imports System.Drawing
<Serializable()>
Public Class 要素グループ
    <NonSerialized()>
    Friend idx As Integer = -1
    <NonSerialized()>
    Friend id As Integer = -1
    Friend テーマ As Integer = -1
    Friend タイトル As String = ""
    Friend 表示アイコン As Image = Nothing
    Friend 表示フォント As Font = Nothing
    ''' <summary>
    ''' Assigning Nothing to a Color structure gives its default value, Color.Empty, so both colours
    ''' start out unset rather than black.
    ''' </summary>
    Friend 表示背景色 As Color = Nothing
    Friend 表示文字色 As Color = Nothing
    Friend 表示高比率 As Double = 1.0
    ''' <summary>
    ''' With 行数 = 2, the constructor's call to 行列更新 starts every new group with 5 * 2 = 10 empty
    ''' panes.
    ''' </summary>
    Friend 列数 As Integer = 5
    Friend 行数 As Integer = 2
    ''' <summary>
    ''' Panes are kept in display order; 出力文字列 numbers them by their index in this list, and
    ''' 窓リスト並べ替え replaces the list instance with a new one.
    ''' </summary>
    Friend 窓要素リスト As New List(Of 要素窓)
    Sub New()
        Call 行列更新()
    End Sub
    ''' <summary>
    ''' Linear scan in list order that returns the first pane whose id equals the Long argument, or
    ''' Nothing when there is no match.
    ''' </summary>
    Public Function 取得要素窓指定id(ByVal 引ID As Long) As 要素窓
        For Each g As 要素窓 In 窓要素リスト
            If g.id = 引ID Then
                Return g
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Each pane is asked in turn, and the first non-Nothing result is returned, so a link id found
    ''' in an earlier pane hides any later one.
    ''' </summary>
    Public Function 取得要素リンク指定id(ByVal 引ID As Long) As 要素リンク
        For Each g As 要素窓 In 窓要素リスト
            Dim s As 要素リンク = g.取得要素リンク指定id(引ID)
            If IsNothing(s) = False Then Return s
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' The loop does not stop at the first match, so every pane carrying 引ID gets the style.
    ''' </summary>
    Friend Sub 指定IDに表示アイコンスタイルセット(ByVal 指定スタイル As Integer, ByVal 引ID As Integer)
        For Each w As 要素窓 In 窓要素リスト
            If w.id = 引ID Then
                w.アイコンスタイル = 指定スタイル
            End If
        Next
    End Sub
    '-------------------------ノンシリ-------------------------
    Friend Sub リセットホットキー()
        ' Only forwards to each pane; the group keeps no hotkey state of its own.
        For Each w As 要素窓 In 窓要素リスト
            w.リセットホットキー()
        Next
    End Sub
    ''' <summary>
    ''' Both the hotkey kind and the button kind of one action write the same field. For example,
    ''' 引処理種別 = 112 (ボタンコピー) and 12 (ホットキーコピー) both set ホットキコ. Every link with a matching id in
    ''' every pane is updated, and a kind not listed in the Select changes nothing.
    ''' </summary>
    Friend Sub 指定IDにホットボタンセット(ByVal 識別文字列 As String, ByVal 引ID As Integer, ByVal 引処理種別 As Integer)
        For Each w As 要素窓 In 窓要素リスト
            For Each l As 要素リンク In w.要素リンクリスト
                If l.id = 引ID Then
                    Select Case 引処理種別
                        Case イベント種別.ホットキー起動, イベント種別.ボタン起動
                            l.ホットキー = 識別文字列
                        Case イベント種別.ホットキーコピー, イベント種別.ボタンコピー
                            l.ホットキコ = 識別文字列
                        Case イベント種別.ホットキーシフト, イベント種別.ボタンシフト
                            l.ホットキシ = 識別文字列
                        Case イベント種別.ホットグロー起動, イベント種別.ボタングロー起動
                            l.ホットグロ = 識別文字列
                        Case イベント種別.ホットグローコピー, イベント種別.ボタングローコピー
                            l.ホットグコ = 識別文字列
                        Case イベント種別.ホットグローシフト, イベント種別.ボタングローシフト
                            l.ホットグシ = 識別文字列
                    End Select
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Always returns True, so callers learn nothing from the result.
    ''' </summary>
    Friend Function ホットキー文字列探してノンシリセット() As Boolean
        For Each w As 要素窓 In 窓要素リスト
            For Each l As 要素リンク In w.要素リンクリスト
                l.ホットキー文字列探してノンシリセット()
            Next
        Next
        Return True
    End Function
    ''' <summary>
    ''' 識別番号 goes through CLng, so text that is not numeric throws and the outer Catch returns "",
    ''' and values of zero or less return "". For each link, in pane order and then link order, the
    ''' six stored strings are compared in a fixed order, and the first equal one returns that
    ''' link's リンク先パス. For example, "7" matches a link whose ホットキシ is "7" unless an earlier link
    ''' already matched. A stored string that fails CLng is skipped by its own inner Try.
    ''' </summary>
    Friend Function 取得文字列識別番号から全項目(ByVal 識別番号 As String) As String
        Try
            Dim キ番号 As Long = CLng(識別番号)
            If キ番号 <= 0 Then Return ""
            For Each w As 要素窓 In 窓要素リスト
                For Each l As 要素リンク In w.要素リンクリスト
                    If l.ホットキー <> "" Then
                        Try
                            If CLng(l.ホットキー) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If l.ホットキコ <> "" Then
                        Try
                            If CLng(l.ホットキコ) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If l.ホットキシ <> "" Then
                        Try
                            If CLng(l.ホットキシ) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If l.ホットグロ <> "" Then
                        Try
                            If CLng(l.ホットグロ) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If l.ホットグコ <> "" Then
                        Try
                            If CLng(l.ホットグコ) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If l.ホットグシ <> "" Then
                        Try
                            If CLng(l.ホットグシ) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Next
        Catch ex As Exception
            Return ""
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Same search as 取得文字列識別番号から全項目, restricted to the three fields ホットグロ, ホットグコ and ホットグシ.
    ''' </summary>
    Friend Function 取得文字列識別番号からグロ(ByVal 識別番号 As String) As String
        Try
            Dim キ番号 As Long = CLng(識別番号)
            If キ番号 <= 0 Then Return ""
            For Each w As 要素窓 In 窓要素リスト
                For Each l As 要素リンク In w.要素リンクリスト
                    If l.ホットグロ <> "" Then
                        Try
                            If CLng(l.ホットグロ) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If l.ホットグコ <> "" Then
                        Try
                            If CLng(l.ホットグコ) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If l.ホットグシ <> "" Then
                        Try
                            If CLng(l.ホットグシ) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Next
        Catch ex As Exception
            Return ""
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Same search as 取得文字列識別番号から全項目, restricted to the three fields ホットキー, ホットキコ and ホットキシ.
    ''' </summary>
    Friend Function 取得文字列識別番号からキー(ByVal 識別番号 As String) As String
        Try
            Dim キ番号 As Long = CLng(識別番号)
            If キ番号 <= 0 Then Return ""
            For Each w As 要素窓 In 窓要素リスト
                For Each l As 要素リンク In w.要素リンクリスト
                    If l.ホットキー <> "" Then
                        Try
                            If CLng(l.ホットキー) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If l.ホットキコ <> "" Then
                        Try
                            If CLng(l.ホットキコ) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                    If l.ホットキシ <> "" Then
                        Try
                            If CLng(l.ホットキシ) = キ番号 Then
                                Return l.リンク先パス
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next
            Next
        Catch ex As Exception
            Return ""
        End Try
        Return ""
    End Function
    '-------------------------ノンシリ-------------------------
    Friend Sub ノンシリ更新()
        モジュ積上ID = モジュ積上ID + 1
        ' モジュ積上ID is incremented just before this line, so the group takes the next counter value;
        ' each pane's own ノンシリ更新 then runs in list order.
        id = モジュ積上ID
        For Each w As 要素窓 In 窓要素リスト
            w.ノンシリ更新()
        Next

    End Sub
    ''' <summary>
    ''' Only grows the list: with 行数 3, 列数 5 and 10 panes it adds 5, while a list already larger
    ''' than 行数 * 列数 is left as it is.
    ''' </summary>
    Friend Sub 行列更新()

        ' The check keeps the loop from running when m would be zero or negative.
        If 行数 * 列数 > 窓要素リスト.Count Then
            Dim m As Integer = 行数 * 列数 - 窓要素リスト.Count
            For i As Integer = 1 To m
                Call 小枠追加()
            Next
        End If

    End Sub
    ''' <summary>
    ''' Adding the pane renumbers the whole group and every pane, so any ids cached beforehand may
    ''' no longer match.
    ''' </summary>
    Friend Sub 既存窓追加ノンシリ付き(ByVal 引窓 As 要素窓)
        窓要素リスト.Add(引窓)
        ノンシリ更新()
    End Sub
    ''' <summary>
    ''' Leaves the ids as they are; callers that need fresh ids must call ノンシリ更新 themselves.
    ''' </summary>
    Friend Sub 既存窓追加ノンシリ無し(ByVal 引窓 As 要素窓)
        窓要素リスト.Add(引窓)
    End Sub
    ''' <summary>
    ''' No id is assigned here; ids come from ノンシリ更新.
    ''' </summary>
    Friend Sub 小枠追加()
        Dim w As New 要素窓
        窓要素リスト.Add(w)
    End Sub
    Friend Function 確認文字列() As String
        Dim r As String = ""
        ' The result starts with a line break, followed by the title and then one line per pane.
        r = r & vbCrLf & タイトル
        For Each w As 要素窓 In 窓要素リスト
            r = r & vbCrLf & w.確認文字列
        Next
        Return r
    End Function
    ''' <summary>
    ''' Returns what 拡張.深コピ gives for the first pane with the id, not the instance stored in the
    ''' list, or Nothing when no pane matches.
    ''' </summary>
    Friend Function 取得窓要素クローンID指定(ByVal ID As Integer) As 要素窓
        For Each g As 要素窓 In 窓要素リスト
            If g.id = ID Then
                Return 拡張.深コピ(g)
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Swaps the positions of the two panes: the slot of 先ID receives the object for 元ID and the
    ''' reverse. If either id is missing, the list is unchanged. The two slots end up holding the
    ''' results of 拡張.深コピ rather than the original instances.
    ''' </summary>
    Friend Sub 窓リスト並べ替え(ByVal 元ID As Integer, 先ID As Integer)
        Dim w_元 As 要素窓 = 取得窓要素クローンID指定(元ID)
        Dim w_先 As 要素窓 = 取得窓要素クローンID指定(先ID)
        If IsNothing(w_元) = True Then Exit Sub
        If IsNothing(w_先) = True Then Exit Sub
        Dim wリスト_new As New List(Of 要素窓)
        For i As Integer = 0 To 窓要素リスト.Count - 1
            Dim w As 要素窓 = 窓要素リスト.Item(i)
            If w.id = 先ID Then
                wリスト_new.Add(w_元)
            ElseIf w.id = 元ID Then
                wリスト_new.Add(w_先)
            Else
                wリスト_new.Add(w)
            End If
        Next
        窓要素リスト = wリスト_new
    End Sub
    ''' <summary>
    ''' True as soon as any pane holds a link with this id.
    ''' </summary>
    Friend Function 判定リンクですか(ByVal 引id As Integer) As Boolean
        For Each w As 要素窓 In 窓要素リスト
            For Each r As 要素リンク In w.要素リンクリスト
                If r.id = 引id Then
                    Return True
                End If
            Next
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns the id of the first pane that holds the link, or -1.
    ''' </summary>
    Private Function 取得リンクIDから窓ID(ByVal 引ID As Integer) As Integer
        For Each w As 要素窓 In 窓要素リスト
            For Each l As 要素リンク In w.要素リンクリスト
                If l.id = 引ID Then
                    Return w.id
                End If
            Next
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Nothing changes unless the user answers Yes. The original is deleted by id first, then a copy
    ''' is added to the target pane (adding renumbers that pane's ids).
    ''' </summary>
    Friend Function 窓にリンクドロップ(ByVal 元リンクID As Integer, ByVal 先窓ID As Integer) As Boolean
        If MsgBox("ショートカットを移動しますか？", MsgBoxStyle.YesNo, "確認") <> MsgBoxResult.Yes Then Return False
        ' r is fetched before リンク削除ID指定 runs, because the lookup searches the live lists and would
        ' find nothing once the link is gone. If 先窓ID matches no pane, nothing is deleted and
        ' False is returned.
        Dim r As 要素リンク = 取得要素リンクIDから(元リンクID)
        For Each w As 要素窓 In 窓要素リスト
            If w.id = 先窓ID Then
                リンク削除ID指定(元リンクID)
                w.追加リンク(r)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Stops at the first pane that reports a removal, so at most one link is removed per call.
    ''' </summary>
    Public Function リンク削除ID指定(ByVal 引ID As Integer) As Boolean
        For Each w As 要素窓 In 窓要素リスト
            If w.リンク削除ID指定(引ID) = True Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Searches panes and links in list order and returns what 拡張.深コピ gives for the first link with
    ''' the id.
    ''' </summary>
    Private Function 取得要素リンクIDから(ByVal 引ID As Integer) As 要素リンク
        For Each w As 要素窓 In 窓要素リスト
            For Each l As 要素リンク In w.要素リンクリスト
                If l.id = 引ID Then
                    Return 拡張.深コピ(l)
                End If
            Next
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' The copy is taken before the original is removed, so it survives the removal. The source is
    ''' deleted after the copy is inserted, so a drop on itself keeps the link.
    ''' </summary>
    Friend Function リンク同士ドラッグドロップ(ByVal 元リンクID As Integer, ByVal 先リンクID As Integer) As Boolean
        If MsgBox("ショートカットを移動しますか？", MsgBoxStyle.YesNo, "確認") <> MsgBoxResult.Yes Then Return False
        Dim r As 要素リンク = 取得要素リンクIDから(元リンクID)
        For Each w As 要素窓 In 窓要素リスト
            ' The first pane that holds the target link is tried; if 要素の前に挿入 returns False, the
            ' loop goes on to later panes, and the source is deleted only after an insert
            ' succeeds.
            If w.判定リンクID存在します(先リンクID) = True Then
                If w.要素の前に挿入(r, 先リンクID) Then
                    リンク削除ID指定(元リンクID)
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Adds 列数 new panes, for example 5, and then renumbers the whole group so that the new panes
    ''' receive ids.
    ''' </summary>
    Friend Sub コマンド窓追加ボタン()
        Dim n As Integer = 列数
        For i As Integer = 1 To n
            小枠追加()
        Next
        ノンシリ更新()
    End Sub

    ''' <summary>
    ''' Walks backwards so that RemoveAt does not shift indices not yet visited; every pane with the
    ''' id is removed, not just the first.
    ''' </summary>
    Friend Sub 窓除外(ByVal 引窓ID As Integer)
        For i As Integer = 窓要素リスト.Count - 1 To 0 Step -1
            Dim w As 要素窓 = 窓要素リスト(i)
            If w.id = 引窓ID Then
                窓要素リスト.RemoveAt(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Output is the header line, then for each pane a line break, "■" and its zero-based index,
    ''' followed directly by that pane's own 出力文字列.
    ''' </summary>
    Friend Function 出力文字列() As String
        Dim r As String = "_SCUTショートカット出力"
        For i As Integer = 0 To 窓要素リスト.Count - 1
            r = r & vbCrLf & "■" & i
            Dim w As 要素窓 = 窓要素リスト(i)
            r = r & w.出力文字列
        Next
        Return r
    End Function

    ''' <summary>
    ''' Scans from the last pane to the first, so when several panes hold the id, the last one in
    ''' list order is returned.
    ''' </summary>
    Friend Function 取得要素窓リンク指定idを持っている(ByVal 引ID As Integer) As 要素窓
        For i As Integer = 窓要素リスト.Count - 1 To 0 Step -1
            Dim W As 要素窓 = 窓要素リスト(i)
            For Each r As 要素リンク In W.要素リンクリスト
                If r.id = 引ID Then Return W
            Next
        Next
        Return Nothing
    End Function
    Friend Sub 色初期化()
        For Each w As 要素窓 In 窓要素リスト
            w.色初期化()
        Next
    End Sub
    ''' <summary>
    ''' Returns the sum of the counts reported by each pane's パス一括置換.
    ''' </summary>
    Friend Function パス一括置換(ByVal 前 As String, ByVal 後 As String) As Integer
        Dim r As Integer = 0
        For Each w As 要素窓 In 窓要素リスト
            r = r + w.パス一括置換(前, 後)
        Next
        Return r
    End Function
    Friend Sub リンク切れ削除()
        ' Visits every pane in list order by index; the list itself is not changed here.
        For i As Integer = 0 To 窓要素リスト.Count - 1
            Dim w As 要素窓 = 窓要素リスト(i)
            w.リンク切れ削除()
        Next
    End Sub


End Class

''' <summary>指定IDにホットボタンセットの処理種別 (宣言コマンドホットボタン登録共通の作業番号)</summary>
Friend Enum イベント種別 As Integer
    ホットキー起動 = 11
    ホットキーコピー = 12
    ホットキーシフト = 13
    ホットグロー起動 = 21
    ホットグローコピー = 22
    ホットグローシフト = 23
    ボタン起動 = 111
    ボタンコピー = 112
    ボタンシフト = 113
    ボタングロー起動 = 121
    ボタングローコピー = 122
    ボタングローシフト = 123
End Enum
