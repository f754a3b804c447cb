' Shows where a list of shortcut files point, with one ListView per file category inside Fパネル. The
' constructor attaches the same hover, leave, move and mouse-up handlers to all thirteen lists and
' then calls 画面更新. 画面更新 resolves each .lnk through WScript.Shell and builds one item per existing
' target. It adds the non-empty lists, plus the folder and other lists, to Fパネル and 追加コントロールリスト.
' 画面リサイズ divides Fパネル's width among those lists, and the list under the cursor is widened to three
' times that width. Moving the mouse highlights and selects the item under it, and a non-right
' mouse release on that item opens its path and closes the form.
Imports System.Windows.Forms

Public Class 最近フォーム

#Region "色"
    Dim こい As Color
    Dim うす As Color
#End Region

#Region "グローバル"
    ''' <summary>
    ''' Raw paths handed to the constructor; only entries whose extension is .lnk are used by 画面更新.
    ''' </summary>
    Dim ショートカットパスリスト As New List(Of String)
    ''' <summary>
    ''' Lists actually placed on Fパネル, in display order. 画面リサイズ sizes only these, and 画面更新 always
    ''' adds the folder and other lists, so once built it holds at least two entries.
    ''' </summary>
    Dim 追加コントロールリスト As List(Of ListView) = New List(Of ListView)
    Dim 窓01フォルダツリー As New ListView
    Dim 窓02文書ツリー As New ListView
    Dim 窓03オフィスツリー As New ListView
    Dim 窓04エクセルツリー As New ListView
    Dim 窓05ワードツリー As New ListView
    Dim 窓06パワポツリー As New ListView
    Dim 窓07キャドツリー As New ListView
    Dim 窓08アドビツリー As New ListView
    Dim 窓09マルチツリー As New ListView
    Dim 窓10画像ツリー As New ListView
    Dim 窓11ウェブツリー As New ListView
    Dim 窓12やばいツリー As New ListView
    Dim 窓13その他ツリー As New ListView

    ''' <summary>
    ''' Target paths collected from the shortcuts in the first loop of 画面更新 and consumed by its
    ''' second loop.
    ''' </summary>
    Dim リンク先リスト As New List(Of String)

#End Region

#Region "なめらかに"
    ''' <summary>
    ''' Base width of each list, recomputed by 画面リサイズ; 10 is only the value before the first resize.
    ''' </summary>
    Dim パネル幅 As Integer = 10
    ''' <summary>
    ''' Factor by which the hovered list is widened; 画面リサイズ also reserves 倍率 - 1 extra width slots
    ''' for it.
    ''' </summary>
    Dim パネル倍率 As Integer = 3
    ''' <summary>
    ''' Stays False until 画面更新 has filled 追加コントロールリスト, so SizeChanged events raised earlier leave
    ''' the lists untouched.
    ''' </summary>
    Dim 判定リサイズ許可します As Boolean = False

    ''' <summary>
    ''' Tag path of the highlighted item. パネルムーブ compares against it to skip repainting while the
    ''' cursor stays on the same item, and パネルリーブ resets it.
    ''' </summary>
    Dim 今パス As String
#End Region

    Sub New(ByVal 引ファイルズ As List(Of String), ByVal 引こい As Color, ByVal 引うす As Color)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        Me.DoubleBuffered = True

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        こい = 引こい
        うす = 引うす

        Fパネル.BackColor = こい
        ショートカットパスリスト = 引ファイルズ

        ハンドル実装(窓01フォルダツリー)
        ハンドル実装(窓02文書ツリー)
        ハンドル実装(窓03オフィスツリー)
        ハンドル実装(窓04エクセルツリー)
        ハンドル実装(窓05ワードツリー)
        ハンドル実装(窓06パワポツリー)
        ハンドル実装(窓07キャドツリー)
        ハンドル実装(窓08アドビツリー)
        ハンドル実装(窓09マルチツリー)
        ハンドル実装(窓10画像ツリー)
        ハンドル実装(窓11ウェブツリー)
        ハンドル実装(窓12やばいツリー)
        ハンドル実装(窓13その他ツリー)
        画面更新()

    End Sub

    ''' <summary>
    ''' Gives one list the shared image list, cursor, double buffering and mouse handlers. All lists
    ''' share the same handlers, which find their own list through sender.
    ''' </summary>
    Sub ハンドル実装(ByVal パネル As ListView)
        パネル.SmallImageList = IL最近
        パネル.Cursor = Cursors.Hand
        EnableDoubleBuffering(パネル)
        AddHandler パネル.MouseHover, AddressOf パネルオーバー
        AddHandler パネル.MouseLeave, AddressOf パネルリーブ
        AddHandler パネル.MouseUp, AddressOf パネルアップ
        AddHandler パネル.MouseMove, AddressOf パネルムーブ

    End Sub


