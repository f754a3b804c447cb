Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' デスクトップの代役まわり（作業フォルダ、標準フォルダ、Windows の道具、ショートカットのフォルダ、画面コピー、案内）。
''' フォルダや URL を開く Process.Start は、ここの Mono では代役に届かず失敗するので、プログラムがそのとき見せる知らせまでを見る。
''' </summary>
Friend Module デスクトップ補助
    ''' <summary>操作のあいだに開く役の代役が新しく頼まれたこと</summary>
    Friend Function 新しく開いた(操作 As Action) As List(Of String)
        Dim 前 = 開いた記録().Count
        操作()
        Return 開いた記録().Skip(前).ToList()
    End Function

    Friend Function ホーム(名前 As String) As String
        Return Path.Combine(Environment.GetEnvironmentVariable("HOME"), 名前)
    End Function
End Module

''' <summary>J13 パネルをショートカットのフォルダに写す</summary>
Public Class ショートカットフォルダテスト
    <Fact>
    Public Sub デスクリンクをオンにすると終了時にショートカットのフォルダを作り直す()
        ' Shortcut folder rebuild: enabling the desktop-link switch and then closing the main
        ' window should delete the shortcut folder and create a .lnk for the first link of the
        ' first panel.
        Dim 窓 = メイン窓()
        ' Points the today-folder root at a folder under HOME, so the shortcut folder is created
        ' where this check can look.
        Global.RENDAVIA.My.Settings.パス今日のフォルダルート新 = ホーム("J13根")
        ' This file is planted in the shortcut folder beforehand. Its removal later shows that
        ' closing deletes the whole folder before rebuilding it.
        Dim 手で置いた = Path.Combine(ホーム("J13根"), "_SCUTショートカット", "手で置いた.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(手で置いた))
        File.WriteAllText(手で置いた, "")
        Dim 窓0 = モジュ親父.シリ窓グループ.窓要素リスト(0)
        ' The expected .lnk name is built from the first panel's first link, so that panel must
        ' hold at least one link.
        If 窓0.要素リンクリスト.Count = 0 Then 窓0.追加パス(アプリフォルダ)
        ' The setting starts as False so the assertion after the mouse-down proves that the
        ' handler switched it on.
        Global.RENDAVIA.My.Settings.判定デスクリンク作る = False
        呼ぶ(窓, "Chデスクリンク_MouseDown", 窓.Chデスクリンク, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.True(Global.RENDAVIA.My.Settings.判定デスクリンク作る)
        ' The closing handler is invoked directly. Finally makes the window visible again and
        ' turns the setting off, so later closes do not rebuild the folder.
        Try
            呼ぶ(窓, "メイン窓_Closing", 窓, New CancelEventArgs())
        Finally
            窓.Visible = True
            Global.RENDAVIA.My.Settings.判定デスクリンク作る = False
        End Try
        ' Both levels carry a "000" prefix. A panel titled A with a link nicknamed B gives
        ' _SCUTショートカット/000A/000B.lnk.
        Dim lnk = Path.Combine(ホーム("J13根"), "_SCUTショートカット", "000" & 窓0.タイトル, "000" & 窓0.要素リンクリスト(0).表示あだ名() & ".lnk")
        ' Polls up to 50 times at 100 ms (about five seconds) because the shortcut may be written
        ' after the handler returns. The loop exits without failing and leaves the verdict to the
        ' assertions.
        For i = 1 To 50
            If File.Exists(lnk) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.False(File.Exists(手で置いた))
        ' Reads the shortcut back through the WScript.Shell COM object and compares its target
        ' with the link's path.
        Assert.Equal(窓0.要素リンクリスト(0).リンク先パス, CreateObject("WScript.Shell").CreateShortcut(lnk).TargetPath)
    End Sub
End Class

''' <summary>J32 日付の作業フォルダ</summary>
Public Class 作業フォルダテスト
    <Fact>
    Public Sub 今日の作業フォルダは選んだ根に無ければ作って開く()
        Dim 窓 = メイン窓()
        ' Answering OK to the documents menu moves the save root to the Personal folder, which the
        ' expected path on the next line assumes.
        Assert.Equal({"保存先を変更しました"}, 答えて実行(Sub() 窓.ドキュメントToolStripMenuItem.PerformClick(), 答え(DialogResult.OK)))
        Dim 今日 = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "_●今日の作業フォルダ", "●" & Date.Now.ToString("yyyy-MM-dd"))
        ' The folder is removed first, so the existence check proves the button created it.
        If Directory.Exists(今日) Then Directory.Delete(今日)
        窓.TB中級7今日の.PerformButtonClick()
        Assert.True(Directory.Exists(今日))
        ' The folder can't be opened here, so a notice that contains its path proves the open call
        ' was reached.
        Assert.Contains(今日, 知らせ())
        ' Deleted again so that key code "200" must recreate it, which shows the key runs the same
        ' create-then-open step as the button.
        Directory.Delete(今日)
        窓.キー実行("200")
        Assert.True(Directory.Exists(今日))
        窓.WindowState = FormWindowState.Normal
    End Sub

    <Fact>
    Public Sub 過去の作業フォルダは日付を見せ有るときだけ開き作らない()
        Dim 窓 = メイン窓()
        答えて実行(Sub() 窓.デスクトップToolStripMenuItem.PerformClick(), 答え(DialogResult.OK))
        Dim 一日前 = Path.Combine(ホーム("Desktop"), "_●今日の作業フォルダ", "●" & Date.Now.AddDays(-1).ToString("yyyy-MM-dd"))
        Dim 二日前 = Path.Combine(ホーム("Desktop"), "_●今日の作業フォルダ", "●" & Date.Now.AddDays(-2).ToString("yyyy-MM-dd"))
        ' The folder for the previous day exists and the folder for two days back does not, so
        ' each menu entry hits a different branch.
        Directory.CreateDirectory(一日前)
        If Directory.Exists(二日前) Then Directory.Delete(二日前)
        呼ぶ(窓, "TSB今日の保存先_DropDownOpening", 窓.TB中級7今日の, EventArgs.Empty)
        Assert.StartsWith(Date.Now.AddDays(-1).ToString("yyyy年MM月dd日"), 窓.TB作業フォルダ開く1.Text)
        窓.TB作業フォルダ開く1.PerformClick()
        ' For an existing folder, opening is attempted and the failure notice names its path.
        Assert.Equal("パスを開けませんでした" & vbCrLf & 一日前, 知らせ())
        窓.TB作業フォルダ開く2.PerformClick()
        ' For a missing folder, the "not found" notice appears, and the next assertion shows
        ' nothing was created.
        Assert.Equal("パスが見つかりませんでした" & vbCrLf & 二日前, 知らせ())
        Assert.False(Directory.Exists(二日前))
        窓.WindowState = FormWindowState.Normal
    End Sub
End Class

''' <summary>J33 標準のフォルダとスキャナーのフォルダ</summary>
Public Class 標準フォルダテスト
    <Fact>
    Public Sub 標準のフォルダとこのPCとネットワークを開く()
        Dim 窓 = メイン窓()
        ' Both buttons pass explorer command strings to the opener, and the exact strings are
        ' checked.
        Dim 記録 = 新しく開いた(Sub()
                               窓.ToolStripButton4.PerformClick()
                               窓.ToolStripButton7.PerformClick()
                           End Sub)
        Assert.Contains("explorer.exe /e,::{20D04FE0-3AEA-1069-A2D8-08002B30309D}", 記録)
        Assert.Contains("explorer.exe /e,::{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}", 記録)
        ' Pictures must exist for an open to be attempted. Otherwise a different notice would
        ' appear.
        Directory.CreateDirectory(ホーム("Pictures"))
        窓.TSBピクチャ.PerformClick()
        Assert.Equal("パスを開けませんでした" & vbCrLf & ホーム("Pictures"), 知らせ())
        窓.TSBダウン.PerformButtonClick()
        ' The downloads notice is kept so it can be compared after the desktop variable changes.
        Dim ダウンロード = 知らせ()
        ' The downloads target must not follow XDG_DESKTOP_DIR. Finally clears the variable and
        ' refreshes the paths, so later code sees the default paths again.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", ホーム("同期/Desktop"))
        Try
            パスノンシリ更新()
            窓.TSBダウン.PerformButtonClick()
            Assert.Equal(ダウンロード, 知らせ())
        Finally
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Nothing)
            パスノンシリ更新()
        End Try
        窓.WindowState = FormWindowState.Normal
    End Sub

    <Fact>
    Public Sub スキャナーは登録を求めダイアログで選んだフォルダを開く()
        Dim 窓 = メイン窓()
        ' Emptying the scanner path makes the button ask for registration instead of opening.
        Global.RENDAVIA.My.Settings.パススキャン１ = ""
        Assert.Equal({"スキャナーを登録してください"}, 答えて実行(Sub() 窓.TSBスキャナ１.PerformButtonClick()))
        Directory.CreateDirectory(ホーム("スキャン"))
        ' Handles the folder browser's hosting form. It reaches the FolderBrowserDialog through
        ' the form's private "owner" field, sets the chosen path and closes with OK, in place of a
        ' user's choice.
        Dim 選ぶ As Action(Of Form) = Sub(f)
                                        Dim 持ち主 = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                                        CType(持ち主.GetValue(f), FolderBrowserDialog).SelectedPath = ホーム("スキャン")
                                        f.DialogResult = DialogResult.OK
                                    End Sub
        Dim 見た = 答えて実行(Sub() 窓.スキャナー１ToolStripMenuItem.PerformClick(), 選ぶ, 答え(DialogResult.OK))
        Assert.Equal("スキャナーのアドレスを更新しました", 見た.Last())
        Assert.Equal(ホーム("スキャン"), Global.RENDAVIA.My.Settings.パススキャン１)
        窓.キー実行("300")
        Assert.Equal("パスを開けませんでした" & vbCrLf & ホーム("スキャン"), 知らせ())
        窓.WindowState = FormWindowState.Normal
    End Sub
End Class

''' <summary>J34 Windows の道具、設定、アプリ</summary>
Public Class Windows道具テスト
    <Fact>
    Public Sub 道具は開く役に渡り始められなければ題名で知らせる()
        Dim 窓 = メイン窓()
        Dim 題名 = 窓.Text
        Dim 記録 = 新しく開いた(Sub()
                               窓.コマンドプロンプトToolStripMenuItem.PerformClick()
                               窓.デバイスマネージャーToolStripMenuItem.PerformClick()
                               窓.メモ帳ToolStripMenuItem.PerformClick()
                           End Sub)
        ' Sorting the record makes the comparison independent of the order in which the items call
        ' the opener.
        Assert.Equal({"cmd", "explorer.exe Shell:::{74246bfc-4c96-11d0-abef-0020af6b0b7a}", "notepad"}, 記録.OrderBy(Function(s) s))
        ' An unchanged title shows that none of the three reported a failure.
        Assert.Equal(題名, 窓.Text)
        窓.TB中級5履歴.PerformClick()
        Assert.Equal("★★★コマンドの実行に失敗しました。★★★shell:recent", 窓.Text)
        窓.Text = 題名
        窓.WindowState = FormWindowState.Normal
    End Sub

    <Fact>
    Public Sub タスクマネージャーとディスクとコンピュータの管理を開く役に渡す()
        Dim 窓 = メイン窓()
        Dim 記録 = 新しく開いた(Sub()
                               窓.タスクマネージャーToolStripMenuItem.PerformClick()
                               窓.TB中級6タスク.PerformClick()
                               窓.ディスクの管理ToolStripMenuItem.PerformClick()
                               窓.コンピュータの管理ToolStripMenuItem.PerformClick()
                           End Sub)
        ' The task-manager menu item and the toolbar button both pass "taskmgr", so it appears
        ' twice after sorting.
        Assert.Equal({"compmgmt.msc", "diskmgmt.msc", "taskmgr", "taskmgr"}, 記録.OrderBy(Function(s) s))
        窓.WindowState = FormWindowState.Normal
    End Sub
End Class

''' <summary>J35 画面のコピー</summary>
Public Class 画面コピーテスト
    <Fact>
    Public Sub 切り取りはキーを送れず失敗を知らせる()
        Dim 窓 = メイン窓()
        ' The button and key code "503" report the same failure, since the snip key can't be sent.
        Assert.Equal({"画面読み込みに失敗しました"}, 答えて実行(Sub() 窓.TB中級2画面コピー.PerformButtonClick()))
        Assert.Equal({"画面読み込みに失敗しました"}, 答えて実行(Sub() 窓.キー実行("503")))
        窓.WindowState = FormWindowState.Normal
    End Sub

    <Fact>
    Public Sub 全画面と作業中の窓はクリップボードに画像が無ければ失敗を知らせる()
        Dim 窓 = メイン窓()
        ' Text on the clipboard means there is no image, so both capture commands must report
        ' failure.
        Clipboard.SetText("画像ではない")
        窓.いますぐ画面コピースクリーン全体ToolStripMenuItem.PerformClick()
        Assert.Equal("失敗しました", 知らせ())
        モジュ自動メッセージフォームインスタンス.Lコメント.Text = ""
        窓.ToolStripMenuItem11.PerformClick()
        Assert.Equal("失敗しました", 知らせ())
        窓.WindowState = FormWindowState.Normal
    End Sub
End Class

''' <summary>J43 ヘルプと案内</summary>
Public Class 案内テスト
    <Fact>
    Public Sub 版を見せ案内のPDFを開けなければ知らせる()
        Dim 窓 = メイン窓()
        ' The version notice appends the assembly version of the assembly that holds SCATMAIN
        ' after "VER".
        Assert.Equal({"よく使うフォルダ。一発リンクパネル。RENDAVIA。。。VER" & GetType(SCATMAIN).Assembly.GetName().Version.ToString()},
                     答えて実行(Sub() 窓.バージョン情報ToolStripMenuItem.PerformClick()))
        Assert.Equal({"PDFを開くのを失敗しました"}, 答えて実行(Sub() 窓.Button3.PerformClick()))
    End Sub
End Class

''' <summary>ファイル検索ダイアログ（フォルダの下のファイルを日付と語で探す）</summary>
Public Class ファイル検索テスト
    <Fact>
    Public Sub 有るフォルダが一つも無ければ開いてもすぐ閉じる()
        ' When the root folder does not exist, the dialog closes on its own with Cancel.
        Using 検索 As New ファイル検索ダイアログ(ホーム("無いフォルダ"))
            答えて実行(Sub() Assert.Equal(DialogResult.Cancel, 検索.ShowDialog()))
        End Using
    End Sub

    ''' <summary>ここの試験は root で走るので、root にも読めない /proc/1/map_files を、根の下の読めないフォルダにする。</summary>
    <Fact>
    Public Sub 今日変えたファイルは終わりの日に入り読めないフォルダは飛ばす()
        Dim 根 = ホーム("検索根")
        Directory.CreateDirectory(根)
        File.WriteAllText(Path.Combine(根, "今日.txt"), "")
        ' Links an unreadable folder under the root. WaitForExit makes sure the link exists before
        ' the search starts.
        Process.Start("ln", "-s /proc/1/map_files " & Path.Combine(根, "読めない")).WaitForExit()
        Using 検索 As New ファイル検索ダイアログ(根)
            検索.Show()
            検索.Button3.PerformClick()
            検索.Button1.PerformClick()
            ' Finding the file shows that the walk went on past the unreadable folder and that a
            ' file written today falls inside the date range.
            Assert.Contains("今日.txt", 検索.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        End Using
    End Sub
End Class
