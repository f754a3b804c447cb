''' <summary>
''' Shows a tree of groups and labels taken from the copy-paste model or the mail-address model, and
''' lets the user rearrange it by drag and drop. Each node's Tag holds the model object it shows,
''' either a コピペ要素グループクラス or a 要素コピペラベル. The drag handlers read IDs from these tags. DragOver only
''' settles the cursor effect and highlights the target. DragDrop changes the tree first and then
''' calls the model chosen by メルアドです, so both stay in step. The checked state of R移動 chooses between
''' nesting a node under a group and reordering it among its siblings.
''' </summary>
Public Class Fm並べ替え
    ''' <summary>
    ''' Picks the model that a drop writes to: True for メルアドグループ, False for コピペグループ. The second
    ''' constructor always sets it to True.
    ''' </summary>
    Dim メルアドです As Boolean = True
    Public Sub New(ByVal 引メルアドです As Boolean)
        メルアドです = 引メルアドです
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim title As String = 宣言.モジュ親父.コピペグループ.グループ名
        ' Image index 0 marks groups and index 1 marks labels throughout the form. Drag handlers
        ' decide by Tag type, not by image.
        Dim node As New TreeNode(title, 0, 0)
        node.Tag = 宣言.モジュ親父.コピペグループ
        TVコピペ.Nodes.Add(node)
        ' Fills the root's children from the model recursively. Only the root is then expanded, so
        ' deeper groups start collapsed.
        TVコピペ表示更新(宣言.モジュ親父.コピペグループ, node.Nodes)
        TVコピペ.Nodes(0).Expand()
    End Sub
    ''' <summary>
    ''' Depth first: each child group is added and fully filled before its next sibling. A level's
    ''' labels come after all of its groups. A Nothing グループリスト is skipped, so only that group's
    ''' labels are added.
    ''' </summary>
    Friend Sub TVコピペ表示更新(ByVal 引グループ As コピペ要素グループクラス, ByVal 引ノード As TreeNodeCollection)
        If Not IsNothing(引グループ.グループリスト) Then
            For Each グループ As コピペ要素グループクラス In 引グループ.グループリスト
                Dim node As New TreeNode(グループ.グループ名, 0, 0)
                node.Tag = グループ
                引ノード.Add(node)
                TVコピペ表示更新(グループ, node.Nodes)
            Next

        End If
        For Each iラベル As 要素コピペラベル In 引グループ.ラベルリスト
            Dim node As New TreeNode(iラベル.タイトル, 1, 1)
            node.Tag = iラベル
            引ノード.Add(node)

        Next
    End Sub
    '--------
    Public Sub New(ByVal TV As TreeView)
        メルアドです = True
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim title As String = 宣言.モジュ親父.メルアドグループ.グループ名
        ' Only the root takes its title and Tag from メルアドグループ. Everything below it is copied from
        ' the passed TreeView, not rebuilt from the model.
        Dim node As New TreeNode(title, 0, 0)
        node.Tag = 宣言.モジュ親父.メルアドグループ
        TVコピペ.Nodes.Add(node)
        ツリーコピー(node.Nodes, TV.Nodes)
        ' Expands only the root, so the copied groups below it start collapsed.
        TVコピペ.Nodes(0).Expand()
    End Sub

    ''' <summary>
    ''' Makes new nodes that share each source node's Tag object, so the copies still point at the
    ''' same model items.
    ''' </summary>
    Sub ツリーコピー(ByVal 先 As TreeNodeCollection, ByVal 元 As TreeNodeCollection)
        For Each tn As TreeNode In 元
            ' The selected image is also set from ImageIndex, so a node keeps its icon when
            ' selected.
            Dim dt As New TreeNode(tn.Text, tn.ImageIndex, tn.ImageIndex)
            dt.Tag = tn.Tag
            先.Add(dt)
            ' Recursion follows only group-tagged nodes. Children of a node with any other Tag are
            ' not copied.
            If TypeOf (tn.Tag) Is コピペ要素グループクラス Then
                ツリーコピー(dt.Nodes, tn.Nodes)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Closes the form. Drops have already written their changes to the model, so closing has
    ''' nothing more to save.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
    Private Sub treeView1_NodeMouseClick(sender As Object,
                                         e As TreeNodeMouseClickEventArgs)

        ' A hit test tells whether the click fell on the node's text rather than its icon, indent
        ' or expand box.
        Dim tvhti As TreeViewHitTestInfo = CType(sender, TreeView).HitTest(e.Location)

        ' Only a click on the text turns the node Aqua. Other parts of the row leave its colour
        ' unchanged.
        If (tvhti.Location And TreeViewHitTestLocations.Label) <> 0 Then
            e.Node.ForeColor = Color.Aqua
        End If
    End Sub
    ''' <summary>
    ''' Clicking empty space makes GetNodeAt return Nothing, which clears the selection.
    ''' </summary>
    Private Sub TVコピペ_MouseDown(sender As Object, e As MouseEventArgs) Handles TVコピペ.MouseDown

        TVコピペ.SelectedNode = TVコピペ.GetNodeAt(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' DoDragDrop does not return until the drop is over. It then returns the effect that DragOver
    ''' and DragDrop settled on.
    ''' </summary>
    Private Sub TVコピペ_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles TVコピペ.ItemDrag
        'ドラッグアンドドロップを開始
        Dim tv As TreeView = CType(sender, TreeView)

        'ドラッグするノードを選択する
        tv.SelectedNode = CType(e.Item, TreeNode)
        ' Focus keeps the selected drag source highlighted while the drag runs.
        tv.Focus()
        Dim dde As DragDropEffects = tv.DoDragDrop(e.Item, DragDropEffects.All)
        ' Only a Move result removes the original node. A copy or a rejected drop (None) leaves it
        ' in place.
        If (dde And DragDropEffects.Move) = DragDropEffects.Move Then
            'ノードを削除する

            tv.Nodes.Remove(CType(e.Item, TreeNode))
        End If
    End Sub


    ''' <summary>
    ''' Runs on every pointer move during a drag. It first picks Copy or Move from the keys, then
    ''' narrows that to None when the node under the pointer is not a valid target.
    ''' </summary>
    Private Sub TVコピペ_DragOver(sender As Object, e As DragEventArgs) Handles TVコピペ.DragOver
        Dim 判定兄弟 As Boolean = True
        'ノードがドラッグされているときはマウスカーソルを変更する
        If e.Data.GetDataPresent(GetType(TreeNode)) Then
            ' Copy needs both the bit-8 key state and Copy among the allowed effects. Without Copy
            ' it falls back to Move.
            If (e.KeyState And 8) = 8 _
                    And (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                'Ctrlキーが押されていればCopy
                e.Effect = DragDropEffects.Copy
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                'それ以外はMove
                e.Effect = DragDropEffects.Move

            Else
                'MoveもコピーもできないときはカーソルをNoDropにする
                e.Effect = DragDropEffects.None
            End If
        Else
            'ノード以外はドラッグアンドドロップを受け付けない
            e.Effect = DragDropEffects.None
        End If
        If e.Effect <> DragDropEffects.None Then

            Dim tv As TreeView = CType(sender, TreeView)
            'マウスポインタの位置のノードを取得
            Dim target_node As TreeNode = tv.GetNodeAt(tv.PointToClient(New Point(e.X, e.Y)))
            'ドラッグされているデータ (TreeNode) を取得
            Dim source_node As TreeNode = CType(e.Data.GetData(GetType(TreeNode)), TreeNode)
            ' Hovering over empty space below the last node rejects the drop.
            If IsNothing(target_node) Then
                e.Effect = DragDropEffects.None
            Else
                ' In this mode only groups can receive a node. Labels never accept a drop.
                If R移動.Checked Then
                    If TypeOf (target_node.Tag) Is 要素コピペラベル Then
                        e.Effect = DragDropEffects.None
                    ElseIf TypeOf (target_node.Tag) Is コピペ要素グループクラス Then
                        ' 切替時間 is a Static local, so it keeps its value across DragOver calls for
                        ' the life of this form. It is the start of the current hover timing.
                        Static 切替時間 As Date = Date.Now
                        ' The hover timing lets a group expand or collapse, and the tree scroll,
                        ' while the pointer rests during a drag.
                        With 切替時間
                            Dim res As Integer
                            ' After a gap of more than 1800 ms the timer restarts, so res is about
                            ' 0 on the next line. Example: the last reset was 2000 ms ago, so the
                            ' timer is reset and nothing toggles. The timer is not reset when the
                            ' pointer moves to another node.
                            res = Date.Now.Subtract(切替時間).TotalMilliseconds
                            If res > 1800 Then 切替時間 = Date.Now

                            res = Date.Now.Subtract(切替時間).TotalMilliseconds
                            If res > 1800 Then 切替時間 = Date.Now

                            ' After 1000 ms without a reset, the group under the pointer toggles
                            ' and the timer restarts. A steady hover therefore toggles about once
                            ' a second.
                            If res >= 1000 Then
                                Select Case target_node.IsExpanded
                                    Case False
                                        target_node.Expand()

                                    ' 判定兄弟 is always True here, so this case collapses an expanded
                                    ' group.
                                    Case 判定兄弟
                                        target_node.Collapse()
                                End Select

                                切替時間 = Date.Now
                            ElseIf res >= 350 Then

                                'ローダウン時 表示更新
                                If Not target_node.PrevVisibleNode Is Nothing AndAlso target_node.PrevVisibleNode.IsVisible = False Then
                                    ' From 350 ms on, a hidden neighbour of the target is scrolled
                                    ' into view. Each scroll restarts the timer, so scrolling
                                    ' proceeds in steps.
                                    target_node.PrevVisibleNode.EnsureVisible()
                                    切替時間 = Date.Now
                                End If


                                'ハイアップ時 表示更新
                                If Not target_node.NextVisibleNode Is Nothing AndAlso target_node.NextVisibleNode.IsVisible = False Then
                                    target_node.NextVisibleNode.EnsureVisible()
                                    切替時間 = Date.Now
                                End If

                            End If

                        End With
                        ' Rejects a drop onto the dragged node itself or onto any node inside it.
                        ' That would put a node under its own subtree.
                        If Not (target_node Is Nothing) AndAlso target_node IsNot source_node AndAlso (Not IsChildNode(source_node, target_node)) Then
                            'ドロップ先をSelectedにする
                            If Not target_node.IsSelected Then
                                tv.SelectedNode = target_node
                            End If
                        Else
                            e.Effect = DragDropEffects.None
                        End If
                    End If
                Else
                    ' Reorder mode rejects targets that are not siblings of the source. It also
                    ' rejects a target of a different kind, group versus label.
                    If Not (target_node Is Nothing) AndAlso target_node IsNot source_node AndAlso 判定兄弟ノードです(source_node, target_node) Then
                        ' Groups reorder only among groups, and labels only among labels.
                        If 判定ふたつは同じクラス種ですノード比較(target_node, source_node) Then
                            If Not target_node.IsSelected Then
                                tv.SelectedNode = target_node
                            End If
                        Else
                            e.Effect = DragDropEffects.None
                        End If
                    Else
                        e.Effect = DragDropEffects.None
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the position of the matching node within its parent's Nodes, or -1 if none matches.
    ''' Group IDs and label IDs are compared against the same 番号. Each child list is scanned from
    ''' its end, and the first match returns.
    ''' </summary>
    Public Function 取得idx(ByVal 番号 As Long) As Integer
        For Each node As TreeNode In GetAllNodes(Me.TVコピペ.Nodes)
            ' Only children are examined, so a node with no parent is never matched.
            For idx As Integer = node.Nodes.Count - 1 To 0 Step -1
                Dim tn As TreeNode = node.Nodes(idx)
                If IsNothing(tn) Then Continue For
                If TypeOf (tn.Tag) Is コピペ要素グループクラス Then
                    Dim gp As コピペ要素グループクラス = tn.Tag
                    If gp.ID = 番号 Then
                        Return idx
                    End If
                ElseIf TypeOf (tn.Tag) Is 要素コピペラベル Then
                    Dim gp As 要素コピペラベル = tn.Tag
                    If gp.id = 番号 Then
                        Return idx
                    End If
                End If
            Next
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Has no declared return type, so it returns Object boxing True or False.
    ''' </summary>
    Public Function 判定ふたつは同じクラス種ですノード比較(ByVal 先ノード As TreeNode, 元ノード As TreeNode)
        If TypeOf (先ノード.Tag) Is コピペ要素グループクラス Then '先のルートはグループクラスであること
            If TypeOf (元ノード.Tag) Is コピペ要素グループクラス Then
                Return True
            End If
        End If
        If TypeOf (先ノード.Tag) Is 要素コピペラベル Then
            If TypeOf (元ノード.Tag) Is 要素コピペラベル Then

                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Repeats the DragOver target checks, because a drop can arrive where the last DragOver check
    ''' did not run.
    ''' </summary>
    Private Sub TreeView1_DragDrop(sender As Object, e As DragEventArgs) Handles TVコピペ.DragDrop
        Dim 判定兄弟 As Boolean = True
        If e.Data.GetDataPresent(GetType(TreeNode)) Then
            Dim tv As TreeView = CType(sender, TreeView)
            'ドラッグされたデータ (TreeNode) を取得
            Dim source_node As TreeNode = CType(e.Data.GetData(GetType(TreeNode)), TreeNode)
            'マウスポインタの位置のノードを取得
            Dim target_node As TreeNode = tv.GetNodeAt(tv.PointToClient(New Point(e.X, e.Y)))
            If IsNothing(target_node) Then
                e.Effect = DragDropEffects.None
            Else


                If Me.R移動.Checked Then
                    If TypeOf (target_node.Tag) Is 要素コピペラベル Then
                        e.Effect = DragDropEffects.None
                    ElseIf TypeOf (target_node.Tag) Is コピペ要素グループクラス Then
                        If Not (target_node Is Nothing) AndAlso target_node IsNot source_node AndAlso
                        (Not IsChildNode(source_node, target_node)) Then


                            ' ドラッグ＆ドロップされたノードをコピー
                            Dim n As TreeNode = CType(source_node.Clone(), TreeNode)
                            ' Clone's Tag is set explicitly so the copy refers to the source's
                            ' model object. For a label it is replaced below.
                            n.Tag = source_node.Tag
                            ' The copy is placed under the target before the model is told. The
                            ' original is removed later by ItemDrag, only when the effect is Move.
                            target_node.Nodes.Add(n)
                            ' An ID is read from each Tag. A Tag that is not a group is treated as
                            ' a label.
                            Dim orgid, destID As Integer
                            orgid = -1
                            If TypeOf (source_node.Tag) Is コピペ要素グループクラス Then
                                Dim gp As コピペ要素グループクラス = source_node.Tag
                                orgid = gp.ID
                            Else
                                Dim lbl As 要素コピペラベル = source_node.Tag
                                orgid = lbl.id
                            End If
                            destID = -1
                            If TypeOf (target_node.Tag) Is コピペ要素グループクラス Then
                                Dim gp As コピペ要素グループクラス = target_node.Tag
                                destID = gp.ID
                            Else
                                Dim lbl As 要素コピペラベル = target_node.Tag
                                destID = lbl.id

                            End If


                            ' info tells the model whether this was a copy or a move. It is chosen
                            ' by the same rule DragOver uses.
                            Dim info As String = ""
                            If e.Data.GetDataPresent(GetType(TreeNode)) Then
                                If (e.KeyState And 8) = 8 _
                                    And (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                                    'Ctrlキーが押されていればCopy
                                    e.Effect = DragDropEffects.Copy
                                    info = "コピー"
                                ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                                    'それ以外はMove
                                    e.Effect = DragDropEffects.Move
                                    info = "ムーブ"

                                Else
                                    'MoveもコピーもできないときはカーソルをNoDropにする
                                    Return
                                End If
                            Else
                                'ノード以外はドラッグアンドドロップを受け付けない
                                e.Effect = DragDropEffects.None
                            End If

                            共有.モジュ積上ID += 1

                            ' The counter is incremented just before the call, so the new value is
                            ' passed as a fresh ID for the dropped item. For a label, the copied
                            ' node is then re-pointed to the label the model holds under that ID.
                            If メルアドです Then
                                宣言.モジュ親父.メルアドグループ.グループリストドラッグドロップ(orgid, destID, info, 共有.モジュ積上ID)
                                If TypeOf (n.Tag) Is 要素コピペラベル Then n.Tag = 宣言.モジュ親父.メルアドグループ.取得ラベル番号指定(共有.モジュ積上ID)

                            Else
                                宣言.モジュ親父.コピペグループ.グループリストドラッグドロップ(orgid, destID, info, 共有.モジュ積上ID)
                                If TypeOf (n.Tag) Is 要素コピペラベル Then n.Tag = 宣言.モジュ親父.コピペグループ.取得ラベル番号指定(共有.モジュ積上ID)

                            End If

                        Else
                            e.Effect = DragDropEffects.None
                        End If
                    End If

                Else
                    ' The target always has a parent here. The sibling check needs the same
                    ' parent, and the root has no sibling.
                    If Not (target_node Is Nothing) AndAlso target_node IsNot source_node AndAlso
                        (判定兄弟ノードです(source_node, target_node)) Then
                        If 判定ふたつは同じクラス種ですノード比較(target_node, source_node) Then
                            Dim orgid, destID, srcIDX, destIDX As Integer
                            Dim sb As Boolean
                            orgid = -1
                            If TypeOf (source_node.Tag) Is コピペ要素グループクラス Then
                                Dim gp As コピペ要素グループクラス = source_node.Tag
                                orgid = gp.ID

                            Else

                                Dim l As 要素コピペラベル = source_node.Tag
                                orgid = l.id

                            End If
                            destID = -1
                            If TypeOf (target_node.Tag) Is コピペ要素グループクラス Then
                                Dim gp As コピペ要素グループクラス = target_node.Tag
                                destID = gp.ID

                            Else
                                Dim l As 要素コピペラベル = target_node.Tag
                                destID = l.id

                            End If

                            ' Both positions come from the tree, not the model. They index into
                            ' the shared parent's Nodes.
                            srcIDX = Me.取得idx(orgid)
                            destIDX = Me.取得idx(destID)

                            Dim tmpnode As New TreeNode(source_node.Text, source_node.ImageIndex, source_node.ImageIndex)
                            tmpnode.Tag = source_node.Tag
                            ' Example with siblings A,B,C,D. D(3) onto B(1): remove 3, then insert
                            ' at 1, giving A,D,B,C. A(0) onto C(2): insert at 3, giving A,B,C,A,D,
                            ' then remove 0, giving B,C,A,D. Inserting first when moving down
                            ' keeps srcIDX valid, because the removed slot lies before the insert
                            ' point.
                            If srcIDX > destIDX Then
                                target_node.Parent.Nodes.RemoveAt(srcIDX)
                                target_node.Parent.Nodes.Insert(destIDX, tmpnode)
                            Else
                                target_node.Parent.Nodes.Insert(destIDX + 1, tmpnode)
                                target_node.Parent.Nodes.RemoveAt(srcIDX)
                            End If

                            ' Selects the fresh node, since the source node has been removed from
                            ' the tree.
                            tv.SelectedNode = tmpnode
                            If メルアドです Then
                                '兄弟から兄弟

                                sb = 宣言.モジュ親父.メルアドグループ.リスト並べ替え(orgid, destID)
                            Else

                                sb = 宣言.モジュ親父.コピペグループ.リスト並べ替え(orgid, destID)
                            End If

                            ' The tree has already been rearranged when this reports failure.
                            If Not sb Then
                                MsgBox("移動失敗")
                            End If

                        Else
                            e.Effect = DragDropEffects.None
                        End If
                    Else

                        e.Effect = DragDropEffects.None
                    End If

                End If

            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    ''' <summary>
    ''' Walks up from childNode through every ancestor. It returns True if parentNode is any of
    ''' them, and False once it reaches a node with no parent.
    ''' </summary>
    Private Shared Function IsChildNode(parentNode As TreeNode, childNode As TreeNode) As Boolean
        If childNode.Parent Is parentNode Then
            Return True
        ElseIf childNode.Parent IsNot Nothing Then
            Return IsChildNode(parentNode, childNode.Parent)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns False when either node lies above the other. The first two checks are the direct
    ''' parent cases of the two IsChildNode checks. Otherwise True only when both share one parent,
    ''' as リスト並べ替え reorders only within one list.
    ''' </summary>
    Private Shared Function 判定兄弟ノードです(親 As TreeNode, 子 As TreeNode) As Boolean
        If 子.Parent Is 親 Then
            Return False

        ElseIf 親.Parent Is 子 Then
            Return False

        ElseIf IsChildNode(親, 子) Then
            Return False

        ElseIf IsChildNode(子, 親) Then
            Return False

        Else
            ' Two top-level nodes both have Nothing as parent, so they count as siblings.
            Return 親.Parent Is 子.Parent
        End If

    End Function


    ''' <summary>
    ''' Searches nodes in GetAllNodes order. The first node whose group or label ID equals 引ID goes
    ''' to 指定ノードまで展開, and the search stops there. With no match nothing happens.
    ''' </summary>
    Friend Sub 指定IDまで展開(ByVal 引ID As Integer)
        Dim tnLst As List(Of TreeNode)
        tnLst = GetAllNodes(Me.TVコピペ.Nodes)
        For Each tn As TreeNode In tnLst
            If TypeOf (tn.Tag) Is コピペ要素グループクラス Then
                Dim gp As コピペ要素グループクラス = tn.Tag
                If 引ID = gp.ID Then
                    指定ノードまで展開(tn)
                    Exit For
                End If
            ElseIf TypeOf (tn.Tag) Is 要素コピペラベル Then
                Dim lbl As 要素コピペラベル = tn.Tag
                If 引ID = lbl.id Then
                    指定ノードまで展開(tn)
                    Exit For
                End If
            End If
        Next
    End Sub
End Class
