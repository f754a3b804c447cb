Imports System.Reflection
Imports 既定 = RENDAVIA.My.MySettings

''' <summary>ホットキーの登録・実行・一覧の操作の補助。</summary>
Friend Module ホットキー補助

    ''' <summary>ホットボタン種類選択フォームの種類のボタンを押す。</summary>
    Friend Function 種類(ボタン名 As String) As Action(Of Form)
        ' Clicks the first control whose name matches among the form's parts. First throws if no
        ' control has that name.
        Return Sub(f) CType(すべての部品(f).First(Function(c) c.Name = ボタン名), Button).PerformClick()
    End Function

    ''' <summary>キーボードフォームのキー（地A など）をマウスで押す。</summary>
    Friend Function キー(名前 As String) As Action(Of Form)
        Return Sub(f)
                   ' Calls the protected Control.OnMouseDown through reflection with a left press
                   ' at (3,3), since the key controls react to a mouse press rather than a click.
                   Dim c = すべての部品(f).First(Function(x) x.Name = 名前)
                   GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 3, 3, 0)})
               End Sub
    End Function

    ''' <summary>登録の識別番号は秒まで（yyMMddHHmmss）なので、前の登録と重ならないよう次の秒を待つ。</summary>
    Friend Sub 次の秒()
        ' Takes the current second in the id format and sleeps in 20 ms steps until it changes.
        Dim s = Now.ToString("yyMMddHHmmss")
        Do While Now.ToString("yyMMddHHmmss") = s
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>コピペ文字列を1つ作って返す。</summary>
    Friend Function 新文字列(文字 As String) As 要素コピペラベル
        メイン窓()
        モジュ親父.コピペグループ.新規登録(文字, 文字)
        ' Returns the last label, which relies on 新規登録 appending the new entry to the end of the
        ' list.
        Return モジュ親父.コピペグループ.ラベルリスト.Last()
    End Function

    ''' <summary>リンク1つのパネルを作って、そのリンクを返す。</summary>
    Friend Function 新リンク(パス As String) As 要素リンク
        ' Builds a panel titled ホットキー試験 with one link and adds it. The screen is refreshed so the
        ' link's controls exist before use.
        Dim w As New 要素窓 With {.タイトル = "ホットキー試験"}
        w.追加パス(パス)
        モジュ親父.シリ窓グループ.既存窓追加ノンシリ無し(w)
        メイン窓().画面リフレッシュ()
        Return w.要素リンクリスト.Last()
    End Function

    ''' <summary>
    ''' Feeds the key straight to SCATMAIN_KeyDown, as when the main window has focus.
    ''' </summary>
    Friend Sub キーを押す(k As Keys)
        呼ぶ(メイン窓(), "SCATMAIN_KeyDown", メイン窓(), New KeyEventArgs(k))
    End Sub
End Module

