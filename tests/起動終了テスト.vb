''' <summary>J02・J37〜J42・J44 の補助：モデルを保ったまま試し、終了の処理を窓を閉じずに走らせる。</summary>
Friend Module 起動終了補助
    Friend ReadOnly Property 設定 As Global.RENDAVIA.My.MySettings
        Get
            Return Global.RENDAVIA.My.MySettings.Default
        End Get
    End Property

    ''' <summary>モデルを試しの後で元に戻して保存する。</summary>
    Friend Sub モデルを保って(試し As Action)
        ' The original model is kept, and the test body works on the value from 深コピ.
        Dim 元 = モジュ親父
        モジュ親父 = 拡張.深コピ(元)
        Try
            試し()
        Finally
            モジュ親父 = 元
            設定保存_デフォルト()
            メイン窓().画面リフレッシュ()
        End Try
    End Sub

    ''' <summary>ユーザーが窓を閉じたときの Closing を走らせ、窓は閉じずに表示し直す。</summary>
    Friend Sub 閉じる操作(操作 As Action)
        Dim 窓 = メイン窓()
        ' This handler is added after the form's own closing handler and runs after it, so the
        ' form's save logic runs in full before the close is cancelled.
        Dim 取消 As FormClosingEventHandler = Sub(s, e) e.Cancel = True
        AddHandler 窓.FormClosing, 取消
        Try
            操作()
        Finally
            RemoveHandler 窓.FormClosing, 取消
            メイン窓()
        End Try
    End Sub

    ''' <summary>ファイルを開く・保存のダイアログで、パスを入れて決定する。</summary>
    ''' <summary>答えの中でさらにモーダルの窓を開くとき：答えの Tick を抜けてから操作する（Tick は入れ子で来ない）。</summary>
    Friend Function 後で(操作 As Action(Of Form)) As Action(Of Form)
        ' BeginInvoke posts the action so it runs after the current Tick returns; a modal it opens
        ' is then picked up by a later tick.
        Return Sub(f) f.BeginInvoke(New MethodInvoker(Sub() 操作(f)))
    End Function

    Friend Function 新しいリンク(パス As String) As 要素リンク
        Dim リンク As New 要素リンク With {.リンク先パス = パス}
        モジュ親父.シリ窓グループ.窓要素リスト(0).要素リンクリスト.Add(リンク)
        Return リンク
    End Function
End Module

''' <summary>J02 終了：データファイルと設定（起動回数、大きさ、パネルの開閉）を保存し、オンならショートカットフォルダを作り直す。</summary>
Public Class 終了テスト
    <Fact>
    Public Sub 窓を閉じるとデータと設定を保存する()
        Dim 窓 = メイン窓()
        モデルを保って(
            Sub()
                モジュ親父.コピペグループ.ラベルリスト(0).コピペ文字列 = "終了で保存"
                Dim 回数 = 設定.起動回数
                ' The shortcut folder is deleted first, so finding it afterwards proves the close
                ' created it again.
                Dim 先 = ショートカットパス()
                If Directory.Exists(先) Then Directory.Delete(先, True)
                設定.判定デスクリンク作る = True
                Try
                    閉じる操作(Sub() 窓.Close())
                Finally
                    設定.判定デスクリンク作る = False
                End Try
                ' The folder is polled for up to 5 seconds, since it may appear only after Close
                ' returns.
                Assert.True(Threading.SpinWait.SpinUntil(Function() Directory.Exists(先), 5000))
                Dim 保存 = CType(標準.LoadFromBinaryFile(データファイル), 要素シリアル)
                Assert.Equal("終了で保存", 保存.コピペグループ.ラベルリスト(0).コピペ文字列)
                ' One close adds one to the start count, and the window width is saved as well.
                Assert.Equal(回数 + 1, 設定.起動回数)
                Assert.Equal(窓.Width, 設定.前回幅)
            End Sub)
    End Sub
End Class

