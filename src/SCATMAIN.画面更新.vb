' Rebuilds the main form's grid of group panels and the lower copy-paste views from the model held
' by モジュ親父, then reapplies colors and settings-driven control states. 画面リフレッシュ runs the steps in a
' fixed order: update the model, recreate one panel per group, refresh buttons and colors under
' suspended layout, then lay everything out. Each drag-and-drop, file-drop and removal handler
' edits シリ窓グループ and then calls 画面リフレッシュ, so every model change ends with the panels recreated.
' Layout relies on 行列更新 having set 行数 and 列数, and on 小窓コンリスト holding one panel for each group.
' Closing the form writes window size and panel state to My.Settings.
Partial Public Class SCATMAIN
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Panels are rebuilt before 画面リサイズ so that 小窓コンid指定 finds a control for every group it
    ''' positions.
    ''' </summary>
    Friend Sub 画面リフレッシュ()
        Console.WriteLine("リフレッシュされた")
        モジュ親父.ノンシリ更新()
        グループパネルリフレッシュ()
        画面更新_オンオフ色表示内容_画面停止有()
        画面リサイズ()
    End Sub

    ''' <summary>
    ''' A lighter refresh that skips rebuilding the group panels and resizing, so the existing panel
    ''' controls are kept.
    ''' </summary>
    Friend Sub 画面リフレッシュコピペのみ()
        モジュ親父.ノンシリ更新()
        画面更新_オンオフ色表示内容_画面停止有()
    End Sub

    Friend Sub 画面更新色更新()
        Dim 窓色こい As Color = モジュ親父.こい
        Dim 窓色うす As Color = モジュ親父.うす
        ' Window colors are applied only when at least one of 濃色 and 薄色 is not Transparent;
        ' otherwise these controls keep their current colors, while the mail and copy-paste colors
        ' below are always set.
        If (モジュ親父.濃色 <> Color.Transparent Or モジュ親父.薄色 <> Color.Transparent) Then
            TSパソコンバー.BackColor = 窓色うす
            Panel1.BackColor = 窓色うす
            Panel2.BackColor = 窓色うす
            Panel3.BackColor = 窓色うす
            大Pアドレスバー.BackColor = 窓色こい
            Lタイトル1.BackColor = 窓色こい
            Lタイトル2.BackColor = 窓色こい
            Lタイトル3.BackColor = 窓色こい
            D端部ボタン.BackColor = 窓色こい
            Ch判定自動最小化.ForeColor = 窓色こい
            Ch呼出.ForeColor = 窓色こい
            Chデスクリンク.ForeColor = 窓色こい

            D端部ボタン.BackColor = 窓色こい
            L下パネルスイッチ.BackColor = 窓色こい
            L左パネルスイッチ.BackColor = 窓色こい
            Sコンテナ左右.BackColor = 窓色こい
            Sコンテナ上下.BackColor = 窓色こい
            TSパソコンバー.BackColor = 窓色うす
        End If


        Dim コピペ色こい As Color = モジュ親父.コピペグループ.こい()
        Dim コピペ色うす As Color = モジュ親父.コピペグループ.うす()

        Dim メルアド色こい As Color = モジュ親父.メルアドグループ.こい
        Dim メルアド色うす As Color = モジュ親父.メルアドグループ.うす


        TVメルアド.BackColor = メルアド色うす
        Chメニューメルアド.BackColor = メルアド色こい

        TS下コピペ.BackColor = コピペ色こい


        ' Each copy-paste view applies its own colors.
        For Each 仮ビュー As コンリスト窓 In コピペビューリスト
            仮ビュー.色更新()
        Next


    End Sub

    Friend Sub 画面更新_オンオフ色表示内容_画面停止有()


        ' Suspending layout lets the panel, button and color changes below cause a single layout
        ' pass.
        Me.SuspendLayout()

        メルアドとコピペパネル更新()
        画面更新ボタン更新()
        画面更新色更新()

        Me.ResumeLayout()

    End Sub


    Public Sub 画面更新ボタン更新()
        ' Because 有効 is True, the Select Case acts as an If on the hotkey setting.
        Dim 有効 As Boolean = True

        Me.TSBスキャナ１.ToolTipText = My.Settings.パススキャン１
        ' An empty path is replaced by the default desktop save location and written back into
        ' My.Settings, so it is persisted on the next Save.
        If My.Settings.パス今日のフォルダルート新 = "" Then
            My.Settings.パス今日のフォルダルート新 = パス取得標準保存先デスク()
        End If
        Me.TB中級7今日の.ToolTipText = My.Settings.パス今日のフォルダルート新

        Me.Ch判定自動最小化.Checked = My.Settings.判定自動最小化
        Chデスクリンク.Checked = My.Settings.判定デスクリンク作る

        Select Case My.Settings.判定ショートカット使う
            Case 有効
                Ch呼出.Checked = True
                Ch呼出.Text = "Ctrl+Q又はCtrl+Shift+Aで呼出"
            Case Else
                Ch呼出.Checked = False
                Ch呼出.Text = "呼出ホットキーを有効にする"

        End Select
        Me.Text = バージョン文字列()

        Me.TS下.Visible = My.Settings.下ヘルプ表示する
    End Sub

    ''' <summary>
    ''' Defaults are saved first; マイセッティング保存 ends with My.Settings.Save, which persists both.
    ''' </summary>
    Private Sub SCATMAIN_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        設定保存_デフォルト()
        マイセッティング保存()
    End Sub


    Public Sub マイセッティング保存()

        ' Incremented on every close, so the count tracks closings.
        My.Settings.起動回数 += 1

        My.Settings.前回幅 = Me.Width
        My.Settings.前回高 = Me.Height

        My.Settings.左パネル閉じてます = Sコンテナ左右.Panel1Collapsed
        My.Settings.下パネル閉じてます = Sコンテナ上下.Panel2Collapsed

        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Checks only the top-level group ids, not the links inside them.
    ''' </summary>
    Friend Function 判定窓ですか(引id As Integer) As Boolean
        For Each 仮要素窓 In モジュ親父.シリ窓グループ.窓要素リスト
            If 仮要素窓.id = 引id Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Searches the links of every group; an id can be reported both as a group and as a link if
    ''' they coincide.
    ''' </summary>
    Friend Function 判定リンクですか(引id As Integer) As Boolean
        For Each 仮要素窓 In モジュ親父.シリ窓グループ.窓要素リスト
            For Each 仮要素 In 仮要素窓.要素リンクリスト
                If 仮要素.id = 引id Then Return True
            Next
        Next
        Return False
    End Function

    Private Function 取得リンクIDから窓ID(引ID As Integer) As Integer
        For Each 仮要素窓 In モジュ親父.シリ窓グループ.窓要素リスト
            For Each 仮要素 In 仮要素窓.要素リンクリスト
                If 仮要素.id = 引ID Then Return 仮要素窓.id
            Next
        Next
        ' -1 means no group contains the link.
        Return -1
    End Function


    Public Sub コマンド窓の自殺(ByVal ID As Integer)
        モジュ親父.シリ窓グループ.窓除外(ID)
        画面リフレッシュ()
    End Sub

    ''' <summary>
    ''' Paths are added only to the group whose id matches; an unknown id adds nothing but still
    ''' triggers a refresh.
    ''' </summary>
    Public Sub コマンドファイルドロップ後の分岐処理(ByVal ファイル達() As String, ByVal 引ID As Integer)
        Dim メッセージ As String = ""
        For Each 仮要素窓 In モジュ親父.シリ窓グループ.窓要素リスト
            If 仮要素窓.id = 引ID Then
                For Each ファイル名 As String In ファイル達
                    仮要素窓.追加パス(ファイル名)
                Next
            End If
        Next

        画面リフレッシュ()
    End Sub

    Public Sub コマンドドラッグドロップ後の分岐処理(ByVal 元ID As Integer, ByVal 先ID As Integer)
        Dim 元判定窓ですか As Boolean = 判定窓ですか(元ID)
        Dim 先判定窓ですか As Boolean = 判定窓ですか(先ID)
        Dim 元判定リンクですか As Boolean = 判定リンクですか(元ID)
        Dim 先判定リンクですか As Boolean = 判定リンクですか(先ID)

        ' The four checks are not exclusive. Group-on-link reorders against the link's parent
        ' group.
        If 元判定窓ですか And 先判定窓ですか Then
            モジュ親父.シリ窓グループ.窓リスト並べ替え(元ID, 先ID)
        End If
        If 元判定窓ですか And 先判定リンクですか Then
            Dim 先の親ID = 取得リンクIDから窓ID(先ID)
            モジュ親父.シリ窓グループ.窓リスト並べ替え(元ID, 先の親ID)
        End If
        If 元判定リンクですか And 先判定窓ですか Then
            If モジュ親父.シリ窓グループ.窓にリンクドロップ(元ID, 先ID) Then
            End If
        End If

        If 元判定リンクですか And 先判定リンクですか Then
            If モジュ親父.シリ窓グループ.リンク同士ドラッグドロップ(元ID, 先ID) Then
            End If
        End If

        画面リフレッシュ()
    End Sub


    Private Sub グループパネルリフレッシュ()

        モジュ親父.シリ窓グループ.行列更新()
        Dim 窓間余白 = モジュ親父.余白
        Dim 行数 As Integer = モジュ親父.シリ窓グループ.行数
        Dim 列数 As Integer = モジュ親父.シリ窓グループ.列数


        Me.SuspendLayout()

        大Pメインパネル.Visible = False

        ' The old panels are disposed, not only removed, so their window handles are freed.
        For Each 古い窓 As コントラベル窓 In 小窓コンリスト
            古い窓.Dispose()
        Next
        小窓コンリスト = New List(Of コントラベル窓)
        大Pメインパネル.Controls.Clear()

        ' Panels are created in list order, and every handler is attached to the fresh control,
        ' because old controls and their handlers are discarded each rebuild.
        For i = 0 To モジュ親父.シリ窓グループ.窓要素リスト.Count - 1
            Dim 仮グループ As 要素窓 = モジュ親父.シリ窓グループ.窓要素リスト(i)

            Dim 仮コン窓 As New コントラベル窓(仮グループ)
            大Pメインパネル.Controls.Add(仮コン窓)
            小窓コンリスト.Add(仮コン窓)
            仮コン窓.画面リフレッシュ()

            AddHandler 仮コン窓.イベントLBドラッグドロップ, AddressOf コマンドドラッグドロップ後の分岐処理
            AddHandler 仮コン窓.イベントファイルドロップ, AddressOf コマンドファイルドロップ後の分岐処理

            AddHandler 仮コン窓.リンククリックされた, AddressOf コマンドリンククリックされた

            AddHandler 仮コン窓.ラベル要素クリックしましたイベント, AddressOf ラベル要素クリックしましたイベント
            AddHandler 仮コン窓.ラベル要素右クリックしましたイベント, AddressOf ラベル要素右クリックしましたイベント
            AddHandler 仮コン窓.LV空白クリックしましたイベント, AddressOf LVラベル空白クリックしましたイベント
            AddHandler 仮コン窓.LV空白右クリックしましたイベント, AddressOf LVラベル空白右クリックしましたイベント
            AddHandler 仮コン窓.イベントタイトルマウスアップ, AddressOf イベントラベルタイトルマウスアップ
        Next

        大Pメインパネル.Visible = True
        Me.ResumeLayout()

    End Sub

    Private Sub イベントラベルタイトルマウスアップ(ByVal 元ID As Integer)
        カレントID = 元ID
        ' Ids of 0 or below are stored but skip the rename dialog.
        If カレントID <= 0 Then Exit Sub


        呼出コマンドタイトル名変更()
    End Sub

    Public Sub ラベル要素クリックしましたイベント(ByVal 仮ラベル As 要素リンク)
        カレントID = 仮ラベル.id

        ' An empty path does nothing; ホームページです chooses the web opener instead of the file opener.
        If 仮ラベル.リンク先パス <> "" Then
            If 仮ラベル.ホームページです Then
                パスを開くホームページ(仮ラベル.リンク先パス)
            Else
                パスを開く(仮ラベル.リンク先パス)
            End If
        End If
    End Sub

    Public Sub ラベル要素右クリックしましたイベント(ByVal 仮ラベル As 要素リンク)
        カレントID = 仮ラベル.id
        呼出コマンドCMSラベル右クリック(仮ラベル.表示あだ名)
    End Sub

    Public Sub LVラベル空白クリックしましたイベント(ByVal 引グループ As 要素窓)
        カレントID = 引グループ.id
        自動最小化処理実行()
    End Sub

    Public Sub LVラベル空白右クリックしましたイベント(ByVal 引グループ As 要素窓)
        カレントID = 引グループ.id
        呼出コマンドCMS窓タイトル右クリック()
    End Sub

    Private Sub コマンドリンククリックされた(ByVal ID As Integer)
        自動最小化処理実行()

    End Sub

    Public Sub 自動最小化処理実行()
        ' Holding Shift while clicking suppresses auto-minimize.
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then Exit Sub
        If My.Settings.判定自動最小化 = True Then
            コマンド最小化()
        End If
    End Sub

    Friend Sub 画面リサイズ()
        ' Skipped until startup has finished.
        If モジュ起動完了 = False Then Exit Sub
        Dim 目印 As String = ""


        Dim 窓間余白 = モジュ親父.余白
        Dim 行数 As Integer = モジュ親父.シリ窓グループ.行数
        Dim 列数 As Integer = モジュ親父.シリ窓グループ.列数
        Dim パディング幅 As Integer = 24


        ' Example: panel height 600, spacing 5, 2 rows gives 600 - 15 = 585 and a per-panel height
        ' of 292.
        Dim 複数窓総高さ = 大Pメインパネル.Height - 窓間余白 * (行数 + 1)
        ' The width also reserves 24 pixels of padding on top of the spacing.
        Dim 複数窓総幅 = 大Pメインパネル.Width - 窓間余白 * (列数 + 1) - (パディング幅)

        Dim 窓一個高さ As Integer = CInt(Math.Floor(複数窓総高さ / 行数))
        Dim 窓一個幅 As Integer = CInt(Math.Floor(複数窓総幅 / 列数))


        目印 = "数値計算完了"

        Dim カウンター行インデックス As Integer = 0
        ' The column counter starts at 1 and the row at 0, so the first item moves the row to 1.
        Dim カウンター列インデックス As Integer = 1

        For i = 0 To モジュ親父.シリ窓グループ.窓要素リスト.Count - 1
            Dim 仮要素窓 As 要素窓 = モジュ親父.シリ窓グループ.窓要素リスト(i)

            Dim 仮コン窓 As コントラベル窓 = 小窓コンid指定(仮要素窓.id)


            ' With 3 columns, the 4th item finds the column reset to 1, moves to row 2, and gets
            ' Top = 1 × height + 2 × spacing.
            If カウンター列インデックス = 1 Then カウンター行インデックス += 1

            仮コン窓.Top = (カウンター行インデックス - 1) * 窓一個高さ + カウンター行インデックス * 窓間余白
            仮コン窓.Left = (カウンター列インデックス - 1) * 窓一個幅 + カウンター列インデックス * 窓間余白
            仮コン窓.Width = 窓一個幅
            仮コン窓.Height = 窓一個高さ


            仮コン窓.画面リサイズ()

            カウンター列インデックス += 1

            ' Panels in the last row get the normal cursor on their bottom margin.
            If カウンター行インデックス = 行数 Then
                仮コン窓.L余白下.Cursor = モジュカーソル普通
            End If

            If カウンター列インデックス > 列数 Then
                カウンター列インデックス = 1
            End If
        Next
        目印 = "小窓の並べ替え完了"


        'コピペ窓
        If コピペビューリスト.Count > 0 Then
            If Sコンテナ上下.Panel2Collapsed = False Then


                ' A 幅倍 of 0 counts as 1, and -1 counts as 0 (hidden), so hidden views take no
                ' share of the width.
                Dim 幅倍率合計 As Integer = 0
                For Each コンビュー As コンリスト窓 In コピペビューリスト
                    Dim 仮コピペグループ As コピペ要素グループクラス = DirectCast(コンビュー.Tag, コピペ要素グループクラス)
                    Dim 幅倍率 As Integer = 仮コピペグループ.幅倍
                    If 幅倍率 = 0 Then 幅倍率 = 1
                    If 幅倍率 = -1 Then 幅倍率 = 0
                    幅倍率合計 += 幅倍率
                Next

                Dim コピペ左右余白 As Integer = 1
                Dim コピペ上下余白 As Integer = 1
                Dim コピペ窓高さ As Integer = Pコピペ下.Height
                Dim カウンター横位置 As Integer = 0

                ' Example: width 900 with factors 1, 2 and -1 gives a total of 3 and a base width
                ' of 300 - 1 = 299. The second view is 598 wide at Left 299.
                Dim コピペ窓キホン幅 As Integer = CInt(Math.Round(Pコピペ下.Width / 幅倍率合計)) - コピペ左右余白

                目印 = "折りたたみの中に入った"
                For インデックス = 0 To コピペビューリスト.Count - 1
                    Dim コンビュー As コンリスト窓 = コピペビューリスト(インデックス)
                    Dim 仮コピペグループ As コピペ要素グループクラス = DirectCast(コンビュー.Tag, コピペ要素グループクラス)
                    Dim 幅倍率 As Integer = 仮コピペグループ.幅倍
                    If 幅倍率 = -1 Then
                        コンビュー.Visible = False
                    Else
                        If 幅倍率 = 0 Then 幅倍率 = 1

                        Dim コピペ窓実幅 As Integer = 幅倍率 * コピペ窓キホン幅
                        目印 = "折りたたみの中に入った" & インデックス.ToString & "個目でエラー"

                        コンビュー.Top = 0
                        コンビュー.Left = カウンター横位置
                        コンビュー.Width = コピペ窓実幅
                        コンビュー.Height = コピペ窓高さ

                        カウンター横位置 += コピペ窓実幅
                    End If

                    コンビュー.画面リサイズ(コピペ窓キホン幅)
                Next


            End If
        End If
        目印 = "折りたたみを抜けた"

    End Sub


    Friend Sub コマンドウインドウ判定後オンオフ()

        ' Acts as a toggle: it minimizes when a form of this application is active, and otherwise
        ' calls the window up.
        If Form.ActiveForm IsNot Nothing Then
            コマンド最小化()
        Else
            コマンド呼出()
        End If

    End Sub

    ''' <summary>
    ''' Layout is redone once, after the user finishes dragging the frame, not on every intermediate
    ''' size.
    ''' </summary>
    Private Sub SCATMAIN_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        画面リサイズ()
    End Sub


End Class
