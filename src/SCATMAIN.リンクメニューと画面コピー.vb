' Handles the main form's context-menu, toolbar and hover events for groups, windows and links,
' plus the screen-capture commands. Most handlers act on the shared カレントID, which is set by the
' mouse-down and click handlers before a menu is shown. They then look up the matching 要素窓, 要素リンク
' or group through モジュ親父 and finish with 画面リフレッシュ or a narrower refresh of the affected small
' windows. Rename and theme commands open a modal dialog and apply its result only when the dialog
' reports a decision. Option Strict Off is what lets sender.name below resolve late-bound.
Option Strict Off
Option Explicit On

Imports System.Threading
Imports System.Text.RegularExpressions

Partial Public Class SCATMAIN
    Inherits Form


    ''' <summary>
    ''' Maps the clicked item's Name to the matching setting string by exact match. A sender whose
    ''' name is not listed leaves the stored setting unchanged, but the two follow-up calls still
    ''' run with whatever value was already saved.
    ''' </summary>
    Private Sub T日付101_Click(sender As Object, e As EventArgs)
        Select Case sender.name
            Case "T日付101" : My.Settings.日付文字列番号 = "101"
            Case "T日付102" : My.Settings.日付文字列番号 = "102"
            Case "T日付103" : My.Settings.日付文字列番号 = "103"
            Case "T日付104" : My.Settings.日付文字列番号 = "104"
            Case "T日付105" : My.Settings.日付文字列番号 = "105"
            Case "T日付106" : My.Settings.日付文字列番号 = "106"
            Case "T日付107" : My.Settings.日付文字列番号 = "107"
            Case "T日付108" : My.Settings.日付文字列番号 = "108"
            Case "T日付109" : My.Settings.日付文字列番号 = "109"
            Case "T日付110" : My.Settings.日付文字列番号 = "110"
            Case "T日付111" : My.Settings.日付文字列番号 = "111"
            Case "T日付112" : My.Settings.日付文字列番号 = "112"
            Case "T日付113" : My.Settings.日付文字列番号 = "113"
            Case "T日付114" : My.Settings.日付文字列番号 = "114"
            Case "T日付115" : My.Settings.日付文字列番号 = "115"
            Case "T日付116" : My.Settings.日付文字列番号 = "116"
            Case "T日付117" : My.Settings.日付文字列番号 = "117"
            Case "T日付118" : My.Settings.日付文字列番号 = "118"
        End Select

        コマンド日付文字列クリック()
        画面更新日付文字列ボタン()
    End Sub

    ''' <summary>
    ''' Unchecks all three width items and checks none, so whatever runs after this must check the
    ''' one that matches the group's current width.
    ''' </summary>
    Public Sub 画面更新表示幅チェック()

        TB１幅.Checked = False
        TB２幅.Checked = False
        TB３幅.Checked = False

    End Sub
    ''' <summary>
    ''' Stores the width multiple on the group whose number is 引ID and redraws only the copy-paste
    ''' area. A zero or negative ID means no group is current, and nothing changes. The TB０幅 handler
    ''' passes -1, the same value that コマンドグループ既定から選ぶ sets when the user agrees to "do not display".
    ''' </summary>
    Public Sub コマンド下パネル幅変更(ByVal 引幅 As Integer, ByVal 引ID As Long)

        'メニューのクリック時に動く
        If 引ID <= 0 Then Exit Sub

        モジュ親父.コピペグループ.取得グループ番号指定(引ID).幅倍 = 引幅

        画面リフレッシュコピペのみ()

    End Sub

    Private Sub TB１幅_Click(sender As Object, e As EventArgs) Handles TB１幅.Click
        コマンド下パネル幅変更(1, カレントID)
    End Sub

    Private Sub TB２幅_Click(sender As Object, e As EventArgs) Handles TB２幅.Click
        コマンド下パネル幅変更(2, カレントID)
    End Sub

    Private Sub TB３幅_Click(sender As Object, e As EventArgs) Handles TB３幅.Click
        コマンド下パネル幅変更(3, カレントID)
    End Sub

    Private Sub TB０幅_Click(sender As Object, e As EventArgs)
        コマンド下パネル幅変更(-1, カレントID)
    End Sub



    ''' <summary>
    ''' Refreshes every small window whose parent window's id equals 引ID. Windows with other ids are
    ''' left untouched.
    ''' </summary>
    Public Sub 画面更新指定IDのラベル窓更新(ByVal 引ID As Long)
        For Each 仮コン窓 As コントラベル窓 In 小窓コンリスト
            If 仮コン窓.参照親窓.id = 引ID Then
                仮コン窓.画面リフレッシュ()
            End If
        Next

    End Sub

    Private Sub 今日の作業フォルダToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 今日の作業フォルダToolStripMenuItem.Click
        コマンド今日の保存先を開く＿なければ生成()
    End Sub


    ''' <summary>
    ''' Hover highlight: the toolbar item turns cyan on enter, and on leave it is restored to its
    ''' resting colour (white here, magenta for the two buttons below).
    ''' </summary>
    Private Sub T宣伝_MouseEnter(sender As Object, e As EventArgs) Handles T宣伝.MouseEnter
        T宣伝.BackColor = Color.Cyan
    End Sub

    Private Sub T宣伝_MouseLeave(sender As Object, e As EventArgs) Handles T宣伝.MouseLeave
        T宣伝.BackColor = Color.White
    End Sub

    Private Sub ToolStripButton5_MouseEnter(sender As Object, e As EventArgs) Handles ToolStripButton5.MouseEnter
        ToolStripButton5.BackColor = Color.Cyan
    End Sub

    Private Sub ToolStripButton5_MouseLeave(sender As Object, e As EventArgs) Handles ToolStripButton5.MouseLeave
        ToolStripButton5.BackColor = Color.Magenta
    End Sub

    Private Sub ToolStripButton8_MouseEnter(sender As Object, e As EventArgs) Handles ToolStripButton8.MouseEnter
        ToolStripButton8.BackColor = Color.Cyan
    End Sub

    Private Sub ToolStripButton8_MouseLeave(sender As Object, e As EventArgs) Handles ToolStripButton8.MouseLeave
        ToolStripButton8.BackColor = Color.Magenta
    End Sub

    ''' <summary>
    ''' Makes the mail-address group current before its menu opens, so the menu's commands act on
    ''' that group's ID.
    ''' </summary>
    Private Sub CheckBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles Chメニューメルアド.MouseDown
        カレントID = モジュ親父.メルアドグループ.ID
        呼出コマンドCMSメルアドグループ＿表示オフ()
    End Sub

    ''' <summary>
    ''' Same pattern for the copy-paste group: set カレントID first, then show the menu.
    ''' </summary>
    Private Sub Chメニューコピペ_Click_1(sender As Object, e As EventArgs) Handles Chメニューコピペ.Click
        カレントID = モジュ親父.コピペグループ.ID
        呼出コマンドCMSコピペトップ()
    End Sub

    Private Sub TB日付文字_ButtonClick(sender As Object, e As EventArgs)
        コマンド日付文字列クリック()
    End Sub

    ''' <summary>
    ''' Shows the label menu at the current pointer position in screen coordinates. The open-copy
    ''' check mark is synced from the current link just before the menu appears, so it shows that
    ''' link's flag and not the previous one's.
    ''' </summary>
    Public Sub 呼出コマンドCMSラベル右クリック(ByVal タイトル As String)

        Dim カーソルX, カーソルY As Integer
        With System.Windows.Forms.Cursor.Position()
            カーソルX = .X
            カーソルY = .Y
        End With
        TSMコピーを開く.Checked = 取得フラグコピーを開く(カレントID)
        CMSラベル右クリタイトル.Text = タイトル
        CMSラベル右クリック.Show(New Point(カーソルX, カーソルY))

    End Sub

    Private Sub TSMコピーを開く_Click(sender As Object, e As EventArgs) Handles TSMコピーを開く.Click
        コマンドコピーを開くスイッチ(カレントID)
    End Sub


    ''' <summary>
    ''' Toggles the open-copy flag on the link with this id. An unknown id is ignored.
    ''' </summary>
    Friend Sub コマンドコピーを開くスイッチ(ByVal 引id As Integer)

        Dim 対象リンク As 要素リンク = モジュ親父.シリ窓グループ.取得要素リンク指定id(引id)
        If IsNothing(対象リンク) = False Then
            対象リンク.スイッチクリックコピーを開く()
        End If

    End Sub

    ''' <summary>
    ''' Reports the link's open-copy flag, or False when no link has this id, so the menu check mark
    ''' defaults to off.
    ''' </summary>
    Friend Function 取得フラグコピーを開く(ByVal 引id As Integer) As Boolean

        Dim 対象リンク As 要素リンク = モジュ親父.シリ窓グループ.取得要素リンク指定id(引id)
        If IsNothing(対象リンク) = False Then
            Return 対象リンク.フラグコピーを開く
        End If

        Return False

    End Function


    Public Sub 呼出コマンドCMS窓タイトル右クリック()

        Dim カーソルX, カーソルY As Integer
        With System.Windows.Forms.Cursor.Position()
            カーソルX = .X
            カーソルY = .Y
        End With

        CMS窓タイトル右クリック.Show(New Point(カーソルX, カーソルY))

    End Sub

    Private Sub タイトルを編集ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        呼出コマンドタイトル名変更()
    End Sub

    ''' <summary>
    ''' Opens the rename dialog at the pointer, seeded with the current title. A decided but empty
    ''' name keeps the old title, though the window panel is still refreshed. The full refresh at
    ''' the end runs even when the dialog was cancelled.
    ''' </summary>
    Public Sub 呼出コマンドタイトル名変更()

        Dim カーソルX, カーソルY As Integer
        With System.Windows.Forms.Cursor.Position()
            カーソルX = .X
            カーソルY = .Y
        End With

        '対象窓を指定
        Dim 対象窓 As 要素窓 = モジュ親父.シリ窓グループ.取得要素窓指定id(カレントID)

        Dim リネームパネル As New 自作CMSパネル(対象窓.タイトル)
        リネームパネル.Left = カーソルX
        リネームパネル.Top = カーソルY
        リネームパネル.ShowDialog()
        If リネームパネル.決定しました Then
            If リネームパネル.決定名 <> "" Then 対象窓.タイトル = リネームパネル.決定名
            画面更新指定窓パネル(カレントID)
        End If

        画面リフレッシュ()

    End Sub
    ''' <summary>
    ''' Same flow for a link: the dialog starts from the link's display nickname, and a non-empty
    ''' result is written to the link's title. Only windows that contain this link are refreshed
    ''' before the full redraw.
    ''' </summary>
    Public Sub 呼出コマンドラベル名変更()

        Dim カーソルX, カーソルY As Integer
        With System.Windows.Forms.Cursor.Position()
            カーソルX = .X
            カーソルY = .Y
        End With

        '対象に応じて、表示タイトル変えるのと、窓タイトル
        '対象ラベルを指定
        Dim 対象リンク As 要素リンク = モジュ親父.シリ窓グループ.取得要素リンク指定id(カレントID)
        Dim リネームパネル As 自作CMSパネル = New 自作CMSパネル(対象リンク.表示あだ名)
        リネームパネル.Left = カーソルX
        リネームパネル.Top = カーソルY
        リネームパネル.ShowDialog()
        If リネームパネル.決定しました Then
            If リネームパネル.決定名 <> "" Then 対象リンク.タイトル = リネームパネル.決定名
            画面更新指定リンク(カレントID)
        End If

        画面リフレッシュ()

    End Sub

    ''' <summary>
    ''' Refreshes every small window whose attached 要素窓 contains the given link ID, so a link shown
    ''' in more than one window is updated everywhere. Controls with no Tag are skipped.
    ''' </summary>
    Private Sub 画面更新指定リンク(ByVal 引ID As Integer)
        For Each 仮コン窓 As コントラベル窓 In 小窓コンリスト
            Dim 仮要素窓 As 要素窓 = CType(仮コン窓.Tag, 要素窓)
            If IsNothing(仮要素窓) = False Then
                If 仮要素窓.判定リンクID存在します(引ID) = True Then
                    仮コン窓.画面リフレッシュ()
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Refreshes only small windows whose attached 要素窓 has exactly this id.
    ''' </summary>
    Private Sub 画面更新指定窓パネル(ByVal 引ID As Integer)
        For Each 仮コン窓 As コントラベル窓 In 小窓コンリスト
            Dim 仮要素窓 As 要素窓 = CType(仮コン窓.Tag, 要素窓)
            If IsNothing(仮要素窓) = False Then
                If 仮要素窓.id = 引ID Then
                    仮コン窓.画面リフレッシュ()
                End If
            End If
        Next
    End Sub

    Private Sub 表示名を編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CMSラベル右クリタイトル.Click
        呼出コマンドラベル名変更()
    End Sub
    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        呼出コマンドラベルテーマ変更()
    End Sub

    Private Sub 色のテーマToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 色のテーマToolStripMenuItem.Click
        呼出コマンド窓テーマ変更()
    End Sub
    ''' <summary>
    ''' Applies a chosen colour theme to the current link, and does nothing if no link has that ID.
    ''' "Clear" resets both shades to Transparent. Otherwise the pair is copied only when the light
    ''' shade is not Transparent, so a decided but empty choice leaves the colours as they were. The
    ''' redraw happens only when the dialog reports a decision.
    ''' </summary>
    Public Sub 呼出コマンドラベルテーマ変更()


        Dim カーソルX, カーソルY As Integer
        With System.Windows.Forms.Cursor.Position()
            カーソルX = .X
            カーソルY = .Y
        End With

        '対象に応じて、表示タイトル変えるのと、窓タイトル
        '対象ラベルを指定
        Dim 対象リンク As 要素リンク = モジュ親父.シリ窓グループ.取得要素リンク指定id(カレントID)
        If IsNothing(対象リンク) = True Then Exit Sub

        Dim テーマパネル As テーマ選択パネル
        テーマパネル = New テーマ選択パネル
        テーマパネル.ShowDialog()
        If テーマパネル.決定しました Then
            If テーマパネル.クリアしました Then
                対象リンク.薄色 = Color.Transparent
                対象リンク.濃色 = Color.Transparent
            Else
                If テーマパネル.決定薄色 <> Color.Transparent Then
                    対象リンク.薄色 = テーマパネル.決定薄色
                    対象リンク.濃色 = テーマパネル.決定濃色
                End If
            End If
            画面リフレッシュ()
        End If

    End Sub

    ''' <summary>
    ''' Window version of the same theme logic, applied to the current 要素窓 instead of a link.
    ''' </summary>
    Public Sub 呼出コマンド窓テーマ変更()


        Dim カーソルX, カーソルY As Integer
        With System.Windows.Forms.Cursor.Position()
            カーソルX = .X
            カーソルY = .Y
        End With

        '対象に応じて、表示タイトル変えるのと、窓タイトル
        '対象ラベルを指定
        Dim 対象窓 As 要素窓 = モジュ親父.シリ窓グループ.取得要素窓指定id(カレントID)
        If IsNothing(対象窓) = True Then Exit Sub

        Dim テーマパネル As テーマ選択パネル
        テーマパネル = New テーマ選択パネル
        テーマパネル.ShowDialog()
        If テーマパネル.決定しました Then
            If テーマパネル.クリアしました Then
                対象窓.薄色 = Color.Transparent
                対象窓.濃色 = Color.Transparent
            Else
                If テーマパネル.決定薄色 <> Color.Transparent Then
                    対象窓.薄色 = テーマパネル.決定薄色
                    対象窓.濃色 = テーマパネル.決定濃色
                End If
            End If
            画面リフレッシュ()
        End If

    End Sub

    Private Sub フォルダやファイルのショートカットを追加ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダやファイルのショートカットを追加ToolStripMenuItem.Click
        MsgBox("パネル内にファイルやフォルダをドラッグドロップしてください")
    End Sub


    Private Sub ホームページのアドレスを追加ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ホームページのアドレスを追加ToolStripMenuItem1.Click
        コマンドホームページリンク登録()
        画面リフレッシュ()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        コマンド窓の自殺(カレントID)
        画面リフレッシュ()
    End Sub


    ''' <summary>
    ''' Removes the current link and then rebuilds the panels through 窓内のラベルで削除がクリックされた.
    ''' </summary>
    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除ToolStripMenuItem.Click

        自動的に閉じるメッセージ(カレントID, 3)
        窓内のラベルで削除がクリックされた(カレントID)

    End Sub

    ''' <summary>
    ''' Redraws only when the removal reports success (True), so an unknown ID causes no refresh.
    ''' </summary>
    Friend Sub 窓内のラベルで削除がクリックされた(ByVal 引ID As Integer)

        'リストから除外して、パネルも作り直し
        If モジュ親父.シリ窓グループ.リンク削除ID指定(引ID) Then
            画面リフレッシュ()
        End If

    End Sub


    Private Sub パスをクリップボードにコピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles パスをクリップボードにコピーToolStripMenuItem.Click
        コマンドパスをコピー(カレントID)
    End Sub

    ''' <summary>
    ''' Copies the link's target path to the clipboard. An unknown ID does nothing.
    ''' </summary>
    Public Sub コマンドパスをコピー(ByVal 引ID As Integer)

        '対象ラベルを指定
        Dim 対象リンク As 要素リンク = モジュ親父.シリ窓グループ.取得要素リンク指定id(引ID)
        If IsNothing(対象リンク) = False Then
            コマンドクリップにコピー(対象リンク.リンク先パス)
        End If

    End Sub


    Private Sub 親フォルダを開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 親フォルダを開くToolStripMenuItem.Click
        コマンドパスの場所を開く(カレントID)
    End Sub


    ''' <summary>
    ''' Opens the folder that contains the link's target, not the target itself.
    ''' </summary>
    Public Sub コマンドパスの場所を開く(ByVal 引ID As Integer)

        '対象ラベルを指定
        Dim 対象リンク As 要素リンク = モジュ親父.シリ窓グループ.取得要素リンク指定id(引ID)
        If IsNothing(対象リンク) = False Then
            パスを開く(パス取得_所属フォルダのパス(対象リンク.リンク先パス))
        End If

    End Sub

    Private Sub TSBダウン_ButtonClick(sender As Object, e As EventArgs) Handles TSBダウン.ButtonClick
        パスを開く(モジュ_パスダウンロード)
    End Sub

    ''' <summary>
    ''' Sets the icon style for the given ID and redraws. IDs of zero or less are ignored. The three
    ''' toolbar buttons pass 0, 2 and 3.
    ''' </summary>
    Public Sub アイコンスタイル変更(ByVal 引スタイル As Integer, ByVal 引ID As Long)

        If 引ID <= 0 Then Exit Sub


        モジュ親父.指定IDに表示アイコンスタイルセット(引スタイル, 引ID)
        画面リフレッシュ()

    End Sub

    Private Sub TBアイコン1_Click(sender As Object, e As EventArgs) Handles TBアイコン1.Click
        アイコンスタイル変更(0, カレントID)
    End Sub

    Private Sub TBアイコン2_Click(sender As Object, e As EventArgs) Handles TBアイコン2.Click
        アイコンスタイル変更(2, カレントID)
    End Sub

    Private Sub TBアイコン3_Click(sender As Object, e As EventArgs) Handles TBアイコン3.Click
        アイコンスタイル変更(3, カレントID)
    End Sub

    Private Sub フォントグループ名ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォントグループ名ToolStripMenuItem.Click

        コマンドこいフォント設定(カレントID)

    End Sub

    ''' <summary>
    ''' Lets the user pick a title font for the window. If nothing is picked, the font is kept, but
    ''' ノンシリ更新 and the redraw still run.
    ''' </summary>
    Public Sub コマンドこいフォント設定(ByVal 引ID As Long)

        '対象ラベルを指定
        Dim 対象窓 As 要素窓 = モジュ親父.シリ窓グループ.取得要素窓指定id(引ID)
        If IsNothing(対象窓) = False Then
            Dim 選択フォント As System.Drawing.Font = 標準.取得フォント()
            If IsNothing(選択フォント) = False Then
                対象窓.フォントタイトル = 選択フォント
            End If
            対象窓.ノンシリ更新()
            画面リフレッシュ()
        End If

    End Sub


    ''' <summary>
    ''' If the hotkey panel asks for a forced exit, the form is closed and End stops the process at
    ''' once, so the refresh below is never reached on that path.
    ''' </summary>
    Private Sub ToolStripButton11_Click(sender As Object, e As EventArgs) Handles TB中級4短縮キー.Click
        Dim 設定パネル As New ホットキーパネル
        設定パネル.ShowDialog()

        If 設定パネル.強制終了する Then
            Me.Close()
            End
        End If

        Me.画面更新_オンオフ色表示内容_画面停止有()


    End Sub


    ''' <summary>
    ''' Applies the theme change to the current ID within the mail-address group. Zero or less means
    ''' nothing is selected.
    ''' </summary>
    Private Sub 色のテーマの変更ToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 色のテーマの変更ToolStripMenuItem.Click

        '元々横側にやってたが、グループメニューの真上で選択できるようにした
        If カレントID <= 0 Then Exit Sub
        コマンドテーマ変更指定ID(カレントID, モジュ親父.メルアドグループ)

    End Sub

    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        オンオフコマンドヘルプパネルオフ()
    End Sub

    Private Sub ホットキーに登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホットキーに登録ToolStripMenuItem.Click
        'これもグループ選択時に有効であるが、キーの指定下部でやってるのを回収するのは色々あるので触れない。
        If カレントID <= 0 Then Exit Sub
        コマンドホットボタン登録指定ID(カレントID)
    End Sub

    Private Sub ホットキーの登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホットキーの登録ToolStripMenuItem.Click
        If カレントID <= 0 Then Exit Sub
        コマンドホットボタン登録指定ID(カレントID)
    End Sub

    Private Sub ホットキーを登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホットキーを登録ToolStripMenuItem.Click
        '指定下部で発生
        宣言コマンドホットボタン登録既定文字列("100") '版切り替え
    End Sub

    Private Sub ホットキーの登録ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ホットキーの登録ToolStripMenuItem1.Click
        宣言コマンドホットボタン登録既定文字列("300") '改ページ
    End Sub
    Private Sub ホットキー登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホットキー登録ToolStripMenuItem.Click
        宣言コマンドホットボタン登録既定文字列("200") '全画面
    End Sub


    Private Sub ToolStripMenuItem36_Click(sender As Object, e As EventArgs)
        宣言コマンドホットボタン登録既定文字列("501") 'emアドレス。ひとつで起動可能
    End Sub


    Private Sub ToolStripMenuItem10_Click_1(sender As Object, e As EventArgs)
        コマンド下パネル幅変更(1, カレントID)
    End Sub
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs)
        コマンド下パネル幅変更(2, カレントID)
    End Sub
    Private Sub ToolStripMenuItem5_Click_1(sender As Object, e As EventArgs)
        コマンド下パネル幅変更(3, カレントID)
    End Sub


    Private Sub フォルダのアドレスを指定して登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダのアドレスを指定して登録ToolStripMenuItem.Click
        コマンドアドレスを指定して登録()
    End Sub
    ''' <summary>
    ''' Registers a typed path through the same branch used for drag-and-drop, by wrapping it in a
    ''' one-element array. An address that fails the existence check is rejected before anything is
    ''' added. Nothing happens if no window has the current ID.
    ''' </summary>
    Public Sub コマンドアドレスを指定して登録()

        Dim 対象窓 As 要素窓 = モジュ親父.シリ窓グループ.取得要素窓指定id(カレントID)
        If IsNothing(対象窓) = False Then
            Dim 入力アドレス As String = InputBox("アドレス入力", "フォルダやファイルのアドレスを入力してください。")

            '入力されたパスが存在するかチェック
            ' -1 from 判定存在 means the path was not found, and nothing is registered.
            If 判定存在(入力アドレス) = e存在.なし Then
                自動的に閉じるメッセージ("無効なアドレスです。処理を中止します", 2)
                Exit Sub
            End If

            Dim パス配列(0) As String
            パス配列(0) = 入力アドレス
            コマンドファイルドロップ後の分岐処理(パス配列, カレントID)
        End If

    End Sub

    Public Sub コマンドホームページリンク登録()

        Dim 対象窓 As 要素窓 = モジュ親父.シリ窓グループ.取得要素窓指定id(カレントID)
        If IsNothing(対象窓) = False Then
            Dim 入力アドレス As String = InputBox("アドレス入力", "ホームページのアドレスを入力してください。", "http://www.shortcut-tool.example/")

            If Regex.IsMatch(入力アドレス, "\As?https?://[-_.!~*'()a-zA-Z0-9;/?:@&=+$,%#]+\z") Then

            Else
                MsgBox("そのURLは登録できません")
                Exit Sub
            End If

            If 入力アドレス = "" Then Exit Sub
            Dim 入力タイトル As String = InputBox("タイトル入力", "画面の表示名を入力してください", "タイトル", 200, 100)
            If 入力タイトル = "" Then Exit Sub


            Dim 新リンク As 要素リンク = New 要素リンク
            新リンク.リンク先パス = 入力アドレス
            新リンク.アイコン = My.Resources.ブラウザアイコン_IE_
            新リンク.ホームページです = True
            新リンク.タイトル = 入力タイトル

            対象窓.要素リンクリスト.Add(新リンク)
            画面リフレッシュ()
        End If

    End Sub

    Private Sub 改善要望ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        パスを開く("http://www.shortcut-tool.example/CGIBOX/newCGI001/")
    End Sub

    Private Sub 新しいグループを追加ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles メルアドグループを追加ToolStripMenuItem.Click
        If カレントID <= 0 Then Exit Sub
        コマンドメルアドグループ追加指定ID(カレントID)
    End Sub

    Private Sub 既定のグループを追加ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 既定のグループを追加ToolStripMenuItem.Click
        If カレントID <= 0 Then Exit Sub
        コマンドグループ既定から選ぶ()
    End Sub

    ''' <summary>
    ''' Adds a preset group set to the current copy-paste group. A chosen number of -1 means the
    ''' form was left without a choice, and nothing changes. After adding, a Yes answer sets the
    ''' width multiple to -1 so the lower panel does not show the group. Settings are saved before
    ''' the redraw.
    ''' </summary>
    Public Sub コマンドグループ既定から選ぶ()

        If カレントID <= 0 Then Exit Sub
        Dim 対象グループ As コピペ要素グループクラス = モジュ親父.コピペグループ.取得グループ番号指定(カレントID)
        If IsNothing(対象グループ) = True Then Exit Sub

        Dim 選択フォーム As New グループセット選択フォーム
        選択フォーム.ShowDialog()

        If 選択フォーム.決定番号 = -1 Then Exit Sub
        対象グループ.追加50音グループ(選択フォーム.決定番号)

        If MsgBox("下パネルには表示するスペースがありませんので" & vbCrLf & "表示しない、に設定します", MsgBoxStyle.YesNo, "確認") = vbYes Then
            対象グループ.幅倍 = -1
        End If

        設定保存_デフォルト()
        画面リフレッシュ()

    End Sub

    ''' <summary>
    ''' Selects the node under the pointer, or none if the click was on empty space. A non-right
    ''' click on empty space runs auto-minimise. A non-right click on a group node expands it if it
    ''' was not expanded before the click; otherwise it collapses it. Exit Select skips the collapse
    ''' once the node has been expanded. Right clicks do nothing here.
    ''' </summary>
    Private Sub TVコピペ_MouseUp(sender As Object, e As MouseEventArgs) Handles TVメルアド.MouseUp

        TVメルアド.SelectedNode = TVメルアド.GetNodeAt(e.X, e.Y)

        If IsNothing(TVメルアド.SelectedNode) = True Then

            Select Case e.Button
                Case Windows.Forms.MouseButtons.Right
                Case Else
                    自動最小化処理実行()
            End Select
        Else

            Select Case e.Button
                Case Windows.Forms.MouseButtons.Right
                Case Else

                    '選択されたノードを取得
                    'クリックされたノード上の場合、ノードが選択状態になっている
                    If TypeOf TVメルアド.SelectedNode.Tag Is コピペ要素グループクラス Then
                        If クリック前展開済 = False Then
                            TVメルアド.SelectedNode.Expand()
                            Exit Select
                        End If
                        TVメルアド.SelectedNode.Collapse()
                    End If

            End Select
        End If

    End Sub

    Private Sub ToolStripTextBox1_MouseDown(sender As Object, e As MouseEventArgs)
        呼出コマンドラベル名変更()
    End Sub


    ''' <summary>
    ''' Minimises the form, waits 500 ms plus the given delay (for example 3000 gives 3.5 s in
    ''' total), then presses and releases the Win+Shift+S chord. The &amp;H2 flag sends key-up,
    ''' which is why each key appears twice.
    ''' </summary>
    Public Sub コマンドいますぐスキャン(ByVal タイマー As Integer)

        コマンド最小化()
        Thread.Sleep(500)
        Thread.Sleep(タイマー)

        Try

            keybd_event(Keys.LWin, &H0, 0, 0) 'win'
            keybd_event(Keys.ShiftKey, &H0, 0, 0) 'shift'
            keybd_event(Keys.S, &H0, 0, 0) 's'
            keybd_event(Keys.LWin, &H0, &H2, 0) '上げる'
            keybd_event(Keys.ShiftKey, &H0, &H2, 0) '上げる'
            keybd_event(Keys.S, &H0, &H2, 0) '上げる'

            ' The flag is only set when every key event call returned without throwing.
            My.Settings.画面スキャンを表示する = True

        Catch ex As Exception

            ' On failure all three keys are released again so none stays logically held down; any
            ' error from that cleanup is swallowed before the message is shown.
            Try

                keybd_event(Keys.LWin, &H0, &H2, 0) '上げる'
                keybd_event(Keys.ShiftKey, &H0, &H2, 0) '上げる'
                keybd_event(Keys.S, &H0, &H2, 0) '上げる'

            Catch exx As Exception
            End Try

            MsgBox("画面読み込みに失敗しました")

        End Try

    End Sub

    ''' <summary>
    ''' Shows a notice, opens the product's help document, then offers a download page on a Yes
    ''' answer. 画面印刷ToolStripMenuItem_Click below does exactly the same.
    ''' </summary>
    Private Sub 画面スキャンToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 画面スキャンToolStripMenuItem.Click
        自動的に閉じるメッセージ("画面をかんたんに印刷するソフトの、" & vbCrLf & "ホームページを開きます", 3)

        Dim アドレス As String = "http://www.shortcut-tool.example/GAMEPURI.pdf"
        System.Diagnostics.Process.Start(アドレス)

        If MsgBox("簡単に画面を印刷できるソフトをダウンロードしますか？", vbYesNo, "確認") = vbYes Then
            アドレス = "https://www.vector.co.jp/soft/winnt/art/se522892.html"
            System.Diagnostics.Process.Start(アドレス)
        End If

    End Sub

    Private Sub 画面スキャンいますぐスキャンToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 画面スキャンいますぐスキャンToolStripMenuItem.Click
        コマンドいますぐスキャン(0)
    End Sub

    Private Sub 画面のテーマ色設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 画面のテーマ色設定ToolStripMenuItem.Click
        呼出コマンドテーマ設定()
    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(sender As Object, e As EventArgs) Handles TB中級2画面コピー.ButtonClick
        コマンドいますぐスキャン(0)
    End Sub

    Private Sub 画面印刷ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 画面印刷ToolStripMenuItem.Click

        自動的に閉じるメッセージ("画面をかんたんに印刷するソフトの、" & vbCrLf & "ホームページを開きます", 3)

        Dim アドレス As String = "http://www.shortcut-tool.example/GAMEPURI.pdf"
        System.Diagnostics.Process.Start(アドレス)

        If MsgBox("簡単に画面を印刷できるソフトをダウンロードしますか？", vbYesNo, "確認") = vbYes Then
            アドレス = "https://www.vector.co.jp/soft/winnt/art/se522892.html"
            System.Diagnostics.Process.Start(アドレス)
        End If

    End Sub

    Private Sub いますぐスキャンToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles いますぐスキャンToolStripMenuItem1.Click
        コマンドいますぐスキャン(0)
    End Sub


    ''' <summary>
    ''' The three timed entries pass 3000, 5000 and 10000 ms, which add to the fixed 500 ms wait.
    ''' </summary>
    Private Sub 秒後スキャンToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 秒後スキャンToolStripMenuItem.Click
        コマンドいますぐスキャン(3000)
    End Sub

    Private Sub タイマー５秒後コピToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles タイマー５秒後コピToolStripMenuItem.Click
        コマンドいますぐスキャン(5000)
    End Sub

    Private Sub タイマー１０秒後コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles タイマー１０秒後コピーToolStripMenuItem.Click
        コマンドいますぐスキャン(10000)
    End Sub

    '■■2017.12.9
    ''' <summary>
    ''' フルスクリーンのスクショをとる。
    ''' </summary>
    Public Sub コマンドスクショ()

        コマンド最小化()
        Thread.Sleep(500)

        ' Sends Ctrl+PrintScreen after minimising, then reads the clipboard to tell whether a
        ' bitmap arrived.
        SendKeys.SendWait("^{PRTSC}")

        ' Pumps pending window messages so the capture has a chance to reach the clipboard before
        ' it is read; without it the check below can find no image.
        Application.DoEvents() '■■必須！！

        '取得
        Dim data As IDataObject = Clipboard.GetDataObject()
        ' If the clipboard holds no data object at all, neither message is shown. A data object
        ' without a bitmap reports failure.
        If (data IsNot Nothing) Then
            Dim img As Image = DirectCast(data.GetData(DataFormats.Bitmap), Image)
            If (img IsNot Nothing) Then
                自動的に閉じるメッセージ("画面全体をスクリーンショットしました", 1)
            Else
                自動的に閉じるメッセージ("失敗しました", 3)
            End If
        End If

    End Sub

    Private Sub いますぐ画面コピースクリーン全体ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles いますぐ画面コピースクリーン全体ToolStripMenuItem.Click
        コマンドスクショ()
    End Sub

    Private Sub いますぐ画面コピーをホットキー登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles いますぐ画面コピーをホットキー登録ToolStripMenuItem.Click
        宣言コマンドホットボタン登録既定文字列("503") 'スクリーンショット
    End Sub


End Class