''' <summary>J37 パネルの表示・非表示とヘルプ帯、J38 自動最小化・リフレッシュ・Esc。</summary>
Public Class 表示テスト
    <Fact>
    Public Sub 左右と下のパネルを閉じて開き終了で状態を残す()
        Dim 窓 = メイン窓()
        窓.ToolStripButton10.PerformClick()
        呼ぶ(窓, "L矢右_Click", 窓.L左パネルスイッチ, EventArgs.Empty)
        呼ぶ(窓, "L矢上_Click", 窓.L下パネルスイッチ, EventArgs.Empty)
        Assert.True(窓.Sコンテナ左右.Panel1Collapsed)
        Assert.True(窓.Sコンテナ上下.Panel2Collapsed)
        閉じる操作(Sub() 窓.Close())
        ' Closing writes the collapsed state of both panes to the settings.
        Assert.True(設定.左パネル閉じてます)
        Assert.True(設定.下パネル閉じてます)
        窓.ToolStripButton10.PerformClick()
        Assert.False(窓.Sコンテナ左右.Panel1Collapsed)
        Assert.False(窓.Sコンテナ上下.Panel2Collapsed)
    End Sub

    <Fact>
    Public Sub ヘルプ帯を閉じる()
        Dim 窓 = メイン窓()
        設定.オンオフヘルプパネル = True
        窓.TS上.Visible = True
        窓.ToolStripButton5.PerformClick()
        Assert.False(窓.TS上.Visible)
        Assert.False(設定.オンオフヘルプパネル)
        設定.下ヘルプ表示する = True
        窓.T下ヘルプ1.PerformClick()
        Assert.False(窓.TS下.Visible)
        設定.オンオフヘルプパネル = True
        設定.下ヘルプ表示する = True
        窓.TS上.Visible = True
        窓.TS下.Visible = True
    End Sub

    <Fact>
    Public Sub 自動最小化の切替とEsc()
        Dim 窓 = メイン窓()
        Dim 押す = Sub() 呼ぶ(窓, "Ch判定自動最小化_MouseDown", 窓.Ch判定自動最小化, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Dim 元 = 設定.判定自動最小化
        設定.判定自動最小化 = False
        押す()
        Assert.True(設定.判定自動最小化)
        Assert.True(窓.Ch判定自動最小化.Checked)
        押す()
        Assert.False(窓.Ch判定自動最小化.Checked)
        Dim Esc As New KeyEventArgs(Keys.Escape)
        呼ぶ(窓, "SCATMAIN_KeyDown", 窓, Esc)
        ' Esc is marked handled, and the window is still Normal afterwards.
        Assert.True(Esc.Handled)
        Assert.Equal(FormWindowState.Normal, 窓.WindowState)
        設定.判定自動最小化 = 元
    End Sub

    <Fact>
    Public Sub リフレッシュでモデルの変更を画面に出す()
        Dim 窓 = メイン窓()
        モデルを保って(
            Sub()
                モジュ親父.シリ窓グループ.窓要素リスト(0).タイトル = "更新後の題"
                窓.ToolStripButton9.PerformClick()
                Assert.Contains(窓.大Pメインパネル.Controls.OfType(Of コントラベル窓)(), Function(c) c.Chタイトル中.Text = "更新後の題")
                モジュ親父.シリ窓グループ.窓要素リスト(0).タイトル = "F5の題"
                呼ぶ(窓, "SCATMAIN_KeyDown", 窓, New KeyEventArgs(Keys.F5))
                Assert.Contains(窓.大Pメインパネル.Controls.OfType(Of コントラベル窓)(), Function(c) c.Chタイトル中.Text = "F5の題")
            End Sub)
    End Sub
End Class

''' <summary>J39 設定のバックアップ保存と、ファイルから開く（保存して閉じる）。</summary>
Public Class バックアップテスト
    <Fact>
    Public Sub バックアップを保存しファイルから開いて保存する()
        Dim 窓 = メイン窓()
        モデルを保って(
            Sub()
                モジュ親父.コピペグループ.ラベルリスト(0).コピペ文字列 = "バックアップ時"
                ' The timestamp is taken before the backup. Backup names begin with yyMMddHHmmss,
                ' so names that compare at or above it pick out only the file made now.
                Dim 前 = Now.ToString("yyMMddHHmmss")
                Dim 見た = 答えて実行(Sub() 窓.設定をバックアップ保存ToolStripMenuItem.PerformClick())
                Assert.Equal("マイドキュメント内のSCUTフォルダにバックアップ保存しました", 見た.Single())
                Dim 控え = Directory.GetFiles(Path.Combine(アプリフォルダ, "バックアップ"), "*_SCUT設定のバックアップ保存.scu").
                    Where(Function(p) Path.GetFileName(p) >= 前).Single()

                モジュ親父.コピペグループ.ラベルリスト(0).コピペ文字列 = "後から変更"
                閉じる操作(Sub() 見た = 答えて実行(Sub() 窓.ファイルから開くToolStripMenuItem.PerformClick(), ファイルを選ぶ(控え), 答え(DialogResult.Yes)))
                Assert.Equal(2, 見た.Count)
                Assert.Equal("バックアップ時", モジュ親父.コピペグループ.ラベルリスト(0).コピペ文字列)
                Dim 保存 = CType(標準.LoadFromBinaryFile(データファイル), 要素シリアル)
                ' Both the model and the data file must hold the backed-up text and not the later
                ' change.
                Assert.Equal("バックアップ時", 保存.コピペグループ.ラベルリスト(0).コピペ文字列)
            End Sub)
    End Sub

    <Fact>
    Public Sub 同じ名前のバックアップがあれば上書きしない()
        Dim 窓 = メイン窓()
        Dim 先 = Path.Combine(アプリフォルダ, "バックアップ")
        Directory.CreateDirectory(先)
        ' Files are made in advance for now, now + 1 s and now + 2 s, covering the seconds the
        ' backup can take.
        Dim 名前 = Enumerable.Range(0, 3).Select(Function(i) Path.Combine(先, Now.AddSeconds(i).ToString("yyMMddHHmmss") & "_SCUT設定のバックアップ保存.scu")).ToList()
        名前.ForEach(Sub(p) File.WriteAllText(p, "先客"))
        Dim 数 = Directory.GetFiles(先).Length
        答えて実行(Sub() 窓.設定をバックアップ保存ToolStripMenuItem.PerformClick())
        Assert.All(名前, Sub(p) Assert.Equal("先客", File.ReadAllText(p)))
        ' Each file keeps its text and the file count does not change, so the backup neither
        ' overwrites nor adds a file.
        Assert.Equal(数, Directory.GetFiles(先).Length)
        名前.ForEach(Sub(p) File.Delete(p))
    End Sub