''' <summary>J27 J28 ホットキーを登録する。</summary>
Public Class ホットキー登録テスト
    <Fact>
    Public Sub リンクをグローバルキーに登録すると再起動が要ると言い保存される()
        Dim 窓 = メイン窓()
        Dim p = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "ホットキー先")
        Directory.CreateDirectory(p)
        ' Right-clicking the label makes it the target of the context-menu command used below. The
        ' menu is then closed.
        Dim l = 新リンク(p)
        窓.ラベル要素右クリックしましたイベント(l)
        窓.CMSラベル右クリック.Close()
        次の秒()
        ' Answers are given in order: the Ctrl+Shift global kind, the K key, then two OKs. Notice
        ' 見た(2) confirms the registration and 見た(3) warns that a restart is needed.
        Dim 見た = 答えて実行(Sub() 窓.ホットキーに登録ToolStripMenuItem.PerformClick(),
                          種類("Bグローバルコントロールシフト"), キー("地K"), 答え(DialogResult.OK), 答え(DialogResult.OK))
        Assert.Equal("グローバルホットキーを登録しました" & vbCrLf, 見た(2))
        Assert.StartsWith("アプリの再起動後に有効になります", 見た(3))
        ' The id is the twelve-digit yyMMddHHmmss stamp, and the same value is stored in the グロK
        ' slot.
        Assert.Matches("^\d{12}$", l.ホットグロ)
        Assert.Equal(l.ホットグロ, モジュ親父.登録ホットキー.グロK)
        設定保存_デフォルト()
        ' Saving and then reading the data file back shows that the id survives serialisation.
        Assert.Equal(l.ホットグロ, CType(標準.LoadFromBinaryFile(データファイル), 要素シリアル).登録ホットキー.グロK)
    End Sub

    <Fact>
    Public Sub 既定の動作と呼び出しキーを登録する()
        Dim 窓 = メイン窓()
        ' The local Shift kind with T stores default action code "200" under キシT.
        Dim 見た = 答えて実行(Sub() 窓.ホットキー登録ToolStripMenuItem.PerformClick(), 種類("Bローカルシフト"), キー("地T"), 答え(DialogResult.OK))
        Assert.Equal("ホットキーを登録しました", 見た(2))
        Assert.Equal("200", モジュ親父.登録ホットキー.キシT)
        見た = 答えて実行(Sub() 窓.TSM呼び出しキー.PerformClick(), 答え(DialogResult.Yes), キー("地W"), 答え(DialogResult.OK), 答え(DialogResult.OK))
        Assert.Equal("グローバルホットキーを登録しました" & vbCrLf, 見た(2))
        Assert.Equal("502", モジュ親父.登録ホットキー.グロW)
    End Sub

    <Fact>
    Public Sub キー選びでは登録済みのキーに色が付きCtrlでは危ないキーを選べない()
        メイン窓()
        モジュ親父.登録ホットキー.判定セットキコ文字列(Keys.F3, "100")
        Using f As New キーボードフォーム()
            ' With the copy kind, F3 (preset to code "100") is turquoise and tagged with the
            ' downloads folder name, and C is disabled. With the shift kind, F3 turns white and C
            ' is enabled, so the colours and locks depend on the kind.
            f.セット種別(イベント種別.ホットキーコピー)
            Assert.Equal(Color.Turquoise, f.地f3.BackColor)
            Assert.Equal("ダウンロードフォルダ", f.地f3.Tag)
            Assert.False(f.地C.Enabled)
            f.セット種別(イベント種別.ホットキーシフト)
            Assert.Equal(Color.White, f.地f3.BackColor)
            Assert.True(f.地C.Enabled)
        End Using
    End Sub
End Class

''' <summary>J29 ホットキーで実行する。</summary>
Public Class ホットキー実行テスト
    <Fact>
    Public Sub 窓内の矢印キーで文字列をコピーしリンクを開く()
        Dim 文字 = 新文字列("左で貼る")
        Dim p = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "右で開く")
        Directory.CreateDirectory(p)
        Dim l = 新リンク(p)
        文字.ホットキー = "991231000001"
        l.ホットキー = "991231000002"
        モジュ親父.登録ホットキー.判定セットキー文字列(Keys.Left, 文字.ホットキー)
        モジュ親父.登録ホットキー.判定セットキー文字列(Keys.Right, l.ホットキー)
        キーを押す(Keys.Left)
        Assert.Equal("左で貼る", Clipboard.GetText())
        ' Mono 6.8 はフォルダを開けないので、開く呼び出しに届いたことを「開けませんでした」の知らせで見る
        キーを押す(Keys.Right)
        Assert.Equal("パスを開けませんでした" & vbCrLf & p, モジュ自動メッセージフォームインスタンス.Lコメント.Text)
    End Sub

    <Fact>
    Public Sub 日付キーは選んだ形の日付をコピーする()
        メイン窓()
        既定.Default.日付文字列番号 = 110
        モジュ親父.登録ホットキー.判定セットキー文字列(Keys.F8, "501")
        キーを押す(Keys.F8)
        ' With format number 110, the copied date matches yyyy-MM-dd.
        Assert.Equal(Now.ToString("yyyy-MM-dd"), Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub グローバルキーはWM_HOTKEYで届き登録したキーだけが実行する()
        Dim 窓 = メイン窓()
        Dim 文字 = 新文字列("どこからでも")
        文字.ホットグコ = "991231000003"
        モジュ親父.登録ホットキー.判定セットグコ文字列(Keys.D7, 文字.ホットグコ)
        ' 起動時（SCATMAIN_Shown）の登録と同じ HotKey を作る
        Dim hk As New HotKey(窓.Handle, 2578, Keys.D7 Or Keys.Control)
        ' The private field HKC_7 is replaced so the message handler compares against this HotKey.
        GetType(SCATMAIN).GetField("HKC_7", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(窓, hk)
        窓.ノンシリ更新グロリスト()
        Clipboard.SetText("前")
        ' This WM_HOTKEY carries id 2578 but an lParam different from hk's. The unchanged
        ' clipboard shows that matching also checks lParam, not just the id.
        Dim m = Message.Create(窓.Handle, &H312, New IntPtr(2578), New IntPtr(&H370001))
        呼ぶ(窓, "WndProc", m)
        Assert.Equal("前", Clipboard.GetText())
        m = Message.Create(窓.Handle, &H312, New IntPtr(2578), hk.LParam)
        呼ぶ(窓, "WndProc", m)
        Assert.Equal("どこからでも", Clipboard.GetText())
        ' アドレス帳の宛先も、窓内のキーと同じくコピーする
        Dim 宛先 = 新メルアドグループ("J29宛先", "glo@example.jp").ラベルリスト(0)
        宛先.ホットグロ = "991231000004"
        モジュ親父.登録ホットキー.判定セットグロ文字列(Keys.D8, 宛先.ホットグロ)
        ' Repeats the check for a Ctrl+Alt key kept in HKN_8 and the グロ table, this time with an
        ' address-book entry.
        Dim hk8 As New HotKey(窓.Handle, 1579, Keys.D8 Or Keys.Control Or Keys.Alt)
        GetType(SCATMAIN).GetField("HKN_8", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(窓, hk8)
        窓.ノンシリ更新グロリスト()
        呼ぶ(窓, "WndProc", Message.Create(窓.Handle, &H312, New IntPtr(1579), hk8.LParam))
        Assert.Equal("glo@example.jp", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub CtrlとAltの組の矢印キーはそれぞれの組の一覧に入る()
        Dim 窓 = メイン窓()
        モジュ親父.登録ホットキー.判定セットグコ文字列(Keys.Left, "501")
        モジュ親父.登録ホットキー.判定セットグシ文字列(Keys.Right, "503")
        Dim コ As New HotKey(窓.Handle, 2531, Keys.Left Or Keys.Control)
        Dim シ As New HotKey(窓.Handle, 3532, Keys.Right Or Keys.Alt)
        GetType(SCATMAIN).GetField("HKC_左", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(窓, コ)
        GetType(SCATMAIN).GetField("HKS_右", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(窓, シ)
        窓.ノンシリ更新グロリスト()
        ' Ctrl+Left goes to the グコ lists and Alt+Right to the グシ lists, not the plain グロ list.
        ' Each string list is indexed in parallel with its button list.
        Assert.DoesNotContain(コ, 窓.チェックグロボタンリスト)
        Assert.DoesNotContain(シ, 窓.チェックグロボタンリスト)
        Assert.Equal("501", 窓.チェックグコ文字列リスト(窓.チェックグコボタンリスト.IndexOf(コ)))
        Assert.Equal("503", 窓.チェックグシ文字列リスト(窓.チェックグシボタンリスト.IndexOf(シ)))
    End Sub
End Class

''' <summary>J30 J31 ホットキーパネルで見る・消す・書き出す、有効無効、全部クリア。</summary>
Public Class ホットキーパネルテスト
    <Fact>
    Public Sub 一覧で選んだホットキーを消し一覧を書き出す()
        Dim 窓 = メイン窓()
        Dim 文字 = 新文字列("一覧に出る")
        文字.ホットキー = "991231000004"
        モジュ親父.登録ホットキー.判定セットキー文字列(Keys.G, 文字.ホットキー)
        モジュ親父.登録ホットキー.判定セットグシ文字列(Keys.G, "503")
        Dim 行 As New List(Of String)
        Dim 開く例外 As Exception = Nothing
        答えて実行(Sub() 窓.TB中級4短縮キー.PerformClick(),
               Sub(f)
                   Dim k = CType(f, ホットキーパネル)
                   行.AddRange(k.LVグロ.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "=" & i.SubItems(1).Text))
                   Dim g = k.LVキー.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "ボタン G")
                   行.Add(g.SubItems(1).Text)
                   ' Button1 deletes the selected in-window registration. The export's exception
                   ' is captured so it can be checked after the panel closes, and Button3 closes
                   ' the panel.
                   g.Selected = True
                   k.Button1.PerformClick()
                   開く例外 = Record.Exception(Sub() k.ホットキーを一覧出力ToolStripMenuItem.PerformClick())
                   k.Button3.PerformClick()
               End Sub)
        Assert.Contains("Shift + G=画面スキャン（いますぐスキャン）", 行)
        Assert.Contains("一覧に出る", 行)
        Assert.Equal("", モジュ親父.登録ホットキー.キーG)
        Clipboard.SetText("前")
        キーを押す(Keys.G)
        ' After the deletion, pressing G no longer copies anything.
        Assert.Equal("前", Clipboard.GetText())
        Dim 一覧 = Path.Combine(アプリフォルダ, "ホットキー登録内容新.txt")
        ' The export is written in Shift_JIS, so it is read back with that encoding.
        Dim 中身 = File.ReadAllText(一覧, Text.Encoding.GetEncoding("shift_jis"))
        Assert.Contains("●ボタン Shift + G" & vbCrLf & "画面スキャン（いますぐスキャン）", 中身)
        ' The export is written after the deletion, so the removed entry is absent.
        Assert.DoesNotContain("一覧に出る", 中身)
        ' 書いた一覧をデスクトップに開かせる（Mono 6.8 の Process.Start はファイルを開けず例外になる）
        If 開く例外 IsNot Nothing Then Assert.IsType(Of ComponentModel.Win32Exception)(開く例外)
    End Sub

    <Fact>
    Public Sub 文字列が見つからない行も消すと登録が消える()
        Dim 窓 = メイン窓()
        モジュ親父.登録ホットキー.判定セットキー文字列(Keys.H, "991231000098")
        モジュ親父.登録ホットキー.判定セットグシ文字列(Keys.H, "991231000099")
        答えて実行(Sub() 窓.TB中級4短縮キー.PerformClick(),
               Sub(f)
                   Dim k = CType(f, ホットキーパネル)
                   ' Button1 deletes from the in-window list, Button2 from the global list, and
                   ' Button3 closes the panel.
                   k.LVキー.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "ボタン H").Selected = True
                   k.Button1.PerformClick()
                   k.LVグロ.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Shift + H").Selected = True
                   k.Button2.PerformClick()
                   k.Button3.PerformClick()
               End Sub)
        Assert.Equal("", モジュ親父.登録ホットキー.キーH)
        Assert.Equal("", モジュ親父.登録ホットキー.グシH)
    End Sub

    <Fact>
    Public Sub パネルからグローバルホットキーの有効無効を切り替える()
        メイン窓()
        Dim 元 = 既定.Default.判定ショートカット使う
        ' The panel is built and disposed inside the action, so its questions are answered by the
        ' queued Yes and OK.
        Dim 見た = 答えて実行(Sub()
                              Using k As New ホットキーパネル()
                                  k.ホットキーの有効無効ToolStripMenuItem.PerformClick()
                              End Using
                          End Sub, 答え(DialogResult.Yes), 答え(DialogResult.OK))
        Assert.Equal(Not 元, 既定.Default.判定ショートカット使う)
        Assert.StartsWith("呼出ホットキーの設定を変更しました。", 見た(1))
        既定.Default.判定ショートカット使う = 元
    End Sub

    <Fact>
    Public Sub 全部クリアは二度の確認の後に登録も項目も消して一覧を書く()
        メイン窓()
        Dim 文字 = 新文字列("消える")
        文字.ホットキシ = "991231000005"
        モジュ親父.登録ホットキー.判定セットキシ文字列(Keys.D3, 文字.ホットキシ)
        モジュ親父.登録ホットキー.判定セットグロ文字列(Keys.F9, "300")
        Dim 一覧 = Path.Combine(アプリフォルダ, "ホットキー登録内容新.txt")
        ' Deleting the export first means its existence later proves that clearing wrote it.
        File.Delete(一覧)
        Dim 元 = 既定.Default.判定ショートカット使う
        Dim k As New ホットキーパネル()
        答えて実行(Sub() k.登録ホットキーを全部クリアToolStripMenuItem.PerformClick(), 答え(DialogResult.Yes), 答え(DialogResult.No))
        Assert.Equal("991231000005", モジュ親父.登録ホットキー.キシ3)
        Dim 例外 As Exception = Nothing
        ' Both answers are Yes. An exception from opening the export is captured rather than
        ' failing here.
        Dim 見た = 答えて実行(Sub() 例外 = Record.Exception(Sub() k.登録ホットキーを全部クリアToolStripMenuItem.PerformClick()),
                          答え(DialogResult.Yes), 答え(DialogResult.Yes))
        Assert.Equal({"ホットキーを全てクリアしますか？", "復活できませんがよろしいですか？"}, 見た.Take(2))
        Assert.Equal("", モジュ親父.登録ホットキー.キシ3)
        Assert.Equal("", モジュ親父.登録ホットキー.グロF9)
        Assert.Equal("", 文字.ホットキシ)
        Assert.True(File.Exists(一覧))
        ' 一覧を開かせるところで Mono 6.8 の Process.Start が例外になると、この先（設定の切替えと終了の知らせ）には届かない
        If 例外 IsNot Nothing Then Assert.IsType(Of ComponentModel.Win32Exception)(例外) Else Assert.True(k.強制終了する)
        既定.Default.判定ショートカット使う = 元
    End Sub
End Class
