Partial Public Class SCATMAIN
    Inherits System.Windows.Forms.Form

#Region "デザイン画面"
#End Region

    ''' <summary>
    ''' Builds one コンリスト窓 view for the group and adds it to the panel and to コピペビューリスト, then
    ''' recurses depth-first into the child groups. Every nested group therefore gets its own view
    ''' in the same panel, and each parent's view is added before its children's views. The group is
    ''' kept in Tag so that code holding only the control can get the group back.
    ''' </summary>
    Friend Sub 下コピペパネル表示更新(ByVal 引グループ As コピペ要素グループクラス, ByVal 引パネル As Panel)
        Dim コピペビュー As New コンリスト窓(ILメルアド, 引グループ)
        コピペビュー.Tag = 引グループ
        引パネル.Controls.Add(コピペビュー)
        コピペビューリスト.Add(コピペビュー)


        ' Each call creates a new view with its own six handlers. Calling this again for the same
        ' group adds a second view, wired the same way, next to the first.
        AddHandler コピペビュー.下イベントコピペ要素クリックしました, AddressOf 下コピペ要素クリックしましたイベント
        AddHandler コピペビュー.下イベントコピペ要素右クリックしました, AddressOf 下コピペ要素右クリックしましたイベント
        AddHandler コピペビュー.下イベントLV空白クリックしました, AddressOf 下LV空白クリックしましたイベント
        AddHandler コピペビュー.下イベントLV空白右クリックしました, AddressOf 下LV空白右クリックしましたイベント
        AddHandler コピペビュー.下イベントタイトルマウスアップ, AddressOf 下イベントタイトルマウスアップ
        AddHandler コピペビュー.下イベントドラッグスタート, AddressOf 下イベントドラッグスタート

        ' A Nothing child list ends the recursion here. An empty list ends it too, because the
        ' loop simply runs zero times.
        If IsNothing(引グループ.グループリスト) Then
            'なんもしない
        Else
            For Each 仮メルアドグループ As コピペ要素グループクラス In 引グループ.グループリスト
                下コピペパネル表示更新(仮メルアドグループ, 引パネル)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Starting a drag does not move anything directly. It opens the copy-paste reorder dialog,
    ''' which saves the settings and refreshes the panels once it closes.
    ''' </summary>
    Private Sub 下イベントドラッグスタート()
        コマンドコピペ文字の並べ替え()
    End Sub

    ''' <summary>
    ''' カレントID is overwritten even when 元ID is not positive, but the rename only runs for positive
    ''' IDs. For example, 元ID = 0 leaves カレントID at 0 and opens nothing.
    ''' </summary>
    Private Sub 下イベントタイトルマウスアップ(ByVal 元ID As Integer)
        カレントID = 元ID
        If カレントID > 0 Then
            コマンドグループリネーム指定ID(カレントID)
        End If
    End Sub
    ''' <summary>
    ''' カレントID must be set before the menu opens, because the menu's item handlers (rename, delete,
    ''' theme) read カレントID rather than the group passed in here.
    ''' </summary>
    Public Sub メルアドグループ右クリックしましたイベント(ByVal 引グループ As コピペ要素グループクラス)
        カレントID = 引グループ.ID
        呼出コマンドCMSメルアドグループ(引グループ)
    End Sub
    ''' <summary>
    ''' Cursor.Position is in screen coordinates, which is what ContextMenuStrip.Show(Point)
    ''' expects, so the menu opens at the pointer.
    ''' </summary>
    Public Sub 呼出コマンドCMSメルアドノード()
        Dim locX As Integer
        Dim locY As Integer
        Dim loc As Point
        loc = Cursor.Position
        locX = loc.X
        locY = loc.Y
        CMSメルアドノード.Show(New Point(locX, locY))
    End Sub

    ''' <summary>
    ''' Hides the three group-specific items. This is used when the right-click lands on empty tree
    ''' space, where there is no particular group for them to act on.
    ''' </summary>
    Public Sub CMSメルアドグループ表示オフ()
        Dim 表示するフラグ As Boolean
        表示するフラグ = False
        TBグルボ1.Visible = 表示するフラグ
        TBグルボ2.Visible = 表示するフラグ
        TBグルボ3.Visible = 表示するフラグ
    End Sub
    ''' <summary>
    ''' Restores the three group-specific items. The menu is shared, so each caller must set
    ''' visibility before showing it.
    ''' </summary>
    Public Sub CMSメルアドグループ表示オン()
        Dim 表示するフラグ As Boolean
        表示するフラグ = True
        TBグルボ1.Visible = 表示するフラグ
        TBグルボ2.Visible = 表示するフラグ
        TBグルボ3.Visible = 表示するフラグ
    End Sub

    ''' <summary>
    ''' Visibility is switched off before Show so the menu never appears with stale group items from
    ''' an earlier group right-click.
    ''' </summary>
    Public Sub 呼出コマンドCMSメルアドグループ＿表示オフ()
        Dim locX As Integer
        Dim locY As Integer
        Dim loc As Point
        loc = Cursor.Position
        locX = loc.X
        locY = loc.Y
        CMSメルアドグループ表示オフ()
        CMSメルアドグループ.Show(New Point(locX, locY))
    End Sub

    ''' <summary>
    ''' Fills the shared group menu from the clicked group. The name goes into TBグルボ1 and the check
    ''' mark mirrors いつも展開: 0 means unchecked and any other value, for example 2, means checked.
    ''' </summary>
    Public Sub 呼出コマンドCMSメルアドグループ(ByVal 引グループ As コピペ要素グループクラス)
        Dim locX As Integer
        Dim locY As Integer
        Dim loc As Point
        loc = Cursor.Position
        locX = loc.X
        locY = loc.Y

        CMSメルアドグループ表示オン()

        TBグルボ1.Text = 引グループ.グループ名
        If 引グループ.いつも展開 = 0 Then
            TSいつも展開.Checked = False
        Else
            TSいつも展開.Checked = True
        End If

        CMSメルアドグループ.Show(New Point(locX, locY))
    End Sub

    ''' <summary>
    ''' Ctrl+click opens the label editor and a plain click copies the label's text. The Ctrl test
    ''' uses a bitmask, so Ctrl+Shift also counts as Ctrl here.
    ''' </summary>
    Public Sub 下コピペ要素クリックしましたイベント(ByVal 仮ラベル As 要素コピペラベル)
        カレントID = 仮ラベル.id
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            コマンドラベル編集指定ID(カレントID)
        Else
            ' An empty answer string copies nothing and shows no message. This also matters
            ' because Clipboard.SetText rejects an empty string.
            If 仮ラベル.回答文字列() = "" Then
                'なんもしない
            Else
                コマンドクリップにコピー(仮ラベル.回答文字列)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The clicked label's id becomes カレントID so that the right-click menu items act on that label.
    ''' </summary>
    Public Sub 下コピペ要素右クリックしましたイベント(ByVal 仮ラベル As 要素コピペラベル)
        カレントID = 仮ラベル.id
        呼出コマンドCMS右クリコピペ()
    End Sub
    ''' <summary>
    ''' A left click and a right click on blank list space both lead to the same group menu for that
    ''' list's group.
    ''' </summary>
    Public Sub 下LV空白クリックしましたイベント(ByVal 引グループ As コピペ要素グループクラス)
        カレントID = 引グループ.ID
        呼出コマンドCMS右クリコピグル()
    End Sub

    Public Sub 下LV空白右クリックしましたイベント(ByVal 引グループ As コピペ要素グループクラス)
        カレントID = 引グループ.ID
        呼出コマンドCMS右クリコピグル()
    End Sub

    ''' <summary>
    ''' Opens the copy-paste item menu at the pointer. The item it acts on was chosen earlier
    ''' through カレントID.
    ''' </summary>
    Public Sub 呼出コマンドCMS右クリコピペ()
        Dim locX As Integer
        Dim locY As Integer
        Dim loc As Point

        loc = Cursor.Position
        locX = loc.X
        locY = loc.Y
        CMS右クリコピペ.Show(New Point(locX, locY))
    End Sub
    Public Sub 呼び出しコマンドCMS呼び出しキー()
        Dim locX As Integer
        Dim locY As Integer
        Dim loc As Point

        loc = Cursor.Position
        locX = loc.X
        locY = loc.Y
        CMS呼び出しキー.Show(New Point(locX, locY))
    End Sub
    Public Sub 呼出コマンドCMS右クリコピグル()
        Dim locX As Integer
        Dim locY As Integer
        Dim loc As Point

        loc = Cursor.Position
        locX = loc.X
        locY = loc.Y
        CMS右クリコピグル.Show(New Point(locX, locY))
    End Sub
    Public Sub 呼出コマンドCMSコピペトップ()
        Dim locX As Integer
        Dim locY As Integer
        Dim loc As Point

        loc = Cursor.Position
        locX = loc.X
        locY = loc.Y
        CMS右クリコピペトップ.Show(New Point(locX, locY))
    End Sub

    ''' <summary>
    ''' Only a click whose hit test includes the Label flag recolours the node. Clicks on the
    ''' plus/minus glyph, the icon or the indent area leave the colour unchanged.
    ''' </summary>
    Private Sub treeView1_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)

        Dim info As TreeViewHitTestInfo = CType(sender, TreeView).HitTest(e.Location)
        If (info.Location And TreeViewHitTestLocations.Label) <> 0 Then
            e.Node.ForeColor = Color.Aqua
        End If
    End Sub

    ''' <summary>
    ''' The node under the pointer is selected first, so SelectedNode reflects this click rather
    ''' than the previous selection. GetNodeAt returns Nothing over empty space.
    ''' </summary>
    Private Sub TVメルアド_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TVメルアド.MouseDown
        TVメルアド.SelectedNode = TVメルアド.GetNodeAt(e.X, e.Y)
        ' On empty space the root mail-address group becomes current. A right-click there shows
        ' the group menu with the group-specific items hidden.
        If IsNothing(TVメルアド.SelectedNode) Then
            カレントID = モジュ親父.メルアドグループ.ID
            Select Case e.Button
                Case MouseButtons.Left
                    'なんもしない
                Case MouseButtons.Middle
                    'なんもしない
                Case MouseButtons.Right
                    呼出コマンドCMSメルアドグループ＿表示オフ()
            End Select
            Exit Sub
        End If
        ' For a group node, the expansion state is recorded before the click can toggle it, and a
        ' right-click opens the group menu filled from that group.
        If TypeOf (TVメルアド.SelectedNode.Tag) Is コピペ要素グループクラス Then
            '処理
            クリック前展開済 = TVメルアド.SelectedNode.IsExpanded
            Dim 仮グループ As コピペ要素グループクラス = CType(TVメルアド.SelectedNode.Tag, コピペ要素グループクラス)
            カレントID = 仮グループ.ID
            Select Case e.Button
                Case MouseButtons.Left
                    'なんもしない
                Case MouseButtons.Middle
                    'なんもしない
                Case MouseButtons.Right
                    メルアドグループ右クリックしましたイベント(仮グループ)
                Case Else
            End Select
        ElseIf TypeOf (TVメルアド.SelectedNode.Tag) Is 要素コピペラベル Then
            '処理
            Dim 仮ラベル As 要素コピペラベル = CType(TVメルアド.SelectedNode.Tag, 要素コピペラベル)
            カレントID = 仮ラベル.id
        Else
            カレントID = -1
        End If

    End Sub

    ''' <summary>
    ''' Walks up the Parent chain, so it returns True when parentNode is any ancestor and not only
    ''' the direct parent. For example, with root→A→B, calling it with (root, B) checks B.Parent =
    ''' A, then recurses with A, whose Parent is root, giving True. If parentNode is Nothing, any
    ''' top-level node also gives True.
    ''' </summary>
    Private Shared Function IsChildNode(ByVal parentNode As TreeNode, ByVal childNode As TreeNode) As Boolean
        If childNode.Parent Is parentNode Then
            Return True

        ElseIf (childNode.Parent IsNot Nothing) Then
            Return IsChildNode(parentNode, childNode.Parent)

        Else
            Return False

        End If
    End Function

    ''' <summary>
    ''' Delete runs only for a positive カレントID, so the -1 set for unknown node tags, and any
    ''' non-positive ID, does nothing.
    ''' </summary>
    Private Sub グループを削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBグルボ2.Click
        If カレントID > 0 Then
            コマンドグループ削除指定ID(カレントID, モジュ親父.メルアドグループ)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub テーマの変更ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles テーマの変更ToolStripMenuItem.Click
        If カレントID > 0 Then
            コマンドテーマ変更指定ID(カレントID, モジュ親父.メルアドグループ)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        If カレントID > 0 Then
            ラベル削除せよコピペメルアド共通(カレントID, モジュ親父.メルアドグループ)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If カレントID > 0 Then
            コマンド既存メルアド編集指定ID(カレントID)
        Else
            Exit Sub
        End If
    End Sub

#Region "一括登録"

    ''' <summary>
    ''' Every non-blank line of the dialog text becomes a new mail-address group under カレントID.
    ''' Settings are saved and the screen refreshed once, after all the lines are added.
    ''' </summary>
    Public Sub 呼出コマンドメルアドグループ一括登録()
        Dim フォーム As New コピペ文字列一括登録フォーム()
        フォーム.グループ化()
        フォーム.ShowDialog()
        If フォーム.決定しました Then
            If フォーム.決定本文 = "" Then
                Exit Sub
            End If

            Dim 定形 As String
            定形 = フォーム.決定本文
            定形 = 定形.Trim()
            定形 = 標準.取得文字列改行統一(定形)

            ' Trimming first means that input made only of whitespace and line breaks stops here.
            If 定形 = "" Then
                Exit Sub
            End If
            If 定形.Length = 0 Then
                Exit Sub
            End If

            Dim 改行 As String

            改行 = vbCrLf
            Dim 分割結果 As String()
            分割結果 = Split(定形, 改行)
            If 分割結果.Length = 0 Then Exit Sub

            Dim 検索LQ As コピペ要素グループクラス
            検索LQ = モジュ親父.メルアドグループ.取得グループ番号指定(カレントID)

            Dim 行 As String
            For Each 行 In 分割結果
                If 行 <> "" Then
                    モジュ親父.メルアドグループ.新規グループ登録_再表示必須(行, カレントID)
                Else

                End If
            Next
            設定保存_デフォルト()
            画面リフレッシュ()
        Else

        End If

    End Sub

#End Region

#Region "グループ命令"

    ''' <summary>
    ''' InputBox returns an empty string when the user cancels, so the empty check is what stops a
    ''' cancelled prompt before anything is registered.
    ''' </summary>
    Friend Sub コマンドメルアドグループ追加指定ID(ByVal 引id As Integer)
        Dim 新しい名前 As String
        新しい名前 = InputBox("新しいメルアドグループを作成します" + vbCrLf + _
"メルアドグループに名前をつけてください", "メルアドグループ名入力", _
"新しいメルアドグループ")
        If IsNothing(新しい名前) Then
            Exit Sub
        End If
        If 新しい名前 = "" Then
            Exit Sub
        End If
        モジュ親父.メルアドグループ.新規グループ登録_再表示必須(新しい名前, 引id)
        設定保存_デフォルト()
        画面リフレッシュ()
    End Sub

    ''' <summary>
    ''' Same flow as the mail-address version, but the new group goes into the copy-paste tree under
    ''' 引id.
    ''' </summary>
    Friend Sub コマンドコピペパネル追加指定ID(ByVal 引id As Integer)
        Dim 新しい名前 As String
        新しい名前 = InputBox("新しいコピペパネルを作成します" + vbCrLf + _
        "コピペパネルに名前をつけてください", "パネル名入力", _
        "新しいコピペパネル")
        If IsNothing(新しい名前) Then
            Exit Sub
        End If
        If 新しい名前 = "" Then
            Exit Sub
        End If
        モジュ親父.コピペグループ.新規グループ登録_再表示必須(新しい名前, 引id)
        設定保存_デフォルト()
        画面リフレッシュ()
    End Sub

#End Region

#Region "メルアド命令"

    ''' <summary>
    ''' An ID not found in the mail-address tree does nothing. Saving and refreshing happen only
    ''' when the edit form reports that a change was confirmed.
    ''' </summary>
    Public Sub コマンド既存メルアド編集指定ID(ByVal 引id As Integer)

        Dim 仮ラベル As 要素コピペラベル = モジュ親父.メルアドグループ.取得ラベル番号指定(引id)
        If Not IsNothing(仮ラベル) Then
            If 仮ラベル.呼出コマンドメルアドフォーム() Then
                設定保存_デフォルト()
                メルアドとコピペパネル更新()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The label is looked up in the copy-paste tree. After a confirmed edit, any node in TVメルアド
    ''' with the same id is given the label's new title.
    ''' </summary>
    Public Sub コマンドラベル編集指定ID(ByVal 引id As Integer)
        Dim 仮ラベル As 要素コピペラベル = モジュ親父.コピペグループ.取得ラベル番号指定(引id)
        If Not IsNothing(仮ラベル) Then
            If 仮ラベル.呼出コマンドコピペフォーム() Then
                設定保存_デフォルト()
                メルアドとコピペパネル更新()
                '全部ノードにリネーム処理
                Dim フォルダ名 As String
                フォルダ名 = 仮ラベル.タイトル
                Dim pt As TreeNode
                ' The search stops at the first top-level subtree that reports a match, so only
                ' the first node carrying this id is renamed.
                For Each pt In TVメルアド.Nodes
                    If 全部ノードにリネーム処理ID指定(pt, フォルダ名, 引id) = True Then
                        Exit For
                    Else
                        '知らん
                    End If
                Next
            Else

            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The label is deleted only after Yes; No leaves the data and the screen untouched.
    ''' </summary>
    Public Sub コマンドラベル削除指定ID(ByVal 引id As Integer)
        If MsgBox("文字を削除しますか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
            モジュ親父.コピペグループ.指定IDラベル削除(引id)
            設定保存_デフォルト()
            メルアドとコピペパネル更新()
        Else
            Exit Sub
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Clearing sets both colours to Transparent. Otherwise Transparent means "not picked", so a
    ''' colour the user left unchosen keeps its old value. For example, picking only a dark colour
    ''' leaves the light colour unchanged.
    ''' </summary>
    Public Sub コマンドテーマ変更指定ID(ByVal 引id As Integer, ByVal 引グループ As コピペ要素グループクラス)
        Dim フォーム As New テーマ選択パネル()
        フォーム.ShowDialog()
        If フォーム.決定しました Then

            If フォーム.クリアしました Then
                引グループ.セット濃色(引id, Color.Transparent)
                引グループ.セット薄色(引id, Color.Transparent)
            Else
                If フォーム.決定濃色 <> Color.Transparent Then
                    引グループ.セット濃色(引id, フォーム.決定濃色)
                End If
                If フォーム.決定薄色 <> Color.Transparent Then
                    引グループ.セット薄色(引id, フォーム.決定薄色)
                End If
            End If
            設定保存_デフォルト()
            画面リフレッシュ()
        Else
            'なんもしない
        End If
    End Sub

    ''' <summary>
    ''' Depth-first search by id. A match sets that node's text and stops without looking at its
    ''' children. A node whose Tag is neither a group nor a label returns False without searching
    ''' below it.
    ''' </summary>
    Public Function 全部ノードにリネーム処理ID指定(ByVal 引ノード As TreeNode, ByVal フォルダ名 As String, ByVal 引id As Integer)
        Dim 仮id As Integer = -1
        If TypeOf (引ノード.Tag) Is コピペ要素グループクラス Then
            Dim 仮グループ As コピペ要素グループクラス = CType(引ノード.Tag, コピペ要素グループクラス)
            仮id = 仮グループ.ID
        ElseIf TypeOf (引ノード.Tag) Is 要素コピペラベル Then
            Dim 仮ラベル As 要素コピペラベル = CType(引ノード.Tag, 要素コピペラベル)
            仮id = 仮ラベル.id
        Else
            Return False
        End If

        If 仮id = 引id Then
            引ノード.Text = フォルダ名
            Return True
        End If

        Dim 子ノードを取得します As TreeNode
        For Each 子ノードを取得します In 引ノード.Nodes
            If 全部ノードにリネーム処理ID指定(子ノードを取得します, フォルダ名, 引id) = True Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The rename panel opens at the pointer position. An empty name is ignored, and the screen is
    ''' refreshed whether the dialog was confirmed or cancelled.
    ''' </summary>
    Friend Sub コマンドメルアドグループリネーム指定ID(ByVal 引id As Integer)
        Dim locX As Integer
        Dim locY As Integer
        Dim loc As Point

        loc = Cursor.Position
        locX = loc.X
        locY = loc.Y

        Dim 対象 As コピペ要素グループクラス
        対象 = モジュ親父.メルアドグループ.取得グループ番号指定(引id)
        Dim リネームパネル As New 自作CMSパネル(対象.グループ名)
        'リネームパネル
        リネームパネル.Left = locX
        リネームパネル.Top = locY
        リネームパネル.ShowDialog()
        If リネームパネル.決定しました Then
            If リネームパネル.決定名 <> "" Then
                対象.グループ名 = リネームパネル.決定名
            End If
        Else

        End If

        画面リフレッシュ()
    End Sub
    ''' <summary>
    ''' Same as the mail-address rename, but the group is looked up in the copy-paste tree.
    ''' </summary>
    Friend Sub コマンドグループリネーム指定ID(ByVal 引id As Integer)
        Dim locX As Integer
        Dim locY As Integer
        Dim loc As Point

        loc = Cursor.Position
        locX = loc.X
        locY = loc.Y

        Dim 対象 As コピペ要素グループクラス
        対象 = モジュ親父.コピペグループ.取得グループ番号指定(引id)
        'リネームパネル
        Dim リネームパネル As New 自作CMSパネル(対象.グループ名)
        リネームパネル.Left = locX
        リネームパネル.Top = locY
        リネームパネル.ShowDialog()
        If リネームパネル.決定しました Then
            If リネームパネル.決定名 <> "" Then
                対象.グループ名 = リネームパネル.決定名
            End If
        Else

        End If

        画面リフレッシュ()
    End Sub

    ''' <summary>
    ''' Two Yes answers are needed before the group with 引id is removed from 引グループ. A No at either
    ''' prompt leaves everything unchanged.
    ''' </summary>
    Friend Sub コマンドグループ削除指定ID(ByVal 引id As Integer, ByVal 引グループ As コピペ要素グループクラス)
        Dim YN As MsgBoxResult
        YN = MsgBox("グループを削除しますか？", MsgBoxStyle.YesNo, "確認")
        If YN = MsgBoxResult.Yes Then

            YN = MsgBox("復帰できませんがよろしいですか？", MsgBoxStyle.YesNo, "確認")
            If YN = MsgBoxResult.Yes Then
                引グループ.指定IDグループ削除(引id)
                設定保存_デフォルト()
                メルアドとコピペパネル更新()
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Only non-right clicks on label nodes with non-empty text act here. Ctrl is checked before
    ''' Shift, so Ctrl+Shift edits instead of combining.
    ''' </summary>
    Private Sub TVコピペ_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TVメルアド.NodeMouseClick
        If TypeOf (e.Node.Tag) Is 要素コピペラベル Then
            '処理
            If e.Button <> MouseButtons.Right Then

                Dim 仮ラベル As 要素コピペラベル = CType(e.Node.Tag, 要素コピペラベル)
                Dim 構造文字列 As String
                構造文字列 = 仮ラベル.回答文字列()
                If 構造文字列 <> "" Then
                    'クリップボードにセット
                    If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                        カレントID = 仮ラベル.id
                        コマンド既存メルアド編集指定ID(仮ラベル.id)
                    ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                        'スペシャルモード
                        Dim 文字列 As String = ""
                        If System.Windows.Forms.Clipboard.ContainsText Then
                            文字列 = System.Windows.Forms.Clipboard.GetText()
                        End If

                        ' If the clipboard holds, or contains, a mail address, that text is kept
                        ' in front of the label text. For example, clipboard "a@b" and label "x"
                        ' give "a@b;", CRLF, "x".
                        If 標準.判定メルアドです(文字列) Then
                            'メルアドに区切りと改行を付ける
                            コマンドクリップにコピー(文字列 + ";" + vbCrLf + 構造文字列)

                        ElseIf 標準.判定メルアド含む(文字列) Then
                            'メルアドに区切りと改行を付ける
                            コマンドクリップにコピー(文字列 + ";" + vbCrLf + 構造文字列)
                        Else
                            '普通にコピー
                            コマンドクリップにコピー(構造文字列)
                        End If
                    Else
                        'シングル
                        コマンドクリップにコピー(構造文字列)
                    End If

                End If



            End If
        ElseIf TypeOf (e.Node.Tag) Is コピペ要素グループクラス Then
            'グループ
        Else
            'いったい何？！
        End If
    End Sub


    ''' <summary>
    ''' After setting the text, the clipboard is read back to confirm the copy. On success a
    ''' half-second message is shown, the UI thread sleeps 500 ms, and the window is then
    ''' auto-minimised. Callers check for empty text first, because Clipboard.SetText rejects an
    ''' empty string.
    ''' </summary>
    Public Sub コマンドクリップにコピー(ByVal 引文字列 As String)

        Clipboard.SetText(引文字列)

        If Clipboard.ContainsText Then
            共有.自動的に閉じるメッセージ("♪コピーしました♪" + vbCrLf + Clipboard.GetText(), 0.5)
            Call System.Threading.Thread.Sleep(500)
            自動最小化処理実行()
        Else
            共有.自動的に閉じるメッセージ("★★エラー：クリップボードに入りませんでした★★", 3)
        End If

    End Sub

    ''' <summary>
    ''' When カレントID is positive, the reorder window opens already expanded to it. Settings are saved
    ''' and the panels refreshed whatever the dialog's outcome.
    ''' </summary>
    Public Sub コマンドメルアド文字の並べ替え()

        Dim 並べ替え窓 As Fm並べ替え
        並べ替え窓 = New Fm並べ替え(TVメルアド)
        If カレントID > 0 Then
            並べ替え窓.指定IDまで展開(カレントID)
        End If

        並べ替え窓.ShowDialog()
        設定保存_デフォルト()
        メルアドとコピペパネル更新()
    End Sub

    ''' <summary>
    ''' The reorder dialog is built with False instead of the tree view. As with the mail-address
    ''' version, it saves and refreshes after closing.
    ''' </summary>
    Public Sub コマンドコピペ文字の並べ替え()
        Dim 並べ替え窓 = New Fm並べ替え(False)
        並べ替え窓.ShowDialog()
        設定保存_デフォルト()
        メルアドとコピペパネル更新()
    End Sub

    Private Sub 設定をバックアップ保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設定をバックアップ保存ToolStripMenuItem.Click
        コマンド勝手に設定保存()
        MsgBox("マイドキュメント内のSCUTフォルダにバックアップ保存しました")
    End Sub


    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB中級6タスク.Click
        コマンドライン実行("taskmgr")
    End Sub

#Region "テーマ"

    ''' <summary>
    ''' Resets the main colours to Transparent and clears the colours of all three group trees, then
    ''' redraws everything.
    ''' </summary>
    Public Sub コマンドテーマ初期化()
        モジュ親父.濃色 = Color.Transparent
        モジュ親父.薄色 = Color.Transparent
        モジュ親父.シリ窓グループ.色初期化()
        モジュ親父.コピペグループ.色初期化()
        モジュ親父.メルアドグループ.色初期化()
        画面リフレッシュ()
    End Sub

#End Region

    ''' <summary>
    ''' Both splitters share this handler. Resizing is skipped while the form is hidden.
    ''' </summary>
    Private Sub Sコン_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Sコンテナ上下.SplitterMoved, Sコンテナ左右.SplitterMoved
        If Me.Visible = False Then Exit Sub
        画面リサイズ()
    End Sub

#Region "スイッチ"

    Private Sub L矢上_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L下パネルスイッチ.Click
        下パネルスイッチ()
    End Sub

    Private Sub L矢右_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L左パネルスイッチ.Click
        左パネルスイッチ()
    End Sub

    ''' <summary>
    ''' Each call flips the collapsed state, so two calls restore the original layout. The arrow
    ''' icon and the layout are updated after every flip.
    ''' </summary>
    Public Sub 左パネルスイッチ()
        Sコンテナ左右.Panel1Collapsed = Not Sコンテナ左右.Panel1Collapsed
        左パネルアイコン更新()
        画面リサイズ()
    End Sub
    Public Sub 下パネルスイッチ()
        Sコンテナ上下.Panel2Collapsed = Not Sコンテナ上下.Panel2Collapsed
        下パネルアイコン更新()
        画面リサイズ()
    End Sub

    ''' <summary>
    ''' A collapsed left panel shows the right arrow and an open one shows the left arrow.
    ''' </summary>
    Public Sub 左パネルアイコン更新()
        If Sコンテナ左右.Panel1Collapsed = True Then
            L左パネルスイッチ.Image = My.Resources.矢右
        Else
            L左パネルスイッチ.Image = My.Resources.矢左
        End If
    End Sub

    ''' <summary>
    ''' A collapsed bottom panel shows the up arrow and an open one shows the down arrow.
    ''' </summary>
    Public Sub 下パネルアイコン更新()
        If Sコンテナ上下.Panel2Collapsed Then
            L下パネルスイッチ.Image = My.Resources.矢上
        Else
            L下パネルスイッチ.Image = My.Resources.矢下
        End If
    End Sub

    Private Sub L矢上_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles L下パネルスイッチ.MouseEnter
        L下パネルスイッチ.BackColor = Color.Turquoise
    End Sub

    Private Sub L矢上_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles L下パネルスイッチ.MouseLeave
        ' On leaving, the hover colour is replaced by the current theme colour from モジュ親父.こい(),
        ' not by a fixed colour.
        L下パネルスイッチ.BackColor = モジュ親父.こい()
    End Sub

    Private Sub L矢右_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles L左パネルスイッチ.MouseEnter
        L左パネルスイッチ.BackColor = Color.Turquoise
    End Sub

    Private Sub L矢右_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles L左パネルスイッチ.MouseLeave
        L左パネルスイッチ.BackColor = モジュ親父.こい()
    End Sub

#End Region

    Private Sub パネルの分割数たてよこToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles パネルの分割数たてよこToolStripMenuItem.Click
        コマンド行列増減()
    End Sub

#Region "ユーティリティ"

    Private Sub 新しいリンクパネルを追加ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新しいリンクパネルを追加ToolStripMenuItem.Click
        If MsgBox("リンクパネルを追加しますか？" + vbCrLf + "１行分追加します", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
            コマンドパネル追加()
        Else

        End If

    End Sub

    Private Sub バージョン情報ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        MsgBox(標準.バージョン文字列())
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        画面リフレッシュ()
    End Sub

    ''' <summary>
    ''' The window is minimised before the folder for 日前 days ago is opened.
    ''' </summary>
    Public Sub 作業フォルダを開く(ByVal 日前 As Integer)
        自動最小化処理実行()
        パスを開く(標準.パス取得日前の保存先フォルダ(日前))
    End Sub
#End Region

#Region "起動時チェック"

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        はじめてガイド()
    End Sub

#End Region

#Region "グルボ"


    Private Sub グループ名前を変更ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBグルボ1.Click
        If カレントID > 0 Then
            コマンドメルアドグループリネーム指定ID(カレントID)
        Else
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' The item labels are rebuilt each time the drop-down opens, so their dates follow the current
    ''' day. Item N opens the folder from N days ago, matching the click handlers below.
    ''' </summary>
    Private Sub TSB今日の保存先_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB中級7今日の.DropDownOpening
        TB作業フォルダ開く1.Text = 標準.取得日付文字列指定日数前曜日付き(1) & "：１日前【きのう】の作業フォルダ"
        TB作業フォルダ開く2.Text = 標準.取得日付文字列指定日数前曜日付き(2) & "：２日前【おととい】の作業フォルダ"
        TB作業フォルダ開く3.Text = 標準.取得日付文字列指定日数前曜日付き(3) & "：３日前の作業フォルダ"
        TB作業フォルダ開く4.Text = 標準.取得日付文字列指定日数前曜日付き(4) & "：４日前の作業フォルダ"
        TB作業フォルダ開く5.Text = 標準.取得日付文字列指定日数前曜日付き(5) & "：５日前の作業フォルダ"
        TB作業フォルダ開く6.Text = 標準.取得日付文字列指定日数前曜日付き(6) & "：６日前の作業フォルダ"
        TB作業フォルダ開く7.Text = 標準.取得日付文字列指定日数前曜日付き(7) & "：７日前の作業フォルダ"
    End Sub
    Private Sub 昨日の作業フォルダToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB作業フォルダ開く1.Click
        作業フォルダを開く(1)
    End Sub

    Private Sub TB作業フォルダ開く2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB作業フォルダ開く2.Click
        作業フォルダを開く(2)
    End Sub

    Private Sub TB作業フォルダ開く3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB作業フォルダ開く3.Click
        作業フォルダを開く(3)
    End Sub

    Private Sub TB作業フォルダ開く4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB作業フォルダ開く4.Click
        作業フォルダを開く(4)
    End Sub

    Private Sub TB作業フォルダ開く5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB作業フォルダ開く5.Click
        作業フォルダを開く(5)
    End Sub

    Private Sub TB作業フォルダ開く6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB作業フォルダ開く6.Click
        作業フォルダを開く(6)
    End Sub

    Private Sub 一昨日の作業フォルダToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB作業フォルダ開く7.Click
        作業フォルダを開く(7)
    End Sub
    Private Sub TB日付文字_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs)
        画面更新日付文字列ボタン()
    End Sub

    Public Sub 画面更新日付文字列ボタン()
    End Sub
    ''' <summary>
    ''' The date text is chosen by the saved index in My.Settings. An empty result shows the error
    ''' message instead of calling the clipboard, which would reject empty text.
    ''' </summary>
    Public Sub コマンド日付文字列クリック()
        Dim 構造文字列 As String
        構造文字列 = 標準.日付文字列取得(My.Settings.日付文字列番号)
        If 構造文字列 <> "" Then
            'クリップボードにセット
            コマンドクリップにコピー(構造文字列)
        Else
            共有.自動的に閉じるメッセージ("★★エラー：クリップボードに入りませんでした★★", 3)
        End If

    End Sub
#End Region

End Class