End Class

''' <summary>J40 初期化：アドレス帳だけ、コピペ文字列だけ（確認に答えた分だけ消す）。</summary>
Public Class 初期化テスト
    <Fact>
    Public Sub アドレス帳の初期化は二度の確認で空にし一度目のいいえで残す()
        Dim 窓 = メイン窓()
        モデルを保って(
            Sub()
                Dim 元 = モジュ親父.メルアドグループ
                答えて実行(Sub() 窓.アドレス帳の初期化ToolStripMenuItem.PerformClick(), 答え(DialogResult.No))
                Assert.Same(元, モジュ親父.メルアドグループ)
                ' Two Yes answers empty the address book, and the tree is left with no child
                ' nodes.
                Dim 見た = 答えて実行(Sub() 窓.アドレス帳の初期化ToolStripMenuItem.PerformClick(), 答え(DialogResult.Yes), 答え(DialogResult.Yes))
                Assert.Equal(2, 見た.Count)
                Assert.Empty(モジュ親父.メルアドグループ.ラベルリスト)
                Assert.Equal(0, 窓.TVメルアド.Nodes.Cast(Of TreeNode).Sum(Function(n) n.Nodes.Count))
            End Sub)
    End Sub

    <Fact>
    Public Sub コピペ文字の初期化で下パネルを空にする()
        Dim 窓 = メイン窓()
        モデルを保って(
            Sub()
                答えて実行(Sub() 窓.コピペ文字の初期化ToolStripMenuItem.PerformClick(), 答え(DialogResult.Yes))
                Assert.Empty(モジュ親父.コピペグループ.ラベルリスト)
                閉じる操作(Sub() 窓.Close())
                ' After closing, the saved file must also hold an empty copy-paste list.
                Assert.Empty(CType(標準.LoadFromBinaryFile(データファイル), 要素シリアル).コピペグループ.ラベルリスト)
            End Sub)
    End Sub
End Class

''' <summary>J41 共有：共有ファイルを選び、ローカルを上げ、下ろして読み直し、ユーザー名のパスを書き換える。</summary>
Public Class 共有テスト
    <Fact>
    Public Sub 共有ファイルへ上げて下ろしパスを書き換える()
        Dim 窓 = メイン窓()
        ' A unique, empty temporary file serves as the shared file.
        Dim 共有 = Path.Combine(Path.GetTempPath(), "共有テスト" & Guid.NewGuid().ToString("N") & ".scu")
        File.WriteAllText(共有, "")
        モデルを保って(
            Sub()
                新しいリンク("C:\Users\old\文書\a.txt")
                答えて実行(Sub() 窓.アプリ情報の保存先を変更ToolStripMenuItem.PerformClick(),
                          後で(Sub(f)
                                  Dim p = CType(f, 共有登録パネル)
                                  p.Button3.PerformClick()
                                  p.Button1.PerformClick()
                              End Sub), ファイルを選ぶ(共有))
                ' After the upload the shared file is a byte-for-byte copy of the data file.
                Assert.Equal(File.ReadAllBytes(データファイル), File.ReadAllBytes(共有))
                Assert.Contains(CType(標準.LoadFromBinaryFile(共有), 要素シリアル).シリ窓グループ.窓要素リスト(0).要素リンクリスト, Function(l) l.リンク先パス = "C:\Users\old\文書\a.txt")
                Assert.Equal(共有, 設定.共有ファイルパス)

                モジュ親父.シリ窓グループ.窓要素リスト(0).要素リンクリスト.Clear()
                設定保存_デフォルト()
                Dim 回数 = 設定.起動回数
                閉じる操作(Sub() 答えて実行(Sub() 窓.アプリ情報の保存先を変更ToolStripMenuItem.PerformClick(),
                          後で(Sub(f)
                                  Dim p = CType(f, 共有登録パネル)
                                  p.T変換前ユーザーパス.Text = "old"
                                  p.Button4.PerformClick()
                              End Sub), 答え(DialogResult.Yes)))
                ' The expected path is this user's profile folder followed by the part after
                ' C:\Users\old.
                Dim 新 = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\文書\a.txt"
                Dim パス = モジュ親父.シリ窓グループ.窓要素リスト(0).要素リンクリスト.Select(Function(l) l.リンク先パス)
                Assert.Contains(新, パス)
                Assert.DoesNotContain("C:\Users\old\文書\a.txt", パス)
                ' 下ろした後は終了と同じく閉じる：書き換えたデータと設定を保存する
                Assert.Equal(回数 + 1, 設定.起動回数)
                Assert.Contains(新, CType(標準.LoadFromBinaryFile(データファイル), 要素シリアル).シリ窓グループ.窓要素リスト(0).要素リンクリスト.Select(Function(l) l.リンク先パス))
            End Sub)
    End Sub
