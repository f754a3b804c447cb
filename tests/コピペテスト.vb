Imports System.Reflection

''' <summary>下パネルのコピペ文字列（コンリスト窓）と左パネルのアドレス帳（TVメルアド）の操作の補助。</summary>
Friend Module コピペ補助

    ''' <summary>コピペグループの最上位に、文字列を持つ新しいグループを足して画面を作り直す。</summary>
    Friend Function 新コピペグループ(名前 As String, ParamArray 文字列() As String) As コピペ要素グループクラス
        メイン窓()
        ' The strings are registered in argument order, so ラベルリスト of the returned group follows
        ' that order; passing no strings gives an empty group, which several tests use as a
        ' target.
        Return 新グループ(モジュ親父.コピペグループ, 名前, 文字列)
    End Function

    Friend Function 新メルアドグループ(名前 As String, ParamArray 文字列() As String) As コピペ要素グループクラス
        メイン窓()
        ' Same as 新コピペグループ but under the address book root, so each group and string appears as a
        ' node in TVメルアド rather than as a list window.
        Return 新グループ(モジュ親父.メルアドグループ, 名前, 文字列)
    End Function

    Private Function 新グループ(親 As コピペ要素グループクラス, 名前 As String, 文字列() As String) As コピペ要素グループクラス
        Dim 窓 = メイン窓()
        親.新規グループ追加(名前)
        ' The new group is taken by position, the last entry of 親.グループリスト after 新規グループ追加, not by
        ' name, so a name repeated from an earlier test still yields the group just made.
        Dim g = 親.グループリスト.Last()
        For Each s In 文字列
            g.新規登録(s)
        Next
        窓.画面リフレッシュ()
        Return g
    End Function

    Friend Function リスト窓(g As コピペ要素グループクラス) As コンリスト窓
        ' The window is matched by reference on Tag; First throws InvalidOperationException when
        ' no window carries the group, for example after the group was deleted.
        Return メイン窓().Pコピペ下.Controls.OfType(Of コンリスト窓)().First(Function(c) c.Tag Is g)
    End Function

    ''' <summary>グループの n 番目の文字列をクリックする。</summary>
    Friend Sub 文字列クリック(g As コピペ要素グループクラス, n As Integer, ボタン As MouseButtons)
        Dim c = リスト窓(g)
        ' The point r.X + 2, r.Y + 2 lies just inside the top-left corner of item n, so a handler
        ' that hit-tests the click location finds that item.
        Dim r = c.LVコピペ窓.Items(n).Bounds
        呼ぶ(c, "LVコピペ窓_MouseClick", c.LVコピペ窓, New MouseEventArgs(ボタン, 1, r.X + 2, r.Y + 2, 0))
    End Sub

    ''' <summary>グループのタイトル右のボタンを押す（カレントIDがこのグループになり、グループのメニューが開く）。</summary>
    Friend Sub グループメニュー(g As コピペ要素グループクラス)
        Dim c = リスト窓(g)
        呼ぶ(c, "Chタイトル右_MouseDown", c.Chタイトル右, New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
    End Sub

    ''' <summary>アドレス帳の木で、Tag が対象のノード。</summary>
    Friend Function 木ノード(対象 As Object) As TreeNode
        ' Collects every node depth-first, parent before its children; collapsed children are
        ' still in Nodes, so the search covers the whole tree.
        Dim 全部 As New List(Of TreeNode)
        Dim 集める As Action(Of TreeNodeCollection) = Sub(ns)
                                                          For Each n As TreeNode In ns
                                                              全部.Add(n)
                                                              集める(n.Nodes)
                                                          Next
                                                      End Sub
        集める(メイン窓().TVメルアド.Nodes)
        ' Tags are compared by reference; First throws when no node carries 対象.
        Return 全部.First(Function(n) n.Tag Is 対象)
    End Function

    ''' <summary>アドレス帳のノードを押して離す（MouseDown、NodeMouseClick、MouseUp の順）。</summary>
    Friend Sub ノードクリック(対象 As Object, ボタン As MouseButtons)
        Dim 窓 = メイン窓()
        Dim n = 木ノード(対象)
        ' EnsureVisible expands parents and scrolls, so Bounds gives a real on-screen spot for the
        ' point built next.
        n.EnsureVisible()
        Dim p = New Point(n.Bounds.X + 2, n.Bounds.Y + 2)
        Dim e As New MouseEventArgs(ボタン, 1, p.X, p.Y, 0)
        呼ぶ(窓, "TVメルアド_MouseDown", 窓.TVメルアド, e)
        ' A right click stops after MouseDown, the step the menu tests need; the click and
        ' mouse-up handlers then run only for left clicks.
        If ボタン = MouseButtons.Right Then Return
        呼ぶ(窓, "TVコピペ_NodeMouseClick", 窓.TVメルアド, New TreeNodeMouseClickEventArgs(n, ボタン, 1, p.X, p.Y))
        呼ぶ(窓, "TVコピペ_MouseUp", 窓.TVメルアド, e)
    End Sub

    ''' <summary>修飾キー（Ctrl、Shift）を押したままの状態で操作する（X11 のキー状態表に印を付ける）。</summary>
    Friend Sub 押したまま(キー As Keys, 操作 As Action)
        Dim 表 = 修飾キー表()
        ' Control marks entry 17; every other key, Shift included, marks entry 16.
        Dim 番号 = If(キー = Keys.Control, 17, 16)
        表(番号) = &H80
        ' The entry is cleared in Finally, so an operation that throws does not leave the key
        ' looking held for later tests.
        Try
            操作()
        Finally
            表(番号) = 0
        End Try
    End Sub

    Private Function 修飾キー表() As Byte()
        Dim a = GetType(Form).Assembly
        ' Reaches a non-public static field of Mono's X11 backend; if that type is absent, GetType
        ' returns Nothing and the chained call throws NullReferenceException.
        Dim kb = a.GetType("System.Windows.Forms.XplatUIX11").GetField("Keyboard", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' The live array is returned, not a copy of its values, so writes to it change the key
        ' state the forms read.
        Return CType(kb.GetType().GetField("key_state_table", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(kb), Byte())
    End Function

    ''' <summary>モーダルの窓の、名前で指定したテキストボックスに書いてボタンを押す。</summary>
    Friend Function 書いて押す(ボタン As String, ParamArray 欄と文字() As String) As Action(Of Form)
        ' The returned action fills fields in pairs, name then text; an odd-length list throws on
        ' 欄と文字(i + 1), and with only a button name the loop does nothing and just clicks.
        Return Sub(f)
                   Dim 部品 = すべての部品(f)
                   For i = 0 To 欄と文字.Length - 1 Step 2
                       部品.First(Function(c) c.Name = 欄と文字(i)).Text = 欄と文字(i + 1)
                   Next
                   ' Controls are found by Name among all nested parts of the form; First throws
                   ' if the name is missing.
                   CType(部品.First(Function(c) c.Name = ボタン), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>プログラムが最後に頼んだ窓の状態（窓マネージャの無い Xvfb では WindowState は読み戻せない）。</summary>
    Friend Function 頼まれた窓の状態() As FormWindowState
        ' Reads Form's private window_state field, the value last assigned to WindowState, instead
        ' of the WindowState property.
        Return CType(GetType(Form).GetField("window_state", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(メイン窓()), FormWindowState)
    End Function

    ''' <summary>ファイルの選択の窓に、ファイル名を入れて保存（開く）を押す答え。</summary>
    Friend Function 試験パス(名前 As String) As String
        ' Builds Personal/コピペ試験/名前; only the folder is created, and CreateDirectory does nothing
        ' if it already exists.
        Dim p = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "コピペ試験", 名前)
        Directory.CreateDirectory(Path.GetDirectoryName(p))
        Return p
    End Function

    ''' <summary>プログラムが最後に書いたデータファイル。</summary>
    Friend Function 保存済み() As 要素シリアル
        ' Reads the data file again on each call, so assertions see what was written to disk
        ' rather than the objects in memory.
        Return CType(標準.LoadFromBinaryFile(データファイル), 要素シリアル)
    End Function

    Friend Function 全文字列(g As コピペ要素グループクラス) As List(Of String)
        ' The group's own strings come first, then each child group's strings in order.
        Dim 結果 = g.ラベルリスト.Select(Function(l) l.コピペ文字列).ToList()
        For Each 子 In g.グループリスト
            結果.AddRange(全文字列(子))
        Next
        Return 結果
    End Function
End Module

''' <summary>J15 登録した文字列をクリップボードにコピーする。</summary>
Public Class コピペ文字列コピーテスト
    <Fact>
    Public Sub 名前付きの項目をクリックすると名前と宛先をコピーし知らせて最小化する()
        Dim g = 新コピペグループ("J15", "yamada@example.jp")
        g.ラベルリスト(0).名前 = "山田"
        Dim 窓 = メイン窓()
        Global.RENDAVIA.My.Settings.判定自動最小化 = True
        文字列クリック(g, 0, MouseButtons.Left)
        Assert.Equal("山田<yamada@example.jp>;", Clipboard.GetText())
        Assert.Contains("コピーしました", 知らせ())
        Assert.Equal(FormWindowState.Minimized, 頼まれた窓の状態())
        窓.WindowState = FormWindowState.Normal
    End Sub

    <Fact>
    Public Sub 名前があっても複数行の文字列はそのまま返す()
        Dim l As New 要素コピペラベル With {.名前 = "山田", .コピペ文字列 = "一行目" & vbCrLf & "二行目"}
        ' Unlike the single-line case, a multi-line string is returned unchanged even though 名前 is
        ' set.
        Assert.Equal(l.コピペ文字列, l.回答文字列())
    End Sub
End Class

''' <summary>J16 文字列を登録する（一つ、または一行ずつ一括で）。</summary>
Public Class コピペ文字列登録テスト
    <Fact>
    Public Sub グループのメニューから一つ登録すると保存される()
        ' Opening the group's menu first makes it the current group, so ToolStripMenuItem13 adds
        ' the string to this group.
        Dim g = 新コピペグループ("J16一つ")
        Dim 窓 = メイン窓()
        グループメニュー(g)
        答えて実行(Sub() 窓.ToolStripMenuItem13.PerformClick(),
                書いて押す("Button2", "Tタイトル", "挨拶", "T本文", "お世話になります", "Tメモ", "メモ16"))
        ' Single fails unless exactly one string was registered.
        Dim l = g.ラベルリスト.Single()
        Assert.Equal({"挨拶", "お世話になります", "メモ16"}, {l.タイトル, l.コピペ文字列, l.メモ})
        ' The list shows the title, not the body.
        Assert.Equal("挨拶", リスト窓(g).LVコピペ窓.Items(0).Text)
        ' The search runs over all saved strings because group names may repeat in the data file.
        Assert.Contains("お世話になります", 全文字列(保存済み().コピペグループ))
    End Sub

    <Fact>
    Public Sub 一括登録では一行ずつ登録され題名は18文字で切られる()
        Dim g = 新コピペグループ("J16一括")
        Dim 窓 = メイン窓()
        グループメニュー(g)
        答えて実行(Sub() 窓.ToolStripMenuItem14.PerformClick(),
                書いて押す("Button1", "TB1", "一行目" & vbCrLf & vbCrLf & "あいうえおかきくけこさしすせそたちつてと"))
        ' The blank middle line is skipped, and the 20-character line gets a title of its first 18
        ' characters, あいうえお through たちつ, plus "..".
        Assert.Equal({"一行目", "あいうえおかきくけこさしすせそたちつ.."}, g.ラベルリスト.Select(Function(l) l.タイトル))
        Assert.Equal(2, リスト窓(g).LVコピペ窓.Items.Count)
    End Sub

    <Fact>
    Public Sub テキストの無いURLだけを落とすとそのURLを登録する()
        Dim 窓 = メイン窓()
        ' The URL is written in Encoding.Default and ends with a null character, as the
        ' UniformResourceLocator format does; the registered string must come out without that
        ' terminator.
        Dim d As New DataObject("UniformResourceLocator", New MemoryStream(System.Text.Encoding.Default.GetBytes("https://example.jp/j16" & vbNullChar)))
        呼ぶ(窓, "Lコピペドロップ_DragDrop", 窓, New DragEventArgs(d, 0, 0, 0, DragDropEffects.Link, DragDropEffects.Link))
        ' A drop on the window adds the string at the end of the top copy-paste group.
        Assert.Equal("https://example.jp/j16", モジュ親父.コピペグループ.ラベルリスト.Last().コピペ文字列)
    End Sub
End Class

''' <summary>J17 文字列を編集・削除する。</summary>
Public Class コピペ文字列編集テスト
    <Fact>
    Public Sub Ctrlを押してクリックすると編集になり保存される()
        Dim g = 新コピペグループ("J17編集", "古い本文")
        Clipboard.SetText("前から")
        押したまま(Keys.Control, Sub() 答えて実行(Sub() 文字列クリック(g, 0, MouseButtons.Left),
                                         書いて押す("Button2", "Tタイトル", "新題", "T本文", "新しい本文", "Tメモ", "新メモ")))
        ' 押したまま wraps the whole dialog exchange, so Ctrl is still marked when the click handler
        ' reads it and is cleared only after the dialog is answered.
        Dim l = g.ラベルリスト(0)
        Assert.Equal({"新題", "新しい本文", "新メモ"}, {l.タイトル, l.コピペ文字列, l.メモ})
        Assert.Equal("前から", Clipboard.GetText())
        Assert.Equal("新題", リスト窓(g).LVコピペ窓.Items(0).Text)
        Assert.Contains("新しい本文", 全文字列(保存済み().コピペグループ))
    End Sub

    <Fact>
    Public Sub 項目のメニューから削除する()
        Dim g = 新コピペグループ("J17削除", "残す", "消す")
        文字列クリック(g, 1, MouseButtons.Right)
        メイン窓().ToolStripMenuItem31.PerformClick()
        ' A right click on item 1 followed by ToolStripMenuItem31 removes only that item.
        Assert.Equal({"残す"}, g.ラベルリスト.Select(Function(l) l.コピペ文字列))
        Assert.Equal(1, リスト窓(g).LVコピペ窓.Items.Count)
    End Sub
End Class

''' <summary>J18 コピペのグループを整える。</summary>
Public Class コピペグループテスト
    <Fact>
    Public Sub 上のメニューから名前を聞いてグループを足し保存する()
        Dim 窓 = メイン窓()
        窓.Chメニューコピペ.PerformClick()
        答えて実行(Sub() 窓.コピペパネル追加enuItem19.PerformClick(), 入力("J18追加"))
        ' Single also fails if the name was added twice at the top level.
        Dim g = モジュ親父.コピペグループ.グループリスト.Single(Function(x) x.グループ名 = "J18追加")
        Assert.Equal("J18追加", リスト窓(g).Chタイトル中.Text)
        Assert.Contains(保存済み().コピペグループ.グループリスト, Function(x) x.グループ名 = "J18追加")
    End Sub

    <Fact>
    Public Sub タイトルをクリックすると名前を変えられる()
        Dim g = 新コピペグループ("J18旧名")
        Dim c = リスト窓(g)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        呼ぶ(c, "Chタイトル中_MouseDown", c.Chタイトル中, e)
        答えて実行(Sub() 呼ぶ(c, "Chタイトル中_MouseUp", c.Chタイトル中, e), 書いて押す("Button5", "TB1", "J18新名"))
        Assert.Equal("J18新名", g.グループ名)
        Assert.Equal("J18新名", リスト窓(g).Chタイトル中.Text)
    End Sub

    <Fact>
    Public Sub 削除は二度目の確認で取り消せ二度とも了承すると消して保存する()
        Dim g = 新コピペグループ("J18削除")
        Dim 古い窓 = リスト窓(g)
        Dim 窓 = メイン窓()
        グループメニュー(g)
        ' The first attempt answers Yes and then No: both prompts are shown and the group
        ' survives.
        Dim 見た = 答えて実行(Sub() 窓.ToolStripMenuItem26.PerformClick(), 答え(DialogResult.Yes), 答え(DialogResult.No))
        Assert.Equal({"グループを削除しますか？", "復帰できませんがよろしいですか？"}, 見た)
        Assert.Contains(g, モジュ親父.コピペグループ.グループリスト)
        グループメニュー(g)
        答えて実行(Sub() 窓.ToolStripMenuItem26.PerformClick(), 答え(DialogResult.Yes), 答え(DialogResult.Yes))
        Assert.DoesNotContain(g, モジュ親父.コピペグループ.グループリスト)
        ' The old list window is disposed because deleting rebuilds the panel.
        Assert.True(古い窓.IsDisposed)
        Assert.DoesNotContain(保存済み().コピペグループ.グループリスト, Function(x) x.グループ名 = "J18削除")
    End Sub

    <Fact>
    Public Sub 幅を二倍にすると一倍のグループの二倍の幅で並ぶ()
        Dim g = 新コピペグループ("J18幅")
        Dim 窓 = メイン窓()
        Dim 前 = モジュ起動完了
        モジュ起動完了 = True
        Try
            グループメニュー(g)
            窓.TB２幅.PerformClick()
            Assert.Equal(2.0F, g.幅倍)
            Dim 一倍 = リスト窓(モジュ親父.コピペグループ).Width
            ' The top group's window is the comparison for width factor one, so the widened group
            ' must be exactly twice as wide.
            Assert.Equal(2 * 一倍, リスト窓(g).Width)
        Finally
            モジュ起動完了 = 前
            g.幅倍 = 0
        End Try
    End Sub

    <Fact>
    Public Sub 既定の五十音グループを足し保存する()
        Dim 窓 = メイン窓()
        Dim 前 = モジュ親父.コピペグループ.グループリスト.Count
        窓.Chメニューコピペ.PerformClick()
        答えて実行(Sub() 窓.既定のグループを追加ToolStripMenuItem.PerformClick(), 書いて押す("Button2"), 答え(DialogResult.No))
        Dim 足した = モジュ親父.コピペグループ.グループリスト.Skip(前).Select(Function(x) x.グループ名).ToList()
        ' Eleven groups are added, from あいうえお to 英数; they are removed from memory afterwards, but
        ' the data file keeps them until the next save.
        Assert.Equal(11, 足した.Count)
        Assert.Equal({"あいうえお", "英数"}, {足した.First(), 足した.Last()})
        Assert.Equal(前 + 11, 保存済み().コピペグループ.グループリスト.Count)
        モジュ親父.コピペグループ.グループリスト.RemoveRange(前, 11)
        窓.画面リフレッシュ()
    End Sub
End Class

''' <summary>J19 並べ替えの窓で、文字列・アドレス・グループを並べ替え、移し、写す。</summary>
Public Class 並べ替えテスト
    ''' <summary>並べ替えの窓で、元のノードを先のノードへ落として OK で閉じる答え。</summary>
    Private Function 落として閉じる(元 As Object, 先 As Object, 移動 As Boolean, Ctrl As Boolean) As Action(Of Form)
        Return Sub(f)
                   Dim tv = すべての部品(f).OfType(Of TreeView)().First()
                   ' Picks the move or sort radio button before the drop, because the same drop
                   ' behaves differently in each mode.
                   CType(すべての部品(f).First(Function(c) c.Name = If(移動, "R移動", "R並べ替え")), RadioButton).Checked = True
                   ' Expanding every node gives nodes real Bounds for the drop point.
                   tv.ExpandAll()
                   Dim 全部 As New List(Of TreeNode)
                   Dim 集める As Action(Of TreeNodeCollection) = Sub(ns)
                                                                     For Each n As TreeNode In ns
                                                                         全部.Add(n)
                                                                         集める(n.Nodes)
                                                                     Next
                                                                 End Sub
                   集める(tv.Nodes)
                   Dim 元n = 全部.First(Function(n) n.Tag Is 元)
                   Dim 先n = 全部.First(Function(n) n.Tag Is 先)
                   ' 落とした後に開く窓（MsgBox）にも答えられるよう、落とす操作は後で行う。
                   f.BeginInvoke(New MethodInvoker(Sub()
                                                       ノードを落とす(f, 元n, 先n, Ctrl)
                                                       ' Button1 closes the window as OK after the drop has
                                                       ' been handled.
                                                       CType(すべての部品(f).First(Function(c) c.Name = "Button1"), Button).PerformClick()
                                                   End Sub))
               End Sub
    End Function

    ''' <summary>並べ替えの窓の木で、元のノードを先のノードへ落とす。</summary>
    Private Sub ノードを落とす(f As Form, 元n As TreeNode, 先n As TreeNode, Ctrl As Boolean)
        先n.EnsureVisible()
        ' DragEventArgs carries screen coordinates, so the point inside 先n is converted with
        ' PointToScreen; the key state passes 8, the Ctrl bit of drag key states, only when Ctrl
        ' is wanted.
        Dim p = 先n.TreeView.PointToScreen(New Point(先n.Bounds.X + 2, 先n.Bounds.Y + 2))
        呼ぶ(f, "TreeView1_DragDrop", 先n.TreeView, New DragEventArgs(New DataObject(元n), If(Ctrl, 8, 0), p.X, p.Y, DragDropEffects.All, DragDropEffects.Move))
    End Sub

    <Fact>
    Public Sub 文字列を一覧から引き出して並べ替えると保存される()
        Dim g = 新コピペグループ("J19並", "一", "二", "三")
        Dim c = リスト窓(g)
        Dim r = c.LVコピペ窓.Items(0).Bounds
        呼ぶ(c, "Chタイトル中_MouseDown", c.LVコピペ窓, New MouseEventArgs(MouseButtons.Left, 1, r.X + 2, r.Y + 2, 0))
        答えて実行(Sub() 呼ぶ(c, "Chタイトル中_MouseMove", c.LVコピペ窓, New MouseEventArgs(MouseButtons.Left, 0, r.X + 200, r.Y + 2, 0)),
                落として閉じる(g.ラベルリスト(2), g.ラベルリスト(0), False, False))
        ' Dropping item three onto item one puts it first: 三, 一, 二.
        Assert.Equal({"三", "一", "二"}, g.ラベルリスト.Select(Function(l) l.コピペ文字列))
        Dim 保存 = 保存済み().コピペグループ.グループリスト.Last(Function(x) x.グループ名 = "J19並")
        Assert.Equal({"三", "一", "二"}, 保存.ラベルリスト.Select(Function(l) l.コピペ文字列))
    End Sub

    <Fact>
    Public Sub 移動モードでは文字列を別のグループへ移しCtrlなら写す()
        Dim 元 = 新コピペグループ("J19元", "移す", "写す")
        Dim 先 = 新コピペグループ("J19先")
        Dim c = リスト窓(元)
        ' The first pass moves 移す without Ctrl and the second copies 写す with Ctrl.
        For Each 組 In {({"移す", False}), ({"写す", True})}
            Dim l = 元.ラベルリスト.First(Function(x) x.コピペ文字列 = CStr(組(0)))
            呼ぶ(c, "Chタイトル中_MouseDown", c.Chタイトル中, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            答えて実行(Sub() 呼ぶ(c, "Chタイトル中_MouseMove", c.Chタイトル中, New MouseEventArgs(MouseButtons.Left, 0, 300, 5, 0)),
                    落として閉じる(l, 先, True, CBool(組(1))))
            ' The list window is fetched again because the move rebuilds the panel and replaces
            ' it.
            c = リスト窓(元)
        Next
        ' The copied string stays in the source group while the moved one leaves it, so 元 keeps
        ' only 写す and 先 has both.
        Assert.Equal({"写す"}, 元.ラベルリスト.Select(Function(l) l.コピペ文字列))
        Assert.Equal({"移す", "写す"}, 先.ラベルリスト.Select(Function(l) l.コピペ文字列))
    End Sub

    <Fact>
    Public Sub アドレスのグループを木から引いて入れ子のグループ同士で並べ替える()
        Dim 親 = 新メルアドグループ("J19親")
        親.新規グループ追加("甲") : 親.新規グループ追加("乙")
        Dim 窓 = メイン窓()
        窓.画面リフレッシュ()
        ' ItemDrag on the node for 乙 opens the sorting window, and 乙 is dropped onto 甲.
        Dim 見た = 答えて実行(Sub() 呼ぶ(窓, "TVメルアド_ItemDrag", 窓.TVメルアド, New ItemDragEventArgs(MouseButtons.Left, 木ノード(親.グループリスト(1)))),
                落として閉じる(親.グループリスト(1), 親.グループリスト(0), False, False))
        ' Only the sorting window was answered, so the drop raised no message box.
        Assert.Equal({"並べ替え"}, 見た)
        Assert.Equal({"乙", "甲"}, 親.グループリスト.Select(Function(x) x.グループ名))
    End Sub

    <Fact>
    Public Sub 移した項目を同じ窓でもう一度移せる()
        Dim 元 = 新コピペグループ("J19二度元", "二度")
        Dim 中 = 新コピペグループ("J19二度中"), 先 = 新コピペグループ("J19二度先")
        Dim c = リスト窓(元)
        呼ぶ(c, "Chタイトル中_MouseDown", c.Chタイトル中, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        答えて実行(Sub() 呼ぶ(c, "Chタイトル中_MouseMove", c.Chタイトル中, New MouseEventArgs(MouseButtons.Left, 0, 300, 5, 0)),
                Sub(f)
                    Dim tv = すべての部品(f).OfType(Of TreeView)().First()
                    CType(すべての部品(f).First(Function(x) x.Name = "R移動"), RadioButton).Checked = True
                    tv.ExpandAll()
                    ' Finds a group's node among the children of the tree's first node.
                    Dim 群 = Function(g As コピペ要素グループクラス) tv.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Tag Is g)
                    For Each 組 In {({元, 中}), ({中, 先})}
                        ' Nodes(0) is the group's first string; after the first pass that string's
                        ' node sits under 中, so the second pass moves the same item again.
                        Dim 元n = 群(組(0)).Nodes(0)
                        ノードを落とす(f, 元n, 群(組(1)), False)
                        元n.Remove() ' 移したときドラッグの元が消すように
                    Next
                    ' OK is deferred with BeginInvoke, so the window closes after both drops have
                    ' run.
                    f.BeginInvoke(New MethodInvoker(Sub() CType(すべての部品(f).First(Function(x) x.Name = "Button1"), Button).PerformClick()))
                End Sub)
        ' After both moves 中 is empty and only 先 holds 二度.
        Assert.Empty(中.ラベルリスト)
        Assert.Equal({"二度"}, 先.ラベルリスト.Select(Function(l) l.コピペ文字列))
    End Sub

    <Fact>
    Public Sub 並べ替えでは別のグループの文字列へ落としても木は変わらない()
        Dim 甲 = 新コピペグループ("J19甲", "甲一", "甲二"), 乙 = 新コピペグループ("J19乙", "乙一", "乙二")
        Dim tv As TreeView = Nothing
        Dim 見た = 答えて実行(Sub() メイン窓().コマンドコピペ文字の並べ替え(),
                Sub(f)
                    ' The tree is kept so it can be inspected after the window has closed.
                    tv = すべての部品(f).OfType(Of TreeView)().First()
                    落として閉じる(甲.ラベルリスト(1), 乙.ラベルリスト(0), False, False)(f)
                End Sub)
        ' Dropping onto a string of another group in sort mode shows no 移動失敗 message and leaves
        ' both groups' children in order.
        Assert.DoesNotContain("移動失敗", 見た)
        Dim 子 = Function(g As コピペ要素グループクラス) tv.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Tag Is g).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text)
        Assert.Equal({"甲一", "甲二"}, 子(甲))
        Assert.Equal({"乙一", "乙二"}, 子(乙))
    End Sub

    <Fact>
    Public Sub 移す先がラベルや自分の子のグループなら何も失わない()
        Dim g = 新コピペグループ("J19失わない", "元", "先")
        g.新規グループ追加("子")
        Dim 根 = モジュ親父.コピペグループ
        ' Three drops with ムーブ: a string onto a string, a group onto its own string, and a group
        ' onto its own child group; each gets a new モジュ積上ID.
        For Each 組 In {({g.ラベルリスト(0).id, g.ラベルリスト(1).id}), ({g.ID, g.ラベルリスト(1).id}), ({g.ID, g.グループリスト(0).ID})}
            モジュ積上ID += 1
            根.グループリストドラッグドロップ(組(0), 組(1), "ムーブ", モジュ積上ID)
        Next
        ' Neither string is lost or reordered, and g stays under the root.
        Assert.Equal({"元", "先"}, g.ラベルリスト.Select(Function(l) l.コピペ文字列))
        Assert.Contains(g, 根.グループリスト)
    End Sub
End Class

''' <summary>J20 コピペやアドレスのグループをテキストにして開く。</summary>
Public Class テキスト表示テスト
    Private ReadOnly 書く先 As String = Path.Combine(アプリフォルダ, "メッセージテキスト.txt")

    <Fact>
    Public Sub コピペのグループをShift_JISのテキストに書いて開く()
        Dim g = 新コピペグループ("J20コピペ", "コピペ本文です")
        Dim 窓 = メイン窓()
        グループメニュー(g)
        ' Record.Exception keeps the failure to open the file from ending the test, so the written
        ' text can still be checked.
        Dim 開けない = Record.Exception(Sub() 窓.アドレスグループをテキストで表示ToolStripMenuItem.PerformClick())
        ' The file is read as Shift_JIS, starts with the ■■■ header, and ends each string with
        ' CRLF.
        Dim 文 = File.ReadAllText(書く先, System.Text.Encoding.GetEncoding("shift_jis"))
        Assert.Contains("コピペ本文です" & vbCrLf, 文)
        Assert.StartsWith("■■■", 文)
        ' Mono 6.8 のシェル実行は、実行できないファイルを開く役に渡せず断る（README）
        Assert.IsType(Of ComponentModel.Win32Exception)(開けない)
    End Sub

    <Fact>
    Public Sub アドレスのグループをテキストに書いて開く()
        Dim g = 新メルアドグループ("J20アドレス", "j20@example.jp")
        ノードクリック(g, MouseButtons.Right)
        ' Right-clicking the group node makes it current for the address version of the menu item.
        Dim 開けない = Record.Exception(Sub() メイン窓().アドレスグループをテキストで表示ToolStripMenuItem1.PerformClick())
        Assert.Contains("j20@example.jp", File.ReadAllText(書く先, System.Text.Encoding.GetEncoding("shift_jis")))
        ' Mono 6.8 のシェル実行は、実行できないファイルを開く役に渡せず断る（README）
        Assert.IsType(Of ComponentModel.Win32Exception)(開けない)
    End Sub
End Class

''' <summary>J21 コピペ文字列をファイル（.scc）に書き出し、グループに読み込む。</summary>
Public Class コピペファイルテスト
    <Fact>
    Public Sub グループを書き出し別のグループに読み込む()
        Dim 元 = 新コピペグループ("J21元", "書き出す一", "書き出す二")
        Dim 先 = 新コピペグループ("J21先", "もとから")
        Dim 窓 = メイン窓()
        Dim f = 試験パス("J21.scc")
        ' The file is deleted first, because an export refuses an existing name, as the next test
        ' shows.
        File.Delete(f)
        グループメニュー(元)
        Dim 見た = 答えて実行(Sub() 窓.ToolStripMenuItem8.PerformClick(), ファイルを選ぶ(f), 答え(DialogResult.OK))
        Assert.Equal("コピペ文字列を外部ファイルに保存しました", 見た.Last())
        グループメニュー(先)
        答えて実行(Sub() 窓.ToolStripMenuItem7.PerformClick(), ファイルを選ぶ(f))
        ' Importing appends after the strings already there, so もとから stays first.
        Assert.Equal({"もとから", "書き出す一", "書き出す二"}, 先.ラベルリスト.Select(Function(l) l.コピペ文字列))
        Assert.Equal(3, リスト窓(先).LVコピペ窓.Items.Count)
    End Sub

    <Fact>
    Public Sub 全体の書き出しは既にあるファイルを上書きしない()
        Dim 窓 = メイン窓()
        Dim f = 試験パス("J21既存.scc")
        File.WriteAllText(f, "既存")
        Dim 見た = 答えて実行(Sub() 窓.文字列を外部ファイルに保存ToolStripMenuItem.PerformClick(), ファイルを選ぶ(f), 答え(DialogResult.OK))
        Assert.Equal("既に同じ名前のファイルがありますので、他の名前で保存してください。", 見た.Last())
        ' The refusal leaves the existing file untouched.
        Assert.Equal("既存", File.ReadAllText(f))
    End Sub

    <Fact>
    Public Sub 差し替えで読み込むと文字列は読んだものになる()
        メイン窓()
        Dim 前 = モジュ親父.コピペグループ, 読んだ As New コピペ要素グループクラス
        読んだ.新規登録("読んだ21")
        Try
            モジュ親父.読込コピペ差し替え(読んだ, 前)
            Assert.Equal({"読んだ21"}, モジュ親父.コピペグループ.ラベルリスト.Select(Function(l) l.コピペ文字列))
        Finally
            モジュ親父.コピペグループ = 前
        End Try
    End Sub
End Class

''' <summary>J22 アドレスをコピーする（Shift で宛先に足す）。</summary>
Public Class アドレスコピーテスト
    <Fact>
    Public Sub クリックでコピーしShiftクリックで前のアドレスに区切りと改行で足す()
        Dim g = 新メルアドグループ("J22", "a22@example.jp", "b22@example.jp")
        ノードクリック(g.ラベルリスト(0), MouseButtons.Left)
        Assert.Equal("a22@example.jp", Clipboard.GetText())
        押したまま(Keys.Shift, Sub() ノードクリック(g.ラベルリスト(1), MouseButtons.Left))
        ' Shift click adds a semicolon, CRLF and the new address to the address already on the
        ' clipboard.
        Assert.Equal("a22@example.jp;" & vbCrLf & "b22@example.jp", Clipboard.GetText())
        メイン窓().WindowState = FormWindowState.Normal
    End Sub

    <Fact>
    Public Sub Shiftクリックでもクリップボードにアドレスが無ければそれだけをコピーする()
        Dim g = 新メルアドグループ("J22単", "c22@example.jp")
        Clipboard.SetText("ただの文")
        押したまま(Keys.Shift, Sub() ノードクリック(g.ラベルリスト(0), MouseButtons.Left))
        ' When the clipboard holds no address, Shift click copies just the clicked address.
        Assert.Equal("c22@example.jp", Clipboard.GetText())
    End Sub
End Class

''' <summary>J23 アドレスを登録する（一つ、または一括）。</summary>
Public Class アドレス登録テスト
    <Fact>
    Public Sub グループのメニューから一つ登録すると保存され木に出る()
        Dim g = 新メルアドグループ("J23一つ")
        ノードクリック(g, MouseButtons.Right)
        答えて実行(Sub() メイン窓().コピペ文字列を追加するToolStripMenuItem.PerformClick(),
                書いて押す("Button2", "Tタイトル", "取引先", "T本文", "d23@example.jp", "Tメモ", "メモ23", "T名前", "高橋 健"))
        Dim l = g.ラベルリスト.Single()
        Assert.Equal({"取引先", "d23@example.jp", "メモ23", "高橋 健<d23@example.jp>;"}, {l.タイトル, l.コピペ文字列, l.メモ, l.回答文字列()})
        Assert.Equal("取引先", 木ノード(l).Text)
        Assert.Contains("d23@example.jp", 全文字列(保存済み().メルアドグループ))
    End Sub

    <Fact>
    Public Sub 一括登録では一行ずつ登録される()
        Dim g = 新メルアドグループ("J23一括")
        ノードクリック(g, MouseButtons.Right)
        答えて実行(Sub() メイン窓().コピペ文字列を一括追加ToolStripMenuItem.PerformClick(),
                書いて押す("Button1", "TB1", "e23@example.jp" & vbCrLf & "f23@example.jp"))
        Assert.Equal({"e23@example.jp", "f23@example.jp"}, g.ラベルリスト.Select(Function(l) l.コピペ文字列))
    End Sub
End Class

''' <summary>J24 アドレスを編集・削除する。</summary>
Public Class アドレス編集テスト
    <Fact>
    Public Sub Ctrlクリックで名前とメモを付けると保存され名前付きでコピーされる()
        Dim g = 新メルアドグループ("J24編集", "g24@example.jp")
        押したまま(Keys.Control, Sub() 答えて実行(Sub() ノードクリック(g.ラベルリスト(0), MouseButtons.Left),
                                         書いて押す("Button2", "T名前", "佐藤", "Tメモ", "メモ24")))
        Dim l = g.ラベルリスト(0)
        Assert.Equal({"佐藤", "メモ24"}, {l.名前, l.メモ})
        Dim 保存 = 保存済み().メルアドグループ.グループリスト.Last(Function(x) x.グループ名 = "J24編集").ラベルリスト(0)
        Assert.Equal("佐藤<g24@example.jp>;", 保存.回答文字列())
        ノードクリック(l, MouseButtons.Left)
        Assert.Equal("佐藤<g24@example.jp>;", Clipboard.GetText())
        メイン窓().WindowState = FormWindowState.Normal
    End Sub

    <Fact>
    Public Sub 編集の窓の削除で消えて保存される()
        Dim g = 新メルアドグループ("J24窓削除", "残す@example.jp", "消す@example.jp")
        押したまま(Keys.Control, Sub() 答えて実行(Sub() ノードクリック(g.ラベルリスト(1), MouseButtons.Left),
                                         Sub(f) CType(f, メルアド登録フォーム).ToolStripButton2.PerformClick()))
        Assert.Equal({"残す@example.jp"}, g.ラベルリスト.Select(Function(l) l.コピペ文字列))
        Assert.Equal({"残す@example.jp"}, 保存済み().メルアドグループ.グループリスト.Last(Function(x) x.グループ名 = "J24窓削除").ラベルリスト.Select(Function(l) l.コピペ文字列))
        メイン窓().WindowState = FormWindowState.Normal
    End Sub

    <Fact>
    Public Sub 項目のメニューから削除する()
        Dim g = 新メルアドグループ("J24削除", "残す@example.jp", "消す@example.jp")
        ノードクリック(g.ラベルリスト(1), MouseButtons.Right)
        メイン窓().ToolStripMenuItem6.PerformClick()
        Assert.Equal({"残す@example.jp"}, g.ラベルリスト.Select(Function(l) l.コピペ文字列))
        ' Exactly one string node is left under the group.
        Assert.Single(木ノード(g).Nodes)
    End Sub
End Class

''' <summary>J25 アドレスのグループを整える。</summary>
Public Class アドレスグループテスト
    <Fact>
    Public Sub 名前を聞いて子のグループを足し保存する()
        Dim g = 新メルアドグループ("J25親")
        ノードクリック(g, MouseButtons.Right)
        答えて実行(Sub() メイン窓().メルアドグループを追加ToolStripMenuItem.PerformClick(), 入力("J25子"))
        Assert.Equal({"J25子"}, g.グループリスト.Select(Function(x) x.グループ名))
        Assert.Equal("J25子", 木ノード(g.グループリスト(0)).Text)
        Assert.Single(保存済み().メルアドグループ.グループリスト.Last(Function(x) x.グループ名 = "J25親").グループリスト)
    End Sub

    <Fact>
    Public Sub 木の空いた所を右クリックしたメニューからは最上位にグループを足す()
        Dim 窓 = メイン窓()
        窓.TVメルアド.CollapseAll()
        ' After collapsing all nodes, a point 3 pixels below the last top node is empty space, so
        ' the right click selects no node and the new group goes to the top level.
        Dim y = 窓.TVメルアド.Nodes(窓.TVメルアド.Nodes.Count - 1).Bounds.Bottom + 3
        呼ぶ(窓, "TVメルアド_MouseDown", 窓.TVメルアド, New MouseEventArgs(MouseButtons.Right, 1, 5, y, 0))
        答えて実行(Sub() 窓.メルアドグループを追加ToolStripMenuItem.PerformClick(), 入力("J25空所"))
        Assert.Contains(モジュ親父.メルアドグループ.グループリスト, Function(x) x.グループ名 = "J25空所")
    End Sub

    <Fact>
    Public Sub 一行ずつグループを一括で足し保存する()
        Dim g = 新メルアドグループ("J25一括")
        ノードクリック(g, MouseButtons.Right)
        答えて実行(Sub() メイン窓().グル０プの一括追加ToolStripMenuItem.PerformClick(), 書いて押す("Button1", "TB1", "東" & vbCrLf & "西"))
        ' Each line of the input becomes one child group, in order.
        Assert.Equal({"東", "西"}, g.グループリスト.Select(Function(x) x.グループ名))
        Assert.Equal(2, 保存済み().メルアドグループ.グループリスト.Last(Function(x) x.グループ名 = "J25一括").グループリスト.Count)
    End Sub

    <Fact>
    Public Sub グループ名を変える()
        Dim g = 新メルアドグループ("J25旧名")
        ノードクリック(g, MouseButtons.Right)
        答えて実行(Sub() メイン窓().TBグルボ1.PerformClick(), 書いて押す("Button5", "TB1", "J25新名"))
        Assert.Equal("J25新名", g.グループ名)
        Assert.Equal("J25新名", 木ノード(g).Text)
    End Sub

    <Fact>
    Public Sub 二度確かめてグループを消し保存する()
        Dim g = 新メルアドグループ("J25削除")
        ノードクリック(g, MouseButtons.Right)
        答えて実行(Sub() メイン窓().TBグルボ2.PerformClick(), 答え(DialogResult.Yes), 答え(DialogResult.Yes))
        Assert.DoesNotContain(g, モジュ親父.メルアドグループ.グループリスト)
        Assert.DoesNotContain(保存済み().メルアドグループ.グループリスト, Function(x) x.グループ名 = "J25削除")
    End Sub

    <Fact>
    Public Sub いつも展開にすると作り直しても開いている()
        Dim g = 新メルアドグループ("J25展開", "h25@example.jp")
        ノードクリック(g, MouseButtons.Right)
        Assert.False(メイン窓().TSいつも展開.Checked)
        メイン窓().TSいつも展開.PerformClick()
        ' The flag is stored as 1, and the node stays expanded after the tree is rebuilt.
        Assert.Equal(1, g.いつも展開)
        メイン窓().画面リフレッシュ()
        Assert.True(木ノード(g).IsExpanded)
    End Sub
End Class

''' <summary>J26 アドレス帳をファイル（.sca）に書き出し、グループとして読み込む。</summary>
Public Class アドレスファイルテスト
    <Fact>
    Public Sub グループを書き出し別のグループの子として読み込む()
        Dim 元 = 新メルアドグループ("J26元", "i26@example.jp")
        Dim 先 = 新メルアドグループ("J26先")
        Dim f = 試験パス("J26.sca")
        File.Delete(f)
        ノードクリック(元, MouseButtons.Right)
        Dim 見た = 答えて実行(Sub() メイン窓().アドレスグループを外部ファイルに保存ToolStripMenuItem.PerformClick(), ファイルを選ぶ(f), 答え(DialogResult.OK))
        Assert.Equal("アドレス帳を外部ファイルに保存しました", 見た.Last())
        ノードクリック(先, MouseButtons.Right)
        答えて実行(Sub() メイン窓().アドレスグループを外部ファイルから読み込みToolStripMenuItem.PerformClick(), ファイルを選ぶ(f))
        ' The import adds the saved group as a child, keeping its name and strings.
        Dim 読んだ = 先.グループリスト.Single()
        Assert.Equal("J26元", 読んだ.グループ名)
        Assert.Equal({"i26@example.jp"}, 読んだ.ラベルリスト.Select(Function(l) l.コピペ文字列))
        Assert.Equal("J26元", 木ノード(読んだ).Text)
    End Sub

    <Fact>
    Public Sub 差し替えで読み込むとアドレスは読んだものになりコピペは残る()
        メイン窓()
        Dim 前 = モジュ親父.メルアドグループ, 前コピペ = モジュ親父.コピペグループ, 読んだ As New コピペ要素グループクラス
        読んだ.新規登録("j26@example.jp")
        Try
            モジュ親父.読込アドレス差し替え(読んだ, 前)
            Assert.Equal({"j26@example.jp"}, モジュ親父.メルアドグループ.ラベルリスト.Select(Function(l) l.コピペ文字列))
            Assert.Same(前コピペ, モジュ親父.コピペグループ)
        Finally
            モジュ親父.メルアドグループ = 前
            モジュ親父.コピペグループ = 前コピペ
        End Try
    End Sub
End Class
