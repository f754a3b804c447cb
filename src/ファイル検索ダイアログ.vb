''' <summary>
''' A dialog that lists the files under one or more folders and narrows them by last-write date and
''' by substrings of the name or path. The constructors keep only the given paths that exist and
''' build the list view columns. The search button reads every reachable file under those folders
''' into プラリスト, then 画面更新 rebuilds the rows from that cached list. Button2 reapplies the filters
''' without reading the disk again. Double-clicking a row passes its folder to Process.Start, and a
''' column click installs a ListViewItemComparer for that column.
''' </summary>
Public Class ファイル検索ダイアログ
    ''' <summary>
    ''' FileInfo for every file found by the last search. It starts empty, so running 画面更新 before
    ''' any search shows the "not loaded" message.
    ''' </summary>
    Dim プラリスト As List(Of IO.FileInfo) = New List(Of IO.FileInfo)
    ''' <summary>
    ''' This holds the caller's own list object, so new共通 removing missing paths also changes the
    ''' list the caller passed in.
    ''' </summary>
    Dim 対象フォルダパスリスト As List(Of String)
    Public Sub New(引パスリスト As List(Of String))

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        new共通(引パスリスト)
    End Sub

    ''' <summary>
    ''' Wraps the single path in a list so both constructors share new共通.
    ''' </summary>
    Public Sub New(引パス As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Dim リスト As New List(Of String)
        リスト.Add(引パス)
        new共通(リスト)
    End Sub

    Sub new共通(引パスリスト As List(Of String))
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        対象フォルダパスリスト = 引パスリスト

        Const msg = "優先して、一番上のフォルダを、ファイル検索します。"
        ' Index 0 is read before invalid entries are removed, so the label shows the first given
        ' path even when it does not exist. An empty list throws ArgumentOutOfRangeException here.
        Dim 探すフォルダパス As String = 対象フォルダパスリスト(0)
        Me.Lルートフォルダパス.Text = 探すフォルダパス


        ' Walks backwards so RemoveAt(i) does not shift entries that have not been checked yet.
        For i As Integer = 対象フォルダパスリスト.Count - 1 To 0 Step -1
            Dim sKekka = 標準.判定存在(対象フォルダパスリスト.Item(i))
            If sKekka <> 標準.e存在.あり Then
                '無効なパスはリスト除外
                対象フォルダパスリスト.RemoveAt(i)
            End If
        Next


        ' When no given path exists, the form closes as soon as it is shown and the list view is
        ' never set up. Closing here, before the form has a handle, would dispose it.
        If 対象フォルダパスリスト.Count = 0 Then
            '終了
            AddHandler Me.Load, Sub() Me.Close()
            Exit Sub
        End If
        ' Both pickers start at today; 画面更新 treats a start date still equal to today as "no date
        ' filter".
        D1.Value = Date.Today
        D2.Value = Date.Today

        'リスビューの初期化をする
        ListView1.View = View.Details

        '大前提 listView の columnクリック設定をする
        AddHandler ListView1.ColumnClick, AddressOf Me.ListView1_ColumnClick


        ListView1.View = View.Details

        ' Clear drops any existing columns and items before adding the four columns. Path must
        ' stay at index 3, because the double-click handler reads SubItems(3).
        ListView1.Clear()
        ListView1.Columns.Add("name", 200)
        ListView1.Columns.Add("Time", 130)
        ListView1.Columns.Add("Size", 80)
        ListView1.Columns.Add("Path", 300)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        コマンドファイル検索実行()
    End Sub

    Sub コマンドファイル検索実行()
        プラリスト = New List(Of IO.FileInfo)

        Dim txt As String = ""
        For Each road As String In 対象フォルダパスリスト
            txt += road + vbCrLf
        Next

        Lルートフォルダパス.Text = txt


        Me.Text = "ファイルを取得しています"
        ' Starts as Nothing. The first folder's array becomes it, and each later one is appended
        ' by growing it and copying at the old length. For example, with 3 files and then 2, num
        ' is 3, ReDim gives indexes 0 to 4, and the copy starts at 3.
        Dim husokuArray() As String
        For Each road As String In 対象フォルダパスリスト
            ' Every subfolder below each root is included, except those the user cannot read.
            Dim Sodatu() As String = 読めるファイル(road).ToArray()

            If IsNothing(husokuArray) Then
                husokuArray = CType(Sodatu.Clone, String())
                Continue For
            End If
            Dim num = husokuArray.Length

            ReDim Preserve husokuArray(num + Sodatu.Length - 1)
            Sodatu.CopyTo(husokuArray, num)
        Next

        Dim suu As Long = husokuArray.Length
        Me.Text = "下記のファイルを取得しました" + suu.ToString("#,0")
        Me.Update()


        ' renda cycles 0 to 9, so the title changes only on i = 0, 10, 20 and so on, which keeps
        ' title redraws down.
        Dim renda = 0
        For i As Integer = 0 To husokuArray.Length - 1

            If renda = 0 Then

                Me.Text = "【処理状況】" + i.ToString + "/" + suu.ToString + "個目のファイルを読み込み中"
            End If
            renda = renda + 1
            If renda = 10 Then renda = 0

            Dim ファイル情報 As New System.IO.FileInfo(husokuArray(i))
            プラリスト.Add(ファイル情報)

        Next
        ' This is the total found before filtering; the filtered count goes to L表示中数量 in 画面更新.
        Lファイル数.Text = "●指定のフォルダには　" & suu & "　個のファイルがありました"

        画面更新()

    End Sub

    ''' <summary>
    ''' The files in フォルダ and all its subfolders, like SearchOption.AllDirectories, but a folder the user
    ''' cannot read is skipped instead of ending the whole listing.
    ''' </summary>
    Function 読めるファイル(フォルダ As String) As List(Of String)
        Dim 結果 As New List(Of String)
        ' Only UnauthorizedAccessException is caught; any other exception ends the whole search.
        ' If GetFiles succeeded before the failure, those files are still returned.
        Try
            結果.AddRange(System.IO.Directory.GetFiles(フォルダ))
            For Each 子 As String In System.IO.Directory.GetDirectories(フォルダ)
                結果.AddRange(読めるファイル(子))
            Next
        Catch ex As UnauthorizedAccessException
        End Try
        Return 結果
    End Function

    Sub 画面更新()

        ' Clears first, so a search that found nothing does not leave the previous rows shown.
        ListView1.Items.Clear()
        If プラリスト.Count = 0 Then
            MsgBox("ファイルが読み込みされていません")
            Exit Sub
        End If

        Dim bOn As Boolean = False

        ' If D1 is later than D2, the refresh stops with the list already cleared above, so no
        ' rows are shown.
        If D1.Value <> Date.Today Then
            If D1.Value > D2.Value Then
                MsgBox("開始日と終了日の関係がおかしいので、処理を中断します")
                Exit Sub
            Else
                bOn = True
            End If


        End If

        Dim nSaisyo As Long = プラリスト.Count
        Dim lカウント As Long = 0
        Dim renda = 0
        For i As Integer = 0 To プラリスト.Count - 1

            If renda = 0 Then

                Me.Text = "【処理状況】" + i.ToString + "/" + nSaisyo.ToString + "個目のファイルを表示中"
            End If
            renda = renda + 1
            If renda = 10 Then renda = 0

            Dim FI As System.IO.FileInfo = プラリスト(i)
            Dim 更新日時 As Date = FI.LastWriteTime

            ' D1 is compared with whatever time part it holds. For example, with D1 at 1 Jan 00:00
            ' and D2 on 3 Jan, files written from 1 Jan 00:00 up to, but not including, 4 Jan
            ' 00:00 are kept.
            If bOn Then
                '範囲見る

                ' The end bound is the end of D2's day, so files changed later on that day are kept.
                If D1.Value > 更新日時 Or 更新日時 >= D2.Value.Date.AddDays(1) Then
                    Continue For
                End If

            End If

            ' Empty boxes are ignored. Every non-empty 必 box must match, at least one non-empty 又
            ' box must match, and no non-empty 虫 box may match. Each test is 標準.判定_指定文字列を含む2018
            ' applied to the chosen string.
            If T必1.Text <> "" Or T必2.Text <> "" Or T必3.Text <> "" Or
                T又1.Text <> "" Or T又2.Text <> "" Or T又3.Text <> "" Or
                T虫1.Text <> "" Or T虫2.Text <> "" Or T虫3.Text <> "" Then

                Dim 文字列 As String
                ' The checkbox decides whether the folder path can match too, or only the file
                ' name.
                If Chフォルダパス含む.Checked Then
                    文字列 = FI.FullName
                Else
                    文字列 = FI.Name
                End If

                If T必1.Text <> "" Or T必2.Text <> "" Or T必3.Text <> "" Then
                    '必ずあり
                    If T必1.Text <> "" Then
                        If 標準.判定_指定文字列を含む2018(文字列, T必1.Text) = False Then
                            Continue For
                        End If
                    End If

                    If T必2.Text <> "" Then
                        If 標準.判定_指定文字列を含む2018(文字列, T必2.Text) = False Then
                            Continue For
                        End If
                    End If

                    If T必3.Text <> "" Then
                        If 標準.判定_指定文字列を含む2018(文字列, T必3.Text) = False Then
                            Continue For
                        End If
                    End If
                End If

                If T又1.Text <> "" Or T又2.Text <> "" Or T又3.Text <> "" Then
                    ' With 又1 = "a" and 又2 = "b", a file named "b.txt" sets bm on the second test
                    ' and is kept.
                    Dim bm As Boolean = False
                    If T又1.Text <> "" Then
                        If 標準.判定_指定文字列を含む2018(文字列, T又1.Text) Then
                            bm = True
                        End If
                    End If

                    If T又2.Text <> "" Then
                        If 標準.判定_指定文字列を含む2018(文字列, T又2.Text) Then
                            bm = True
                        End If
                    End If

                    If T又3.Text <> "" Then
                        If 標準.判定_指定文字列を含む2018(文字列, T又3.Text) Then
                            bm = True
                        End If
                    End If

                    If bm = False Then Continue For
                End If

                If T虫1.Text <> "" Or T虫2.Text <> "" Or T虫3.Text <> "" Then
                    If T虫1.Text <> "" Then
                        If 標準.判定_指定文字列を含む2018(文字列, T虫1.Text) Then
                            Continue For
                        End If
                    End If

                    If T虫2.Text <> "" Then
                        If 標準.判定_指定文字列を含む2018(文字列, T虫2.Text) Then
                            Continue For
                        End If
                    End If

                    If T虫3.Text <> "" Then
                        If 標準.判定_指定文字列を含む2018(文字列, T虫3.Text) Then
                            Continue For
                        End If
                    End If
                End If

            End If

            ' Subitems are added in header order: modified time, FileInfo.Length in bytes, then
            ' the containing folder.
            Dim item = New ListViewItem(FI.Name)
            item.SubItems.Add(更新日時)
            item.SubItems.Add(FI.Length)
            item.SubItems.Add(FI.DirectoryName)
            ListView1.Items.Add(item)

            lカウント += 1

        Next


        L表示中数量.Text = "●絞り込んで" & lカウント & "個のファイルを表示しています"
        Me.Text = "検索が完了しました"

    End Sub

    ''' <summary>
    ''' Attached by AddHandler in new共通 rather than by Handles, so it is only wired up when at least
    ''' one path exists.
    ''' </summary>
    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs)

        ' ユーザーがクリックした列を並べ替える
        Me.ListView1.ListViewItemSorter = New ListViewItemComparer(e.Column)
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick

        Dim itm As New ListViewItem
        ' With nothing selected it beeps and does nothing; otherwise only the first selected row
        ' is used.
        If ListView1.SelectedItems.Count = 0 Then
            Beep()
            Exit Sub
        End If

        itm = ListView1.SelectedItems(0)
        Dim フォルダパス = itm.SubItems(3).Text

        System.Diagnostics.Process.Start(フォルダパス)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        画面更新()
    End Sub

    ''' <summary>
    ''' Moves only D1, to D2 minus 日数; for example, D2 on the 10th with 日数 = 7 gives the 3rd. The
    ''' list changes only when 画面更新 runs again.
    ''' </summary>
    Sub 日付セット(ByVal 日数 As Integer)

        Dim myDate = D2.Value
        myDate = myDate.AddDays(-日数)
        D1.Value = myDate
    End Sub

    ''' <summary>
    ''' Buttons 3 to 10 set ranges of 2, 3, 7, 14, 30, 60, 120 and 365 days.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        日付セット(2)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        日付セット(3)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        日付セット(7)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        日付セット(14)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        日付セット(30)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        日付セット(60)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        日付セット(120)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        日付セット(365)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Only enables Pワード２; nothing else in this class reads it.
        Pワード２.Enabled = True
    End Sub
End Class