End Class

''' <summary>J42 ユーザー名の更新：古いユーザーのパスのリンクを新しいものにし、数を示す。</summary>
Public Class ユーザー名更新テスト
    <Fact>
    Public Sub 古いユーザーのパスを書き換えて数を示す()
        Dim 窓 = メイン窓()
        モデルを保って(
            Sub()
                Dim 対象 = 新しいリンク("C:\Users\old\文書\b.txt")
                ' C:\Users\older also begins with the text C:\Users\old but must not change, so
                ' the match is not a plain prefix test.
                Dim 他 = 新しいリンク("C:\Users\older\c.txt")
                Dim 見た = 答えて実行(Sub() 窓.ユーザー名を更新するToolStripMenuItem.PerformClick(),
                                  Sub(f)
                                      Dim u = CType(f, ユーザー名パス更新フォーム)
                                      u.T変更前パス.Text = "C:\Users\old"
                                      u.Button1.PerformClick()
                                  End Sub)
                ' The second modal carries the count; only one link was rewritten.
                Assert.Equal("1個のリンクを更新しました", 見た(1))
                Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\文書\b.txt", 対象.リンク先パス)
                Assert.Equal("C:\Users\older\c.txt", 他.リンク先パス)
            End Sub)
    End Sub
End Class

''' <summary>J44 パス存在判定テスト：ファイル、フォルダ、見つからない（ネットワークか否か）。</summary>
Public Class 診断テスト
    <Fact>
    Public Sub 入れたパスの種類を答える()
        Dim 窓 = メイン窓()
        ' 判定 runs the command, puts the path into the input box and returns the second modal's
        ' text, which is the verdict.
        Dim 判定 = Function(p As String) 答えて実行(Sub() 窓.パス存在判定テストToolStripMenuItem.PerformClick(), 入力(p))(1)
        Assert.Equal("ファイルが存在します", 判定(データファイル))
        Assert.Equal("フォルダが存在します", 判定(アプリフォルダ))
        ' A path that begins with two backslashes and does not exist is reported as a network
        ' path.
        Assert.Equal("存在しないをゲット　ネットワークパスです", 判定("\\サーバ\共有\無い.txt"))
        Assert.Equal("存在しないをゲット　ネットワークパスではありません", 判定(Path.Combine(アプリフォルダ, "無い.txt")))
    End Sub
End Class