#Region "マウスカーソルの動き"
    ''' <summary>
    ''' Resets every list to the base width first, so only the list under the cursor ends up
    ''' widened, e.g. 127 becomes 381 with パネル倍率 3.
    ''' </summary>
    Private Sub パネルオーバー(sender As Object, e As EventArgs)
        画面リサイズ()
        Dim パネル As ListView = sender
        パネル.Width = パネル幅 * パネル倍率
    End Sub

    ''' <summary>
    ''' Clearing the highlight and 今パス lets re-entering the same item highlight it again.
    ''' </summary>
    Private Sub パネルリーブ(sender As Object, e As EventArgs)
        Dim パネル As ListView = sender
        For Each I As ListViewItem In パネル.Items
            If I.BackColor = Color.Turquoise Then
                I.BackColor = Color.Transparent

            End If
        Next

        今パス = ""

    End Sub

    Private Sub パネルムーブ(sender As Object, e As MouseEventArgs)
        Dim パネル As ListView = sender
        ' GetItemAt returns Nothing over empty space, which leaves the current highlight as it is.
        Dim I As ListViewItem = パネル.GetItemAt(e.X, e.Y)

        If Not IsNothing(I) Then

            If 今パス <> I.Tag Then
                今パス = I.Tag
                ' Selecting on hover is what makes SelectedItems non-empty for the opening branch
                ' of パネルアップ.
                I.Selected = True
                ' Any earlier highlight is cleared first so only one item per list stays
                ' turquoise.
                For Each N As ListViewItem In パネル.Items
                    If N.BackColor = Color.Turquoise Then

                        N.BackColor = Color.Transparent
                    End If
                Next

                I.BackColor = Color.Turquoise

            End If
        End If

    End Sub
    ''' <summary>
    ''' Set on the first launch so a second mouse-up arriving before Close finishes cannot start the
    ''' path again.
    ''' </summary>
    Private 一回やった As Boolean = False

    Private Sub パネルアップ(sender As Object, e As MouseEventArgs)
        Dim パネル As ListView = sender

        ' A right-click, or a release with nothing selected, moves this list out of Fパネル into
        ' Pパネル, filled to its size. The same action while Fパネル is already hidden closes the form.
        If e.Button = MouseButtons.Right Then
            If Fパネル.Visible = True Then
                Fパネル.Visible = False
                パネル.Dock = DockStyle.Fill
                ' Adding the list to Pパネル takes it out of Fパネル, since a control has a single
                ' parent.
                Pパネル.Controls.Add(パネル)

            Else
                Close()
            End If

        Else
            ' A selection alone is not enough: the release must also be over an item, otherwise
            ' nothing happens.
            If パネル.SelectedItems.Count <> 0 Then
                Dim I As ListViewItem = パネル.GetItemAt(e.X, e.Y)

                If Not IsNothing(I) Then
                    If Not 一回やった Then
                        一回やった = True
                        Dim 受パス As String = I.Tag
                        ' A negative result from 判定存在 means the path was not found; in both
                        ' outcomes the form closes afterwards.
                        Select Case 標準.判定存在(受パス)
                            Case Is >= 0
                                Process.Start(受パス)
                            Case Else
                                自動的に閉じるメッセージ("パスが見つかりませんでした", 5)

                        End Select
                        Close()
                    End If


                End If

            Else
                If Fパネル.Visible = True Then
                    Fパネル.Visible = False
                    パネル.Dock = DockStyle.Fill
                    Pパネル.Controls.Add(パネル)

                Else
                    Close()
                End If
            End If
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Works in two passes. First, shortcuts are resolved to target paths. Then each existing
    ''' target becomes an item placed in a category list by its extension. Afterwards the lists are
    ''' laid out, the second one starts wide, and each list gets its columns and sorter.
    ''' </summary>
    Public Sub 画面更新()
        Fパネル.Controls.Clear()
        Dim ショートカットオブジェクト
        Dim 転パス As String

        ' Late-bound COM object; it and every shortcut object are released explicitly below.
        Dim WshShell = CreateObject("WScript.Shell", "")
        自動的に閉じるメッセージ("ショートカットパスリスト", 2)
        For Each パス In ショートカットパスリスト

            ' Quotes and surrounding blanks are stripped, so a quoted entry with trailing spaces
            ' around x.lnk becomes x.lnk.
            Dim 返パス As String = パス.Replace("""", "")
            返パス = 返パス.Trim()
            Dim 返エクステンション As String = System.IO.Path.GetExtension(返パス)
            Select Case 返エクステンション
                Case ".lnk"
                    ' The previous shortcut object is released before the variable takes the next one.
                    If Not IsNothing(ショートカットオブジェクト) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(ショートカットオブジェクト)
                    ショートカットオブジェクト = WshShell.CreateShortcut(返パス)

                    転パス = ショートカットオブジェクト.TargetPath
                    ' Shortcuts whose TargetPath is empty are dropped.
                    If 転パス <> "" Then
                        リンク先リスト.Add(転パス)

                    End If

            End Select

        Next


        ' Releases the last shortcut object, which the release inside the loop never reaches.
        If Not IsNothing(ショートカットオブジェクト) Then
            System.Runtime.InteropServices.Marshal.ReleaseComObject(ショートカットオブジェクト)
        End If

        System.Runtime.InteropServices.Marshal.ReleaseComObject(WshShell)

        自動的に閉じるメッセージ("アイテムごとに整理", 2)

        Dim アイコン = System.Drawing.SystemIcons.WinLogo
        For Each パス In リンク先リスト

            Dim 返パス As String = パス


            '存在判定 
            Dim 返 As Integer = 標準.判定存在(返パス)
            ' Only あり and ファイル produce an item; negative results and any other value skip the
            ' path.
            Select Case 返
                Case Is < 0
                    Continue For
                Case Else
                    Dim アイテム As New ListViewItem
                    アイテム.Text = System.IO.Path.GetFileName(返パス)
                    アイテム.Tag = 返パス
                    アイテム.ToolTipText = 返パス
                    ' The date is stored as sub-item 1, the column index the sorter receives in
                    ' 並べ替え.
                    Dim 最終更新日時 As System.DateTime = System.IO.File.GetLastWriteTime(返パス)
                    アイテム.SubItems.Add(最終更新日時)

                    Dim 拡張子 As String = System.IO.Path.GetExtension(返パス)

                    Select Case 返
                        Case 標準.e存在.あり
                            アイテム.ImageIndex = 0
                        Case 標準.e存在.ファイル

                            ' Image indexes 0 to 3 refer to images already in IL最近; other
                            ' extensions get an icon added with the extension as key.
                            Select Case 拡張子
                                Case ""
                                    アイテム.ImageIndex = 1
                                Case ".wav", ".wma", ".mp3", ".ogg", ".m4a", ".wmv", ".avi", ".mpeg", ".mpg", ".vob", ".ogm", ".mov", ".rm", ".divx"
                                    アイテム.ImageIndex = 3
                                Case ".bmp", ".gif", ".jpg", ".jpeg", ".tiff", ".tif", ".png", ".ico"
                                    アイテム.ImageIndex = 2
                                Case Else
                                    Dim 拡張子別に登録アイコン = New System.IO.FileInfo(返パス)
                                    Try
                                        ' The first file with an extension supplies the icon for
                                        ' all later ones. If extraction throws, the item falls
                                        ' back to index 1.
                                        If IL最近.Images.ContainsKey(拡張子別に登録アイコン.Extension) = False Then

                                            アイコン = Icon.ExtractAssociatedIcon(拡張子別に登録アイコン.FullName)
                                            IL最近.Images.Add(拡張子別に登録アイコン.Extension, アイコン)

                                        End If
                                        アイテム.ImageKey = 拡張子別に登録アイコン.Extension

                                    Catch ex As Exception
                                        アイテム.ImageIndex = 1
                                    End Try


                            End Select

                        Case Else
                            Continue For

                    End Select


                    ' The category is chosen from the extension separately from the icon; for
                    ' example, a .mp3 file gets image 3 and goes to the multimedia list.
                    Select Case 拡張子
                        Case ""
                            アイテム.SubItems.Add("フォルダ")
                            窓01フォルダツリー.Items.Add(アイテム)

                        Case ".pdf", ".xdw", ".xbd", ".xct", ".xps"
                            アイテム.SubItems.Add("文書ファイル")
                            窓02文書ツリー.Items.Add(アイテム)

                        Case ".xlsx", ".xlsm", ".xltx", ".xltm", ".xlsb", ".xlam", ".xls", ".xlt", ".xla", ".csv"
                            アイテム.SubItems.Add("エクセルファイル")
                            窓04エクセルツリー.Items.Add(アイテム)

                        Case ".doc", ".docx", ".docm", ".dotx", ".dotm", ".txt", ".rtf"
                            アイテム.SubItems.Add("ワードファイル")
                            窓05ワードツリー.Items.Add(アイテム)
                        Case ".ppt", ".pptx", ".pptm"
                            アイテム.SubItems.Add("パワーポイントファイル")
                            窓06パワポツリー.Items.Add(アイテム)
                        Case ".mdb", ".accdb"
                            アイテム.SubItems.Add("アクセスファイル")
                            窓03オフィスツリー.Items.Add(アイテム)

                        Case ".jww", ".jwc", ".dxf", ".tfs", ".dwg", ".vwx", ".mcd", ".dwf", ".tfx", ".dcc", ".dcm"
                            アイテム.SubItems.Add("CADデータ")
                            窓07キャドツリー.Items.Add(アイテム)

                        Case ".ai", ".psd", ".svg", ".heic", ".indd", ".inx", ".idml", ".pmd", ".qxd", ".indb"
                            アイテム.SubItems.Add("アドビ")
                            窓08アドビツリー.Items.Add(アイテム)

                        Case ".mp3", ".wma", ".wav", ".ogg", ".m4a", ".wmv", ".avi", ".mpeg", ".mpg", ".vob", ".ogm", ".mov", ".rm", ".divx"
                            アイテム.SubItems.Add("マルチメディア")
                            窓09マルチツリー.Items.Add(アイテム)

                        Case ".bmp", ".gif", ".jpg", ".jpeg", ".tiff", ".tif", ".png", ".ico"
                            アイテム.SubItems.Add("マルチメディア")
                            窓10画像ツリー.Items.Add(アイテム)
                        Case ".htm", ".html", ".asp", ".xml", ".css"
                            アイテム.SubItems.Add("ウェブ")
                            窓11ウェブツリー.Items.Add(アイテム)
                        Case ".lzh", ".lha", ".LHA", ".zip", ".rar", ".exe", ".bat", ".com", ".dll", ".ini"
                            アイテム.SubItems.Add("圧縮・実行ファイル")
                            窓12やばいツリー.Items.Add(アイテム)

                        Case Else
                            アイテム.SubItems.Add("その他のファイル")
                            窓13その他ツリー.Items.Add(アイテム)
                    End Select

            End Select
        Next

        ' The folder and other lists are always added, even when empty; the rest are added only
        ' when they hold items. The order here is the display order.
        Fパネル.Controls.Add(窓01フォルダツリー)
        追加コントロールリスト.Add(窓01フォルダツリー)
        If 窓02文書ツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓02文書ツリー)
            追加コントロールリスト.Add(窓02文書ツリー)
        End If

        If 窓04エクセルツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓04エクセルツリー)
            追加コントロールリスト.Add(窓04エクセルツリー)
        End If
        If 窓05ワードツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓05ワードツリー)
            追加コントロールリスト.Add(窓05ワードツリー)
        End If
        If 窓06パワポツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓06パワポツリー)
            追加コントロールリスト.Add(窓06パワポツリー)
        End If

        If 窓03オフィスツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓03オフィスツリー)
            追加コントロールリスト.Add(窓03オフィスツリー)
        End If

        If 窓07キャドツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓07キャドツリー)
            追加コントロールリスト.Add(窓07キャドツリー)
        End If
        If 窓08アドビツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓08アドビツリー)
            追加コントロールリスト.Add(窓08アドビツリー)
        End If

        If 窓09マルチツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓09マルチツリー)
            追加コントロールリスト.Add(窓09マルチツリー)
        End If
        If 窓10画像ツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓10画像ツリー)
            追加コントロールリスト.Add(窓10画像ツリー)
        End If
        If 窓11ウェブツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓11ウェブツリー)
            追加コントロールリスト.Add(窓11ウェブツリー)
        End If
        If 窓12やばいツリー.Items.Count > 0 Then
            Fパネル.Controls.Add(窓12やばいツリー)
            追加コントロールリスト.Add(窓12やばいツリー)
        End If

        ' Because the folder and other lists are always present, index 1 exists when the second
        ' list is widened below.
        Fパネル.Controls.Add(窓13その他ツリー)
        追加コントロールリスト.Add(窓13その他ツリー)
        判定リサイズ許可します = True
        画面リサイズ()
        追加コントロールリスト(1).Width = パネル幅 * 3
        自動的に閉じるメッセージ("並べ替え", 2)

        並べ替え(窓01フォルダツリー)
        並べ替え(窓02文書ツリー)
        並べ替え(窓03オフィスツリー)
        並べ替え(窓04エクセルツリー)
        並べ替え(窓05ワードツリー)
        並べ替え(窓06パワポツリー)
        並べ替え(窓07キャドツリー)
        並べ替え(窓08アドビツリー)
        並べ替え(窓09マルチツリー)
        並べ替え(窓10画像ツリー)
        並べ替え(窓11ウェブツリー)
        並べ替え(窓12やばいツリー)
        並べ替え(窓13その他ツリー)

    End Sub

    ''' <summary>
    ''' Splits Fパネル's width into count + (倍率 - 1) slots, taking 5 pixels per slot off first.
    ''' Example: 4 lists at width 800 give 6 slots; 800 - 30 = 770, and 770 / 6 ≈ 128.3, which CInt
    ''' rounds to 128, minus 1 gives 127. A hovered list then becomes 381.
    ''' </summary>
    Public Sub 画面リサイズ()

        If 判定リサイズ許可します Then

            Dim 返数 As Integer = 追加コントロールリスト.Count + (パネル倍率 - 1)
            Dim 返幅 As Integer = (Fパネル.Width) - 返数 * 5
            パネル幅 = CInt(返幅 / 返数) - 1
            For Each 返パネル In 追加コントロールリスト

                返パネル.Width = パネル幅
                返パネル.Height = Fパネル.Height - 20
                返パネル.Visible = True
                返パネル.AllowDrop = False
                返パネル.MultiSelect = False
                返パネル.ShowItemToolTips = True
                返パネル.Scrollable = True
            Next
        End If
    End Sub
    ''' <summary>
    ''' Keeps the base width in step with Fパネル; does nothing until 判定リサイズ許可します is set.
    ''' </summary>
    Private Sub Fパネル_SizeChanged(sender As Object, e As EventArgs) Handles Fパネル.SizeChanged
        画面リサイズ()
    End Sub

    ''' <summary>
    ''' Adds the two columns and a sorter on column 1, the date sub-item. It is called once per list
    ''' at the end of 画面更新.
    ''' </summary>
    Public Sub 並べ替え(ByVal パネル As ListView)
        パネル.Columns.Add("ファイル名", 600, HorizontalAlignment.Left)
        パネル.Columns.Add("更新日", 200, HorizontalAlignment.Left)
        パネル.View = View.Details

        パネル.ListViewItemSorter = New ListViewItemComparer(1)

    End Sub

End Class
