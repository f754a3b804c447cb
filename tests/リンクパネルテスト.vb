''' <summary>リンクパネル（大Pメインパネルのコントラベル窓）の操作の補助。</summary>
Friend Module リンクパネル補助

    ''' <summary>メイン窓を出し、リンクを持つ新しいパネルを末尾に足して画面を作り直す。</summary>
    Friend Function 新パネル(タイトル As String, ParamArray パス() As String) As 要素窓
        ' Calling メイン窓 first makes sure the main form is shown, so the 画面リフレッシュ at the end has a
        ' live form to rebuild.
        Dim 窓 = メイン窓()
        Dim w As New 要素窓 With {.タイトル = タイトル}
        ' Paths are added in the order given, and the link tests rely on that order: with two
        ' paths, the link at index 0 is the first path.
        For Each p In パス
            w.追加パス(p)
        Next
        モジュ親父.シリ窓グループ.既存窓追加ノンシリ無し(w)
        窓.画面リフレッシュ()
        ' The model object is returned, not its control. Callers look the control up again with
        ' コン窓 each time they need it instead of holding on to one.
        Return w
    End Function

    ''' <summary>
    ''' Creates a real file whose text is its own name, in a test data folder under the personal
    ''' folder, and returns the full path.
    ''' </summary>
    Friend Function 試験ファイル(名前 As String) As String
        Dim p = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "試験データ", 名前)
        ' The folder is created first so the write also works on a fresh home; CreateDirectory
        ' does nothing when the folder already exists.
        Directory.CreateDirectory(Path.GetDirectoryName(p))
        File.WriteAllText(p, 名前)
        Return p
    End Function

    Friend Function コン窓(w As 要素窓) As コントラベル窓
        ' The control is matched by reference on 参照親窓. First throws when no control on the main
        ' panel points at this model object.
        Return メイン窓().大Pメインパネル.Controls.OfType(Of コントラベル窓)().First(Function(c) c.参照親窓 Is w)
    End Function

    Friend Function パネル(タイトル As String) As 要素窓
        ' The first panel with this title wins, so each test gives its panels titles that no other
        ' test uses.
        Return モジュ親父.シリ窓グループ.窓要素リスト.First(Function(w) w.タイトル = タイトル)
    End Function

    ''' <summary>パネルの n 番目のリンクをクリックする（選んでから MouseClick）。</summary>
    Friend Sub リンククリック(w As 要素窓, n As Integer, ボタン As MouseButtons)
        Dim c = コン窓(w)
        ' Items are indexed in link order, so n = 1 on a panel built with two paths is the second
        ' path.
        Dim item = c.LVラベル窓.Items(n)
        ' The item is selected before the click, so a handler that reads the selection sees the
        ' same item the click point lands on.
        item.Selected = True
        ' The click point is 2 pixels inside the item's bounds: bounds at (0,18) give a click at
        ' (2,20), which falls on this item and not on empty list space.
        Dim r = item.Bounds
        呼ぶ(c, "LVラベル窓_MouseClick", c.LVラベル窓, New MouseEventArgs(ボタン, 1, r.X + 2, r.Y + 2, 0))
    End Sub

    ''' <summary>パネル右上のメニューボタンを押す（カレントIDがこのパネルになり、パネルメニューが開く）。</summary>
    Friend Sub パネルメニュー(w As 要素窓)
        ' A right-button MouseDown on Chタイトル右 makes this panel current, so later menu commands act
        ' on it.
        Dim c = コン窓(w)
        呼ぶ(c, "Chタイトル右_MouseDown", c.Chタイトル右, New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0))
    End Sub

    Friend Function 保存データ() As 要素シリアル
        設定保存_デフォルト()
        ' The default save runs first and the data file is then read back, so callers assert on
        ' what is on disk and not only on the model in memory.
        Return CType(標準.LoadFromBinaryFile(データファイル), 要素シリアル)
    End Function
End Module

''' <summary>J03 リンクを開く。</summary>
Public Class リンクを開くテスト
    ''' <summary>
    ''' ここの Mono では Process.Start がフォルダ・文書・URL を開けず Win32Exception を出す（試験補助.開いた記録 の注）。
    ''' それで、ファイルは実行できる台本にして本当に開かせ、URL は Process.Start まで届いたことを例外の出どころで見る。
    ''' </summary>
    <Fact>
    Public Sub クリックでファイルを開きホームページはプロセス起動に渡す()
        Dim p = 試験ファイル("開く.sh")
        ' The script appends $0, the path it was run as, to a ".記録" file next to it. Finding
        ' exactly p there proves that the click ran this path.
        File.WriteAllText(p, "#!/bin/sh" & vbLf & "echo ""$0"" >> """ & p & ".記録""" & vbLf)
        ' The test waits for chmod so the execute bit is set before the click tries to run the
        ' script.
        Process.Start("chmod", "+x " & p).WaitForExit()
        Dim w = 新パネル("開く", p)
        ' The homepage link goes straight into the list without the registration menu, so the
        ' refresh after it is what gives the list view its second item.
        w.要素リンクリスト.Add(New 要素リンク With {.リンク先パス = "https://example.com/x", .ホームページです = True})
        メイン窓().画面リフレッシュ()
        リンククリック(w, 0, MouseButtons.Left)
        ' The script runs as its own process, so the sleep gives it time to write the record
        ' before the file is read.
        Threading.Thread.Sleep(500)
        ' Trim drops the newline that echo writes after the path.
        Assert.Equal(p, File.ReadAllText(p & ".記録").Trim())
        Dim c = コン窓(w)
        ' The second item is selected by hand, as リンククリック does, because this click must be invoked
        ' without 呼ぶ.
        c.LVラベル窓.Items(1).Selected = True
        Dim r = c.LVラベル窓.Items(1).Bounds
        ' 呼ぶ rethrows only the inner exception. Here the TargetInvocationException wrapper is
        ' expected so that its InnerException stack trace can be read.
        Dim ex = Assert.Throws(Of Reflection.TargetInvocationException)(
            Sub() GetType(コントラベル窓).GetMethod("LVラベル窓_MouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(c, {c.LVラベル窓, New MouseEventArgs(MouseButtons.Left, 1, r.X + 2, r.Y + 2, 0)}))
        ' Finding Process.Start in the trace shows that the URL reached the launch call and did
        ' not stop at some earlier check.
        Assert.Contains("Process.Start", ex.InnerException.StackTrace)
        ' パスを開くホームページ must also be on the stack, which ties the failure to the homepage branch of
        ' the click.
        Assert.Contains("パスを開くホームページ", ex.InnerException.StackTrace)
    End Sub

    <Fact>
    Public Sub 無いパスは見つからないと知らせ開かない()
        ' The file exists when the panel is built, so the link is registered normally. It is
        ' deleted only just before the click.
        Dim p = 試験ファイル("消えるファイル.txt")
        Dim w = 新パネル("開く試験", p)
        File.Delete(p)
        リンククリック(w, 0, MouseButtons.Left)
        ' 知らせ reads the label of the auto-closing message; it must hold both the failure text and
        ' the missing path.
        Assert.Contains("パスが見つかりませんでした", 知らせ())
        Assert.Contains(p, 知らせ())
    End Sub
End Class

''' <summary>J04 ファイルやフォルダのリンクを登録する。</summary>
Public Class リンク登録テスト
    <Fact>
    Public Sub ファイルとフォルダをドロップするとアイコン付きで登録され保存される()
        Dim w = 新パネル("ドロップ先")
        Dim f = 試験ファイル("ドロップ.txt")
        Dim c = コン窓(w)
        ' Two paths in FileDrop order, the file and then its folder; the assertion below expects
        ' links in that same order.
        Dim データ As New DataObject(DataFormats.FileDrop, New String() {f, Path.GetDirectoryName(f)})
        ' The DragOver arguments start with Effect None, so Copy afterwards can only come from the
        ' handler.
        Dim 上 As New DragEventArgs(データ, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        呼ぶ(c, "LVラベル窓_DragOver", c.LVラベル窓, 上)
        Assert.Equal(DragDropEffects.Copy, 上.Effect)
        呼ぶ(c, "L説明_DragDrop", c.L説明, New DragEventArgs(データ, 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))
        ' w is read again from the group by title, so the checks below look at the panel the group
        ' now holds.
        w = パネル("ドロップ先")
        Assert.Equal({f, Path.GetDirectoryName(f)}, w.要素リンクリスト.Select(Function(l) l.リンク先パス))
        ' Every link must get its icon at drop time, including the one for the folder.
        Assert.All(w.要素リンクリスト, Sub(l) Assert.NotNull(l.アイコン))
        Assert.Equal(2, コン窓(w).LVラベル窓.Items.Count)
        ' The saved file must also hold both links, so the drop itself saves without any separate
        ' save command.
        Assert.Equal(2, 保存データ().シリ窓グループ.窓要素リスト.First(Function(x) x.タイトル = "ドロップ先").要素リンクリスト.Count)
    End Sub

    <Fact>
    Public Sub アドレスを指定して登録は存在するパスだけ受け付ける()
        Dim w = 新パネル("指定登録")
        Dim f = 試験ファイル("指定.txt")
        パネルメニュー(w)
        答えて実行(Sub() メイン窓().フォルダのアドレスを指定して登録ToolStripMenuItem.PerformClick(), 入力(f & ".無い"))
        Assert.Contains("無効なアドレス", 知らせ())
        ' The refusal must leave the link list empty and must not register the bad path.
        Assert.Empty(パネル("指定登録").要素リンクリスト)
        パネルメニュー(パネル("指定登録"))
        答えて実行(Sub() メイン窓().フォルダのアドレスを指定して登録ToolStripMenuItem.PerformClick(), 入力(f))
        Assert.Equal(f, パネル("指定登録").要素リンクリスト.Single().リンク先パス)
    End Sub
End Class

''' <summary>J05 ホームページのリンクを登録する。</summary>
Public Class ホームページ登録テスト
    <Fact>
    Public Sub アドレスと題名を入れるとホームページのリンクになる()
        Dim w = 新パネル("ウェブ")
        パネルメニュー(w)
        答えて実行(Sub() メイン窓().ホームページのアドレスを追加ToolStripMenuItem1.PerformClick(), 入力("https://example.com/a?b=1"), 入力("例のページ"))
        Dim l = パネル("ウェブ").要素リンクリスト.Single()
        Assert.True(l.ホームページです)
        Assert.Equal("例のページ", l.表示あだ名)
        ' The query string has to survive unchanged in リンク先パス.
        Assert.Equal("https://example.com/a?b=1", l.リンク先パス)
    End Sub

    <Fact>
    Public Sub 形に合わないアドレスは断る()
        Dim w = 新パネル("ウェブ断り")
        パネルメニュー(w)
        ' An ftp URL goes to the first input, and the refusal box is closed with OK. 見た holds the
        ' text of every modal, so Contains searches all of them.
        Dim 見た = 答えて実行(Sub() メイン窓().ホームページのアドレスを追加ToolStripMenuItem1.PerformClick(), 入力("ftp://example.com/"), 答え(DialogResult.OK))
        Assert.Contains("そのURLは登録できません", 見た)
        Assert.Empty(パネル("ウェブ断り").要素リンクリスト)
    End Sub
End Class

''' <summary>J06 ドラッグアンドドロップで並べ替える（ドラッグ開始は MouseMove が記録するのと同じ id を記録して、落とし先の DragDrop を呼ぶ）。</summary>
Public Class リンク並べ替えテスト
    ''' <summary>
    ''' Sets the same drag id that a MouseMove would record, then calls the drop handler. With 先リンク
    ''' = -1 the sender is the title label and the point stays (0,0). Otherwise the sender is the
    ''' list view and the point is 2 pixels inside that item, converted to screen coordinates: an
    ''' item at (0,18) gives client (2,20) before conversion.
    ''' </summary>
    Private Sub 落とす(元id As Integer, 先 As 要素窓, Optional 先リンク As Integer = -1)
        モジュドラッグ中のアイテムid = 元id
        Dim c = コン窓(先)
        Dim 画面点 As Point
        If 先リンク >= 0 Then 画面点 = c.LVラベル窓.PointToScreen(c.LVラベル窓.Items(先リンク).Bounds.Location + New Size(2, 2))
        呼ぶ(c, "L説明_DragDrop", If(先リンク >= 0, CType(c.LVラベル窓, Control), c.Chタイトル中),
            New DragEventArgs(New DataObject("窓窓ドラッグドロップ"), 0, 画面点.X, 画面点.Y, DragDropEffects.All, DragDropEffects.Move))
    End Sub

    <Fact>
    Public Sub パネルをパネルに落とすと入れ替わる()
        Dim a = 新パネル("並A"), b = 新パネル("並B")
        ' 新パネル appends panels, so B sits right after A when the drop happens.
        Dim 前 = モジュ親父.シリ窓グループ.窓要素リスト.IndexOf(a)
        落とす(a.id, b)
        Dim 一覧 = モジュ親父.シリ窓グループ.窓要素リスト.Select(Function(w) w.タイトル).ToList()
        ' A drop swaps the two panels. If A was at index 5 and B at 6, B ends at 5 and A at 6.
        Assert.Equal(前, 一覧.IndexOf("並B"))
        Assert.Equal(前 + 1, 一覧.IndexOf("並A"))
    End Sub

    <Fact>
    Public Sub リンクをパネルに落とすと確認のあと移る()
        Dim a = 新パネル("移元", 試験ファイル("移1.txt")), b = 新パネル("移先")
        答えて実行(Sub() 落とす(a.要素リンクリスト(0).id, b), 答え(DialogResult.No))
        Assert.Single(パネル("移元").要素リンクリスト)
        答えて実行(Sub() 落とす(パネル("移元").要素リンクリスト(0).id, パネル("移先")), 答え(DialogResult.Yes))
        Assert.Empty(パネル("移元").要素リンクリスト)
        ' The display name is the file name without its extension: "移1" from 移1.txt.
        Assert.Equal("移1", パネル("移先").要素リンクリスト.Single().表示あだ名)
    End Sub

    <Fact>
    Public Sub リンクを自分のパネルや自分に落としても増えも消えもしない()
        Dim a = 新パネル("同じ", 試験ファイル("同1.txt"), 試験ファイル("同2.txt"))
        答えて実行(Sub() 落とす(a.要素リンクリスト(0).id, a), 答え(DialogResult.Yes))
        Assert.Equal({"同2", "同1"}, パネル("同じ").要素リンクリスト.Select(Function(l) l.表示あだ名))
        答えて実行(Sub() 落とす(パネル("同じ").要素リンクリスト(1).id, パネル("同じ"), 1), 答え(DialogResult.Yes))
        Assert.Equal({"同2", "同1"}, パネル("同じ").要素リンクリスト.Select(Function(l) l.表示あだ名))
    End Sub

    <Fact>
    Public Sub リンクをリンクに落とすとその前に入る()
        Dim a = 新パネル("挿元", 試験ファイル("挿1.txt")), b = 新パネル("挿先", 試験ファイル("挿2.txt"), 試験ファイル("挿3.txt"))
        答えて実行(Sub() 落とす(a.要素リンクリスト(0).id, b, 1), 答え(DialogResult.Yes))
        Assert.Empty(パネル("挿元").要素リンクリスト)
        Assert.Equal({"挿2", "挿1", "挿3"}, パネル("挿先").要素リンクリスト.Select(Function(l) l.表示あだ名))
    End Sub

    <Fact>
    Public Sub 前に挿入した写しはパネルを親にし新しいidを持つ()
        Dim w = 新パネル("挿親", 試験ファイル("挿親.txt"))
        Dim 元 = w.要素リンクリスト(0)
        Dim 写し = 拡張.深コピ(元)
        ' 要素の前に挿入 reports True when it finds the original's id in this panel and places the copy
        ' before it.
        Assert.True(w.要素の前に挿入(写し, 元.id))
        Assert.Equal(w.うす(), 写し.うす())
        ' The copy must not keep the id it was copied with; its id has to be above the original's.
        Assert.True(写し.id > 元.id)
    End Sub
End Class

''' <summary>J07 パネルの題名とリンクの表示名を変える（自作CMSパネル）。</summary>
Public Class パネル名前変更テスト
    Private Function 名前を入れる(名前 As String) As Action(Of Form)
        ' The answer casts the modal to 自作CMSパネル, so it throws if a different form opens. It types
        ' the name into TB1 and confirms with Button5.
        Return Sub(f)
                   Dim p = CType(f, 自作CMSパネル)
                   p.TB1.Text = 名前
                   p.Button5.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub 題名をクリックしてパネルの題名を変える()
        Dim c = コン窓(新パネル("旧題"))
        Dim 押す As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        呼ぶ(c, "Chタイトル中_MouseDown", c.Chタイトル中, 押す)
        答えて実行(Sub() 呼ぶ(c, "Chタイトル中_MouseUp", c.Chタイトル中, 押す), 名前を入れる("新題"))
        Assert.Contains(モジュ親父.シリ窓グループ.窓要素リスト, Function(w) w.タイトル = "新題")
        Assert.DoesNotContain(モジュ親父.シリ窓グループ.窓要素リスト, Function(w) w.タイトル = "旧題")
        ' The new title has to show on the rebuilt title label as well as in the model.
        Assert.Equal("新題", コン窓(パネル("新題")).Chタイトル中.Text)
    End Sub

    <Fact>
    Public Sub リンクメニューで表示名を変える()
        Dim w = 新パネル("改名", 試験ファイル("改名前.txt"))
        リンククリック(w, 0, MouseButtons.Right)
        答えて実行(Sub() メイン窓().CMSラベル右クリタイトル.PerformClick(), 名前を入れる("改名後"))
        Assert.Equal("改名後", パネル("改名").要素リンクリスト.Single().表示あだ名)
        ' The list view item text has to follow the new name as well as the model.
        Assert.Equal("改名後", コン窓(パネル("改名")).LVラベル窓.Items(0).Text)
    End Sub
End Class

''' <summary>J08 リンク、パネル、リンク切れを消す。</summary>
Public Class リンク削除テスト
    <Fact>
    Public Sub リンクメニューの削除でリンクが消える()
        Dim w = 新パネル("消1", 試験ファイル("残す.txt"), 試験ファイル("消す.txt"))
        リンククリック(w, 1, MouseButtons.Right)
        メイン窓().削除ToolStripMenuItem.PerformClick()
        Assert.Equal("残す", パネル("消1").要素リンクリスト.Single().表示あだ名)
    End Sub

    <Fact>
    Public Sub パネルメニューでパネルごと消える()
        Dim w = 新パネル("消パネル", 試験ファイル("中身.txt"))
        ' The control is kept before the deletion so the test can check that it was disposed and
        ' not just hidden.
        Dim 古い窓 = コン窓(w)
        パネルメニュー(w)
        メイン窓().ToolStripMenuItem4.PerformClick()
        Assert.True(古い窓.IsDisposed)
        Assert.DoesNotContain(モジュ親父.シリ窓グループ.窓要素リスト, Function(x) x.タイトル = "消パネル")
        ' No control left on the main panel may still show the deleted title.
        Assert.DoesNotContain(メイン窓().大Pメインパネル.Controls.OfType(Of コントラベル窓), Function(c) c.Chタイトル中.Text = "消パネル")
    End Sub

    <Fact>
    Public Sub リンク切れを並べて確かめてから消す()
        Dim 窓 = メイン窓()
        答えて実行(Sub() 窓.リンク切れ削除ToolStripMenuItem.PerformClick(), 答え(DialogResult.OK), 答え(DialogResult.Yes))
        Dim 切れ = 試験ファイル("切れ.txt")
        新パネル("切れ確認", 試験ファイル("生き.txt"), 切れ)
        File.Delete(切れ)
        ' No to the second question keeps both links, and the first modal lists the broken link.
        Dim 見た = 答えて実行(Sub() 窓.リンク切れ削除ToolStripMenuItem.PerformClick(), 答え(DialogResult.OK), 答え(DialogResult.No))
        ' The listing is CRLF, the name without extension, CRLF, then the suffix.
        Assert.Equal(vbCrLf & "切れ" & vbCrLf & "がリンク切れです", 見た(0))
        Assert.Equal(2, パネル("切れ確認").要素リンクリスト.Count)
        答えて実行(Sub() 窓.リンク切れ削除ToolStripMenuItem.PerformClick(), 答え(DialogResult.OK), 答え(DialogResult.Yes))
        Assert.Equal("生き", パネル("切れ確認").要素リンクリスト.Single().表示あだ名)
        ' With nothing broken a single message appears and needs no answers.
        Assert.Equal({"リンク切れはありませんでした"}, 答えて実行(Sub() 窓.リンク切れ削除ToolStripMenuItem.PerformClick()))
        新パネル("切れ多数", Enumerable.Range(1, 15).Select(Function(i) 切れ & i).ToArray())
        見た = 答えて実行(Sub() 窓.リンク切れ削除ToolStripMenuItem.PerformClick(), 答え(DialogResult.OK), 答え(DialogResult.Yes))
        ' With 15 broken links the first modal is a count line and not a listing of names.
        Assert.Equal("15個のリンク切れがありました", 見た(0))
        Assert.Empty(パネル("切れ多数").要素リンクリスト)
    End Sub

    <Fact>
    Public Sub 別の組のリンク切れはその組から消える()
        Dim 切れ = 試験ファイル("組の切れ.txt")
        Dim w As New 要素窓
        w.追加パス(試験ファイル("組の生き.txt"))
        w.追加パス(切れ)
        File.Delete(切れ)
        ' The group is built outside モジュ親父, so the removal is shown to work on that group's own
        ' panels and not only on the main model.
        Dim 組 As New 要素グループ
        組.窓要素リスト.Add(w)
        組.リンク切れ削除()
        Assert.Equal("組の生き", w.要素リンクリスト.Single().表示あだ名)
    End Sub
End Class

''' <summary>J09 リンクのパスをコピーする、入っているフォルダを開く。</summary>
Public Class パスコピーテスト
    <Fact>
    Public Sub リンクメニューでパスをクリップボードに写す()
        Dim f = 試験ファイル("写す.txt")
        リンククリック(新パネル("写す", f), 0, MouseButtons.Right)
        メイン窓().パスをクリップボードにコピーToolStripMenuItem.PerformClick()
        ' The clipboard must hold the link's full path, not its display name.
        Assert.Equal(f, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub リンクメニューで入っているフォルダを開く()
        ' The expected message is the fixed text, CRLF, and then the folder that holds the link's
        ' file.
        Dim f = 試験ファイル("親.txt")
        リンククリック(新パネル("親", f), 0, MouseButtons.Right)
        メイン窓().親フォルダを開くToolStripMenuItem.PerformClick()
        ' ここの Mono の Process.Start はフォルダを開けずに例外を出し、プログラムがそれを受けて知らせる（届いたパスが出る）。
        Assert.Equal("パスを開けませんでした" & vbCrLf & Path.GetDirectoryName(f), 知らせ())
    End Sub
End Class

''' <summary>J10 パネルの並び（行×列）と行の追加。</summary>
Public Class パネル並びテスト
    <Fact>
    Public Sub 行列数を選ぶとパネルが足され升目に並ぶ()
        Dim 窓 = メイン窓()
        Dim g = モジュ親父.シリ窓グループ
        ' The row count uses integer division plus one: 10 panels in 4 columns give 10 \ 4 + 1 = 3
        ' rows, and 8 panels give 3 rows too, so the grid always gains at least one more cell.
        Dim 列 = g.列数, 行 = g.窓要素リスト.Count \ 列 + 1
        ' モジュ起動完了 is forced True only while the dialog runs, and Finally puts the old value back
        ' even if the dialog throws.
        Dim 前 = モジュ起動完了
        モジュ起動完了 = True
        Try
            答えて実行(Sub() 窓.パネルの分割数たてよこToolStripMenuItem.PerformClick(),
                  Sub(f)
                      Dim p = CType(f, 行列数選択パネル)
                      ' N行数 receives the computed row count and Button2 confirms the choice.
                      p.N行数.Value = 行
                      p.Button2.PerformClick()
                  End Sub)
        Finally
            モジュ起動完了 = 前
        End Try
        Assert.Equal(行, g.行数)
        ' The group is filled up to a full grid: 3 rows of 4 columns leave 12 panels.
        Assert.Equal(行 * 列, g.窓要素リスト.Count)
        Dim 窓たち = g.窓要素リスト.Select(Function(w) コン窓(w)).ToList()
        ' Panel 0 and panel 列 - 1 share the first row, with the latter to the right. Panel 列
        ' starts the second row under panel 0: with 4 columns, panels 0 and 3 share a Top, and
        ' panel 4 has panel 0's Left and a greater Top.
        Assert.Equal(窓たち(0).Top, 窓たち(列 - 1).Top)
        Assert.True(窓たち(列 - 1).Left > 窓たち(0).Left)
        Assert.Equal(窓たち(0).Left, 窓たち(列).Left)
        Assert.True(窓たち(列).Top > 窓たち(0).Top)
        ' 足されたパネルも初めて出たときから自分の id を持ち、升目の最後の行に並ぶ。
        Assert.Equal(g.窓要素リスト.Count, g.窓要素リスト.Select(Function(w) w.id).Where(Function(i) i > 0).Distinct().Count())
        Assert.True(窓たち.Last().Top > 窓たち(0).Top)
    End Sub

    <Fact>
    Public Sub 新しいリンクパネルを追加で一行分増える()
        Dim 窓 = メイン窓()
        Dim 前 = モジュ親父.シリ窓グループ.窓要素リスト.Count
        答えて実行(Sub() 窓.新しいリンクパネルを追加ToolStripMenuItem.PerformClick(), 答え(DialogResult.No))
        Assert.Equal(前, モジュ親父.シリ窓グループ.窓要素リスト.Count)
        答えて実行(Sub() 窓.新しいリンクパネルを追加ToolStripMenuItem.PerformClick(), 答え(DialogResult.Yes), 答え(DialogResult.OK))
        ' Yes and then OK add exactly 列数 panels, which is one row, and a control for each of them.
        Assert.Equal(前 + モジュ親父.シリ窓グループ.列数, モジュ親父.シリ窓グループ.窓要素リスト.Count)
        Assert.Equal(前 + モジュ親父.シリ窓グループ.列数, 窓.大Pメインパネル.Controls.OfType(Of コントラベル窓)().Count())
    End Sub
End Class

''' <summary>J11 パネルの表示形式と題名の字体。</summary>
Public Class パネル表示テスト
    <Fact>
    Public Sub 表示形式を一覧と二列三列のタイルで切り替える()
        Dim w = 新パネル("形式", 試験ファイル("形式.txt"))
        パネルメニュー(w)
        メイン窓().TBアイコン3.PerformClick()
        Assert.Equal(3, パネル("形式").アイコンスタイル)
        Assert.Equal(View.Tile, コン窓(パネル("形式")).LVラベル窓.View)
        パネルメニュー(パネル("形式"))
        メイン窓().TBアイコン1.PerformClick()
        Assert.Equal(0, パネル("形式").アイコンスタイル)
        Assert.Equal(View.List, コン窓(パネル("形式")).LVラベル窓.View)
    End Sub

    <Fact>
    Public Sub 題名の字体をフォントダイアログで選ぶ()
        パネルメニュー(新パネル("字体"))
        答えて実行(Sub() メイン窓().フォントグループ名ToolStripMenuItem.PerformClick(),
              Sub(f)
                  すべての部品(f).OfType(Of ListBox)().First(Function(l) l.Items.Contains("14")).SelectedItem = "14"
                  すべての部品(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
              End Sub)
        ' The size has to reach both the stored title font and the title label's font.
        Assert.Equal(14.0F, パネル("字体").フォントタイトル.Size)
        Assert.Equal(14.0F, コン窓(パネル("字体")).Chタイトル中.Font.Size)
    End Sub
End Class

''' <summary>J12 色のテーマ（テーマ選択パネルの見本、色ダイアログ、クリア）とテーマの初期化。</summary>
Public Class 色テーマテスト
    ''' <summary>
    ''' These are the colors that the swatch picked by 見本 is expected to set.
    ''' </summary>
    Private Shared ReadOnly 見本色 As Color = Color.SteelBlue, 見本薄色 As Color = Color.AliceBlue

    ''' <summary>テーマ選択パネルの見本（3番目: SteelBlue / AliceBlue）を押す。</summary>
    Private Function 見本() As Action(Of Form)
        ' ElementAt(2) counts from zero along すべての部品's walk, so which swatch it picks depends on
        ' the order of controls in the form. The handler is called with Nothing as its sender.
        Return Sub(f) 呼ぶ(すべての部品(f).OfType(Of コント色パネル)().ElementAt(2), "L濃_MouseDown", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Function

    ''' <summary>テーマ選択パネルの色ダイアログのボタン（薄色なら ToolStripButton1）を押し、色ダイアログで色を決める。</summary>
    Private Function 色ダイアログで(薄色 As Boolean) As Action(Of Form)()
        Return {Sub(f)
                    Dim p = CType(f, テーマ選択パネル)
                    ' The button is clicked through BeginInvoke, so the color dialog it opens runs
                    ' after the current Tick returns and a later tick can see it.
                    p.BeginInvoke(Sub() CType(If(薄色, p.ToolStripButton1, p.ToolStripButton2), ToolStripButton).PerformClick())
                End Sub,
                Sub(f)
                    ' The color dialog is reached through the first private instance field whose
                    ' type derives from CommonDialog. Its Color is set to Orange before OK is
                    ' pressed.
                    Dim 持ち主 = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).First(Function(x) GetType(CommonDialog).IsAssignableFrom(x.FieldType))
                    CType(持ち主.GetValue(f), ColorDialog).Color = Color.Orange
                    すべての部品(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                End Sub}
    End Function

    <Fact>
    Public Sub 窓全体の色を見本で決め初期化で戻す()
        Dim 窓 = メイン窓()
        Dim w = 新パネル("全体", 試験ファイル("全体.txt"))
        答えて実行(Sub() 窓.画面のテーマ色設定ToolStripMenuItem.PerformClick(), 見本())
        ' A swatch chosen from the window menu sets the global 濃色, the bar's back color and the
        ' panel title color together.
        Assert.Equal(見本色, モジュ親父.濃色)
        Assert.Equal(見本薄色, 窓.TSパソコンバー.BackColor)
        Assert.Equal(見本色, コン窓(パネル("全体")).Chタイトル中.BackColor)
        パネルメニュー(パネル("全体"))
        答えて実行(Sub() 窓.色のテーマToolStripMenuItem.PerformClick(), 見本())
        窓.テーマの初期化ToolStripMenuItem.PerformClick()
        Assert.Equal(Color.Transparent, モジュ親父.濃色)
        Assert.Equal(Color.Transparent, パネル("全体").濃色)
        ' With the theme cleared, the title is drawn in LightSeaGreen.
        Assert.Equal(Color.LightSeaGreen, コン窓(パネル("全体")).Chタイトル中.BackColor)
    End Sub

    <Fact>
    Public Sub パネルとリンクの色は薄色を選んだときだけ変わりクリアで戻る()
        Dim 窓 = メイン窓()
        Dim w = 新パネル("色パネル", 試験ファイル("色.txt"))
        パネルメニュー(w)
        答えて実行(Sub() 窓.色のテーマToolStripMenuItem.PerformClick(), 見本())
        Assert.Equal(見本薄色, パネル("色パネル").薄色)
        Assert.Equal(見本薄色, コン窓(パネル("色パネル")).LVラベル窓.BackColor)
        リンククリック(パネル("色パネル"), 0, MouseButtons.Right)
        答えて実行(Sub() 窓.ToolStripMenuItem9.PerformClick(), 色ダイアログで(False))
        Assert.Equal(Color.Transparent, パネル("色パネル").要素リンクリスト(0).濃色)
        リンククリック(パネル("色パネル"), 0, MouseButtons.Right)
        答えて実行(Sub() 窓.ToolStripMenuItem9.PerformClick(), 色ダイアログで(True))
        ' Colors are compared with ToArgb, because Color equality also compares whether a color is
        ' named, and Orange set through the dialog need not equal Color.Orange.
        Assert.Equal(Color.Orange.ToArgb(), パネル("色パネル").要素リンクリスト(0).薄色.ToArgb())
        Assert.Equal(Color.Orange.ToArgb(), コン窓(パネル("色パネル")).LVラベル窓.Items(0).BackColor.ToArgb())
        パネルメニュー(パネル("色パネル"))
        答えて実行(Sub() 窓.色のテーマToolStripMenuItem.PerformClick(), Sub(f) CType(f, テーマ選択パネル).Button2.PerformClick())
        Assert.Equal(Color.Transparent, パネル("色パネル").薄色)
    End Sub

    <Fact>
    Public Sub コピペとアドレスのグループと項目の色は選ぶとすぐ保存される()
        Dim 窓 = メイン窓()
        ' Two new groups, one of each kind, each with one entry, so both a group color and an
        ' entry color can be set.
        Dim コピグル = New コピペ要素グループクラス With {.グループ名 = "色コピ"}, 群データ = New コピペ要素グループクラス With {.グループ名 = "色アド"}
        コピグル.新規登録("色の本文", "色の題")
        群データ.新規登録("iro@example.com", "色の宛先")
        モジュ親父.コピペグループ.グループリスト.Add(コピグル)
        モジュ親父.メルアドグループ.グループリスト.Add(群データ)
        窓.Sコンテナ左右.Panel1Collapsed = False
        窓.画面リフレッシュ()
        ' The list window is found by reference on its Tag, not by title.
        Dim コピ = 窓.Pコピペ下.Controls.OfType(Of コンリスト窓)().First(Function(c) c.Tag Is コピグル)
        呼ぶ(コピ, "Chタイトル右_MouseDown", コピ.Chタイトル右, New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        答えて実行(Sub() 窓.ToolStripMenuItem20.PerformClick(), 見本())
        コピ = リスト窓(コピグル)
        コピ.LVコピペ窓.Items(0).Selected = True
        Dim r = コピ.LVコピペ窓.Items(0).Bounds
        呼ぶ(コピ, "LVコピペ窓_MouseClick", コピ.LVコピペ窓, New MouseEventArgs(MouseButtons.Right, 1, r.X + 2, r.Y + 2, 0))
        答えて実行(Sub() 窓.ToolStripMenuItem29.PerformClick(), 見本())
        Dim 木 = 窓.TVメルアド
        Dim 群 = 木.Nodes.Cast(Of TreeNode).First(Function(n) n.Tag Is 群データ)
        群.Expand()
        呼ぶ(窓, "TVメルアド_MouseDown", 木, New MouseEventArgs(MouseButtons.Right, 1, 群.Bounds.X + 2, 群.Bounds.Y + 2, 0))
        答えて実行(Sub() 窓.色のテーマの変更ToolStripMenuItem.PerformClick(), 見本())
        群 = 木.Nodes.Cast(Of TreeNode).First(Function(n) n.Tag Is 群データ)
        群.Expand()
        Dim 葉 = 群.Nodes(0)
        呼ぶ(窓, "TVメルアド_MouseDown", 木, New MouseEventArgs(MouseButtons.Right, 1, 葉.Bounds.X + 2, 葉.Bounds.Y + 2, 0))
        答えて実行(Sub() 窓.テーマの変更ToolStripMenuItem.PerformClick(), 見本())
        窓.Sコンテナ左右.Panel1Collapsed = True
        Assert.Equal(見本色, コピグル.濃色)
        Assert.Equal(見本色, コピグル.ラベルリスト(0).濃色)
        Assert.Equal(見本色, 群データ.濃色)
        Assert.Equal(見本色, 群データ.ラベルリスト(0).濃色)
        Assert.Equal(見本色, 木ノード(群データ.ラベルリスト(0)).BackColor)
        ' The data file is read with no explicit save in between, so a matching color shows that
        ' choosing a color saves straight away.
        Dim 保存 = CType(標準.LoadFromBinaryFile(データファイル), 要素シリアル)
        Assert.Equal(見本色.ToArgb(), 保存.メルアドグループ.グループリスト.First(Function(g) g.グループ名 = 群データ.グループ名).ラベルリスト(0).濃色.ToArgb())
    End Sub
End Class

''' <summary>J14 リンクの組を .scs に書き出し、読み込んで足すか差し替える。</summary>
Public Class リンク書き出し読込テスト
    <Fact>
    Public Sub 書き出したファイルを読み込んで足すか差し替える()
        Dim 窓 = メイン窓()
        新パネル("書出", 試験ファイル("書出.txt"))
        ' Ticks in the file name give each run a new file, so the first save does not meet an
        ' existing one.
        Dim scs = Path.Combine(アプリフォルダ, "試験" & Now.Ticks & ".scs")
        ' The save dialog gets the path and the message after it gets OK; the last text is the
        ' success message.
        Dim 見た = 答えて実行(Sub() 窓.リンク先ショートカットに名前をつけて保存ToolStripMenuItem.PerformClick(), ファイルを選ぶ(scs), 答え(DialogResult.OK))
        Assert.Equal("リンク先を外部ファイルに保存しました", 見た.Last())
        ' The titles at save time are kept so the replace step can be compared against them.
        Dim 書いた題名 = モジュ親父.シリ窓グループ.窓要素リスト.Select(Function(w) w.タイトル).ToList()
        見た = 答えて実行(Sub() 窓.リンク先ショートカットに名前をつけて保存ToolStripMenuItem.PerformClick(), ファイルを選ぶ(scs), 答え(DialogResult.OK))
        ' Saving again to the same name must be refused with a message.
        Assert.Contains("既に同じ名前のファイルがあります", 見た.Last())

        Dim 前数 = モジュ親父.シリ窓グループ.窓要素リスト.Count
        答えて実行(Sub() 窓.ファイルからリンク先ショートカットを読み込みToolStripMenuItem.PerformClick(), ファイルを選ぶ(scs), 答え(DialogResult.Yes))
        ' Yes means append: the file holds every panel, so the count doubles and "書出" appears
        ' twice.
        Assert.Equal(前数 * 2, モジュ親父.シリ窓グループ.窓要素リスト.Count)
        Assert.Equal(2, モジュ親父.シリ窓グループ.窓要素リスト.Where(Function(w) w.タイトル = "書出").Count())

        答えて実行(Sub() 窓.ファイルからリンク先ショートカットを読み込みToolStripMenuItem.PerformClick(), ファイルを選ぶ(scs), 答え(DialogResult.No), 答え(DialogResult.Yes))
        Assert.Equal(書いた題名, モジュ親父.シリ窓グループ.窓要素リスト.Select(Function(w) w.タイトル))
        Assert.Equal("書出", パネル("書出").要素リンクリスト.Single().表示あだ名)
        ' After the replace there is one control for each saved panel and no leftovers from the
        ' appended copies.
        Assert.Equal(書いた題名.Count, 窓.大Pメインパネル.Controls.OfType(Of コントラベル窓)().Count())
    End Sub
End Class
