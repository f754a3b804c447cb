Imports System.Web
Imports System.Threading
Imports System.Windows.Forms
Imports System.ComponentModel
Partial Public Class SCATMAIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 今動作中のアプリのスクリーンショット処理と最小化したメインウインドウの復帰
    ''' </summary>
    Sub コマンドスクショアクティブ()
        コマンド最小化()
        ' Wait half a second after minimizing so that, when the keystroke is sent, this form is no
        ' longer the active window and another application's window receives the capture.
        Thread.Sleep(500)
        ' "%{PRTSC}" is Alt+PrintScreen, which Windows handles by copying only the active window
        ' to the clipboard; SendWait blocks until the keystroke has been processed.
        SendKeys.SendWait("%{PRTSC}")
        ' Let pending window messages run so the clipboard has been filled before it is read
        ' below.
        Application.DoEvents()
        ' If the clipboard returns no data object, the method ends without showing any message.
        Dim li_Data As IDataObject = Clipboard.GetDataObject()
        If Not li_Data Is Nothing Then
            ' GetData returns Object and relies on an implicit conversion to Image; it yields
            ' Nothing when the clipboard holds no bitmap, which selects the failure message.
            Dim li_Bitmap As Image = li_Data.GetData(DataFormats.Bitmap)
            If Not li_Bitmap Is Nothing Then
                自動的に閉じるメッセージ("アクティブウインドウをスクリーンショットしました", 1)
            Else
                自動的に閉じるメッセージ("失敗しました", 3)
            End If
        End If
    End Sub


#Region "コピペパネルコンテキストメニュー"
    ''' <summary>
    ''' Context menu entry that takes a screenshot of whichever window is active once this form has
    ''' been minimized.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        コマンドスクショアクティブ()
    End Sub
    Private Sub コピペ文字列を追加するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピペ文字列を追加するToolStripMenuItem.Click
        ' カレントID is set in this file by TVメルアド_ItemDrag (which stores -1 for an unrecognised tag)
        ' and by ToolStripButton10_Click_2. A value of zero or below is treated as "no selection"
        ' and the command is skipped, as in every handler below that has the same guard.
        If カレントID <= 0 Then Exit Sub
        コマンドメルアド追加グループID指定(カレントID)
    End Sub

    ''' <summary>
    ''' Calls the same bulk-registration routine as ToolStripMenuItem14_Click; the two menus differ
    ''' only in passing True here and False there.
    ''' </summary>
    Private Sub コピペ文字列を一括追加ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピペ文字列を一括追加ToolStripMenuItem.Click
        呼出コマンドコピペラベル一括登録(True)
    End Sub

    Private Sub グル０プの一括追加ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles グル０プの一括追加ToolStripMenuItem.Click
        呼出コマンドメルアドグループ一括登録()
    End Sub

    ''' <summary>
    ''' Opens the shell:recent folder through the shared command-line launcher.
    ''' </summary>
    Private Sub ToolStripButton12_Click_1(sender As Object, e As EventArgs) Handles TB中級5履歴.Click
        コマンドライン実行("shell:recent") '参考
    End Sub


    ''' <summary>
    ''' Minimizes the form, then synthesizes Win+Tab with keybd_event. A flag of 0 is a key press
    ''' and &amp;H2 is a key release, so the sequence is press Win, press Tab, release Win, release
    ''' Tab.
    ''' </summary>
    Sub コマンドウインドウ並べ()
        コマンド最小化()
        Try
            keybd_event(Keys.LWin, 0, 0, 0)
            keybd_event(Keys.Tab, 0, 0, 0)
            keybd_event(Keys.LWin, 0, &H2, 0)
            keybd_event(Keys.Tab, 0, &H2, 0)
        Catch ex As Exception
            ' If an exception occurs after a key-down has been sent, both keys are released again
            ' so the Windows key is not left logically held down. Any error during this release is
            ' ignored.
            Try
                keybd_event(Keys.LWin, 0, &H2, 0)
                keybd_event(Keys.Tab, 0, &H2, 0)
            Catch ex_1 As Exception

            End Try
            ' The failure message appears only on the exception path.
            MsgBox("失敗しました")
        End Try
    End Sub

    ''' <summary>
    ''' Adds a copy-paste panel for the group currently identified by カレントID.
    ''' </summary>
    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles コピペパネル追加enuItem19.Click
        If カレントID <= 0 Then Exit Sub
        コマンドコピペパネル追加指定ID(カレントID)
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem20 and ToolStripMenuItem29 make this identical call to change the theme of
    ''' the selected item in コピペグループ.
    ''' </summary>
    Private Sub ToolStripMenuItem25_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        If カレントID <= 0 Then Exit Sub
        コマンドテーマ変更指定ID(カレントID, モジュ親父.コピペグループ)
    End Sub


#End Region

#Region "要素コピペラベルコンテキストメニュー"


    ''' <summary>
    ''' Adds a single string to the group identified by カレントID; the bulk variant is the next
    ''' handler.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        If カレントID <= 0 Then Exit Sub
        コマンド文字列追加グループID指定(カレントID)
    End Sub


    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        呼出コマンドコピペラベル一括登録(False)
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        If カレントID <= 0 Then Exit Sub
        コマンドテーマ変更指定ID(カレントID, モジュ親父.コピペグループ)
    End Sub


    ''' <summary>
    ''' Deletes the group identified by カレントID from the copy-paste root group.
    ''' </summary>
    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        If カレントID <= 0 Then Exit Sub
        コマンドグループ削除指定ID(カレントID, モジュ親父.コピペグループ)
    End Sub

    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click
        If カレントID <= 0 Then Exit Sub
        コマンドラベル編集指定ID(カレントID)
    End Sub

    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        If カレントID <= 0 Then Exit Sub
        コマンドホットボタン登録指定ID(カレントID)
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        If カレントID <= 0 Then Exit Sub
        コマンドテーマ変更指定ID(カレントID, モジュ親父.コピペグループ)
    End Sub

    ''' <summary>
    ''' Removes a label through the routine shared by the copy-paste and address panels, scoped here
    ''' to コピペグループ.
    ''' </summary>
    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem31.Click
        If カレントID <= 0 Then Exit Sub
        ラベル削除せよコピペメルアド共通(カレントID, モジュ親父.コピペグループ)
    End Sub


#End Region

    Private Sub テーマの初期化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles テーマの初期化ToolStripMenuItem.Click
        コマンドテーマ初期化()
    End Sub

    ''' <summary>
    ''' Settings are saved through コマンド勝手に設定保存 before the reset, the same save-then-reset order used
    ''' by the application reset and the shared-settings import.
    ''' </summary>
    Private Sub 設定の初期化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 設定の初期化ToolStripMenuItem.Click
        コマンド勝手に設定保存()
        コマンド設定初期化_デフォルト設定のみ()
    End Sub

    Private Sub アプリの初期化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アプリの初期化ToolStripMenuItem.Click
        ' The reset runs only if the user answers Yes to both prompts; a No at either prompt
        ' leaves everything unchanged.
        If MsgBox("アプリを初期化しますか？", vbYesNo, "確認") = vbYes Then
            If MsgBox("ショートカットもすべて削除されますがよろしいですか？", vbYesNo, "確認") = vbYes Then
                コマンド勝手に設定保存()
                コマンド設定初期化_デフォルト()
            End If
        End If

    End Sub

    Private Sub アドレス帳の初期化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アドレス帳の初期化ToolStripMenuItem.Click
        ' After two confirmations, the whole address root group is replaced with a new empty
        ' instance and the screen is redrawn from it.
        If MsgBox("左パネルのアドレス帳をすべて削除しますか？", vbYesNo, "確認") = vbYes Then
            If MsgBox("復帰できませんがよろしいですか？", vbYesNo, "確認") = vbYes Then
                モジュ親父.メルアドグループ = New コピペ要素グループクラス
                画面リフレッシュ()
            End If
        End If
    End Sub

    Private Sub コピペ文字の初期化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピペ文字の初期化ToolStripMenuItem.Click
        ' Unlike the address book reset, clearing the copy-paste strings asks for only one
        ' confirmation.
        If MsgBox("下パネルのコピペ文字列をすべて削除しますか？", vbYesNo, "確認") = vbYes Then
            モジュ親父.コピペグループ = New コピペ要素グループクラス
            画面リフレッシュ()
        End If
    End Sub

    Private Sub 起動回数リセットToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Resets the launch counter to 1 and writes the setting to disk at once.
        My.Settings.起動回数 = 1
        My.Settings.Save()
    End Sub
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles T下ヘルプ1.Click
        コマンド下ヘルプ表示しない()
    End Sub
    ''' <summary>
    ''' Shows a hint about the bottom toggle, then turns off the 下ヘルプ表示する setting and refreshes the
    ''' buttons. T下ヘルプ1, T下ヘルプ2 and T下ヘルプ3 all lead here.
    ''' </summary>
    Private Sub コマンド下ヘルプ表示しない()
        Dim メッセージ As String = "画面下のオンオフをチェックすれば、" + vbCrLf _
                + "ボタンひとつで「ぱっ」と画面をオンオフできます。" + vbCrLf _
                + vbCrLf _
                + "いつも表示か、オンオフするか、" + vbCrLf _
                + "好みに応じて設定してください"
        自動的に閉じるメッセージ(メッセージ, 5)

        My.Settings.下ヘルプ表示する = False
        画面更新ボタン更新()

    End Sub
    Private Sub ToolStripLabel1_Click_1(sender As Object, e As EventArgs) Handles T下ヘルプ2.Click
        コマンド下ヘルプ表示しない()
    End Sub


    Private Sub ToolStripButton10_Click_1(sender As Object, e As EventArgs) Handles T下ヘルプ3.Click
        コマンド下ヘルプ表示しない()
    End Sub

    ''' <summary>
    ''' Hover colours: on mouse enter each help item turns Cyan. On mouse leave, items 1 and 3 go
    ''' back to Magenta and item 2 to White. The handler names that mention T宣伝 actually handle the
    ''' T下ヘルプ controls listed in their Handles clauses.
    ''' </summary>
    Private Sub T下ヘルプ1_MouseEnter(sender As Object, e As EventArgs) Handles T下ヘルプ1.MouseEnter
        T下ヘルプ1.BackColor = Color.Cyan
    End Sub

    Private Sub T宣伝6_MouseLeave(sender As Object, e As EventArgs) Handles T下ヘルプ1.MouseLeave
        T下ヘルプ1.BackColor = Color.Magenta
    End Sub

    Private Sub T下ヘルプ2_MouseEnter(sender As Object, e As EventArgs) Handles T下ヘルプ2.MouseEnter
        T下ヘルプ2.BackColor = Color.Cyan
    End Sub

    Private Sub T宣伝4_MouseLeave(sender As Object, e As EventArgs) Handles T下ヘルプ2.MouseLeave
        T下ヘルプ2.BackColor = Color.White
    End Sub

    Private Sub T下ヘルプ3_MouseEnter(sender As Object, e As EventArgs) Handles T下ヘルプ3.MouseEnter
        T下ヘルプ3.BackColor = Color.Cyan
    End Sub

    Private Sub T宣伝3_MouseLeave(sender As Object, e As EventArgs) Handles T下ヘルプ3.MouseLeave
        T下ヘルプ3.BackColor = Color.Magenta
    End Sub

    ''' <summary>
    ''' Toolbar button that runs the Win+Tab window arrangement.
    ''' </summary>
    Private Sub ToolStripButton6_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        コマンドウインドウ並べ()
    End Sub


    Private Sub ToolStripButton10_Click_2(sender As Object, e As EventArgs)
        カレントID = モジュ親父.コピペグループ.ID
        ' Takes the ID from the root コピペグループ itself rather than from a user selection, so the
        ' string is added at the top level.
        If カレントID <= 0 Then Exit Sub
        コマンド文字列追加グループID指定(カレントID)
    End Sub
    ''' <summary>
    ''' Records the ID of the dragged node's tag before コマンドメルアド文字の並べ替え is called. A group uses its
    ''' ID, a label uses its id, and any other tag uses -1, which the ID guards elsewhere treat as
    ''' no selection.
    ''' </summary>
    Private Sub TVメルアド_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles TVメルアド.ItemDrag
        If TypeOf e.Item.Tag Is コピペ要素グループクラス Then
            Dim 先グループ As コピペ要素グループクラス
            先グループ = e.Item.Tag
            カレントID = 先グループ.ID
        ElseIf TypeOf e.Item.Tag Is 要素コピペラベル Then

            Dim 元要素 As 要素コピペラベル
            元要素 = e.Item.Tag
            カレントID = 元要素.id
        Else
            カレントID = -1
        End If
        コマンドメルアド文字の並べ替え()

    End Sub
    Private Sub アドレスグループを外部ファイルから読み込みToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アドレスグループを外部ファイルから読み込みToolStripMenuItem.Click
        ' 取得グループ番号指定 returning Nothing, for example when カレントID is -1 or names no address group,
        ' is reported to the user instead of being passed to the file command.
        Dim 選択グループ As コピペ要素グループクラス = モジュ親父.メルアドグループ.取得グループ番号指定(カレントID)
        If IsNothing(選択グループ) Then
            自動的に閉じるメッセージ("アドレス帳が見つかりません", 3)
        Else
            ファイルコマンド_読込_ファイル開くアドレス帳(選択グループ)
        End If
    End Sub
    Private Sub アドレスグループを外部ファイルに保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アドレスグループを外部ファイルに保存ToolStripMenuItem.Click
        Dim 選択グループ As コピペ要素グループクラス = モジュ親父.メルアドグループ.取得グループ番号指定(カレントID)
        If IsNothing(選択グループ) Then
            自動的に閉じるメッセージ("アドレス帳が見つかりません", 3)
        Else
            ファイルコマンド_保存_アドレス帳名前をつけて(選択グループ)
        End If
    End Sub

    Private Sub ToolStripMenuItem7_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click

        ' Copy-paste file commands look up カレントID in コピペグループ, whereas the address book commands
        ' search メルアドグループ.
        Dim 選択グループ As コピペ要素グループクラス = モジュ親父.コピペグループ.取得グループ番号指定(カレントID)
        If IsNothing(選択グループ) Then
            自動的に閉じるメッセージ("コピペパネルが見つかりません", 3)
        Else
            ファイルコマンド_読込_ファイル開くコピペ文字(選択グループ)
        End If
    End Sub

    Private Sub ToolStripMenuItem8_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        Dim 選択グループ As コピペ要素グループクラス = モジュ親父.コピペグループ.取得グループ番号指定(カレントID)
        If IsNothing(選択グループ) Then
            自動的に閉じるメッセージ("コピペパネルが見つかりません", 3)
        Else
            ファイルコマンド_保存_コピペ文字名前をつけて(選択グループ)
        End If
    End Sub

#Region "メイン下ボタン"
    Private Sub TSいつも展開_Click(sender As Object, e As EventArgs) Handles TSいつも展開.Click
        コマンドいつも展開切替()
    End Sub
    Sub コマンドいつも展開切替()
        Dim 選択グループ As コピペ要素グループクラス = モジュ親父.メルアドグループ.取得グループ番号指定(カレントID)
        If IsNothing(選択グループ) Then
            自動的に閉じるメッセージ("アドレス帳が見つかりません", 3)
        Else
            ' Toggles いつも展開 between 0 and 1; any nonzero value, such as 2, becomes 0.
            If 選択グループ.いつも展開 = 0 Then
                選択グループ.いつも展開 = 1
            Else
                選択グループ.いつも展開 = 0
            End If

        End If
    End Sub
    ''' <summary>
    ''' Despite its address group name, this menu item produces the copy-paste panel text; the item
    ''' ending in 1 produces the address group text.
    ''' </summary>
    Private Sub アドレスグループをテキストで表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アドレスグループをテキストで表示ToolStripMenuItem.Click
        コマンドコピペパネルをテキスト化()
    End Sub

    Private Sub アドレスグループをテキストで表示ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles アドレスグループをテキストで表示ToolStripMenuItem1.Click
        コマンドアドレスグループをテキスト化()
    End Sub
    ''' <summary>
    ''' Both text commands build their text with the group's own 取得TVメルアドのノード以下の全ノードの文字列. They
    ''' differ only in which root group they search and in the not-found message.
    ''' </summary>
    Sub コマンドアドレスグループをテキスト化()
        Dim 選択グループ As コピペ要素グループクラス = モジュ親父.メルアドグループ.取得グループ番号指定(カレントID)
        If IsNothing(選択グループ) Then
            自動的に閉じるメッセージ("アドレス帳が見つかりません", 3)
        Else
            テキストMSGBOX(選択グループ.取得TVメルアドのノード以下の全ノードの文字列())
        End If
    End Sub
    Sub コマンドコピペパネルをテキスト化()
        Dim 選択グループ As コピペ要素グループクラス = モジュ親父.コピペグループ.取得グループ番号指定(カレントID)
        If IsNothing(選択グループ) Then
            自動的に閉じるメッセージ("コピペパネルが見つかりません", 3)
        Else
            テキストMSGBOX(選択グループ.取得TVメルアドのノード以下の全ノードの文字列())
        End If
    End Sub

    Private Sub ホットキーリセットToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホットキーリセットToolStripMenuItem.Click
        ホットキークリア()
        ' Closes the form straight after the hotkeys are cleared.
        Me.Close()
    End Sub
#End Region

#Region "アクセサリメニュー"
    ''' <summary>
    ''' The accessory and app menus only pass a shell: app path or a program name to the
    ''' command-line launcher.
    ''' </summary>
    Private Sub サウンドレコーダーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles サウンドレコーダーToolStripMenuItem.Click
        コマンドライン実行("shell:appsFolder\Microsoft.WindowsSoundRecorder_8wekyb3d8bbwe!App")
    End Sub

    Private Sub 拡大鏡ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 拡大鏡ToolStripMenuItem.Click
        コマンドライン実行("magnify")
    End Sub

    Private Sub ワードパッドToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ワードパッドToolStripMenuItem.Click
        コマンドライン実行("wordpad")
    End Sub

    Private Sub ディスクの管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ディスクの管理ToolStripMenuItem.Click
        コマンドライン実行("diskmgmt.msc")
    End Sub

    Private Sub QuickLaunchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuickLaunchToolStripMenuItem.Click
        コマンドライン実行("shell:Quick Launch")
    End Sub

    Private Sub コンピュータの管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コンピュータの管理ToolStripMenuItem.Click
        コマンドライン実行("compmgmt.msc")
    End Sub
#End Region
#Region "アップデートメニュー"
    Private Sub アラームToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アラームToolStripMenuItem.Click
        コマンドライン実行("shell:AppsFolder\Microsoft.WindowsAlarms_8wekyb3d8bbwe!App")
    End Sub

    Private Sub マップToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles マップToolStripMenuItem.Click
        コマンドライン実行("shell:AppsFolder\Microsoft.WindowsMaps_8wekyb3d8bbwe!App")
    End Sub

    Private Sub フォトToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォトToolStripMenuItem.Click
        コマンドライン実行("shell:AppsFolder\Microsoft.Windows.Photos_8wekyb3d8bbwe!App")
    End Sub

#End Region
#Region "ネットメニュー"

    Private Sub 並べ替えToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 並べ替えToolStripMenuItem.Click
        ' The menu name and the search phrase do not match; the code searches only for this fixed
        ' phrase.
        Dim 検索語句 As String = "PDF 編集ソフト　CubePDF Utility　無料ダウンロード"
        ' Trims the phrase, URL-encodes it (spaces become "+"), appends it to the search query and
        ' opens the result through Process.Start with the default handler.
        Process.Start("https://www.google.co.jp/search?q=" + HttpUtility.UrlEncode("" + 検索語句.Trim))
    End Sub

    Private Sub PDF結合ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PDF結合ToolStripMenuItem.Click
        Dim 検索語句 As String = "PDF 結合ソフト CubePDF page 無料ダウンロード"
        Process.Start("https://www.google.co.jp/search?q=" + HttpUtility.UrlEncode("" + 検索語句.Trim))
    End Sub

    Private Sub 画像編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 画像編集ToolStripMenuItem.Click
        Dim 検索語句 As String = "工事写真エクスプローラ"
        Process.Start("https://www.google.co.jp/search?q=" + HttpUtility.UrlEncode("" + 検索語句.Trim))
    End Sub
#End Region

    ''' <summary>
    ''' Any mouse button pressed on the title label opens the call-key command.
    ''' </summary>
    Private Sub Lタイトル1_MouseDown(sender As Object, e As MouseEventArgs) Handles Lタイトル1.MouseDown
        呼び出しコマンドCMS呼び出しキー()
    End Sub

    Private Sub TSM呼び出しキー_Click(sender As Object, e As EventArgs) Handles TSM呼び出しキー.Click
        ' Registers a new hotkey only after the user confirms; the arguments are passed unchanged
        ' to the shared registration routine.
        If MsgBox("アプリを「ぱっ」と呼び出すために" + vbCrLf _
                      + "新しいホットキーを登録しますか？", vbYesNo, "確認") = vbYes Then
            宣言コマンドホットボタン登録共通("502", 100, True)
        End If

    End Sub

    Private Sub ユーザー名を更新するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ユーザー名を更新するToolStripMenuItem.Click
        コマンドユーザー名パス更新()
    End Sub

    Public Sub 呼び出しコマンド共有パネル()
        Dim パネル As New 共有登録パネル
        パネル.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so 決定しました and 変換する are read only after the
        ' user has finished with it. A cancelled dialog changes nothing.
        If パネル.決定しました = False Then Exit Sub
        コマンド勝手に設定保存()
        Dim 共有パス As String = My.Settings.共有ファイルパス
        ' If the shared file is missing, a message is shown and the method stops before anything
        ' is copied or reloaded.
        If 判定存在ファイル(共有パス) = False Then
            自動的に閉じるメッセージ("共有する設定ファイルが見つかりませんでした" + vbCrLf _
                       + "処理を中断します", 5)
        Else
            '宣言、ローカルの設定を一旦共有設定でデフォルト.xmlに上書きコピー
            Dim 保存先パス As String = モジュ設定保存先パス
            Try
                ' The True argument overwrites any existing file at the local settings path with
                ' the shared file.
                My.Computer.FileSystem.CopyFile(共有パス, 保存先パス, True)
            Catch ex As Exception
                自動的に閉じるメッセージ("共有する設定ファイルのコピーに失敗しました" + vbCrLf _
                       + "アプリを一旦終了します", 5)
                ' On a failed copy, this waits 6 seconds on the UI thread and returns without
                ' reloading settings or closing the form.
                System.Threading.Thread.Sleep(6000)
                Exit Sub
            End Try
            '宣言、デフォルト.xmlを再ロードしてローカル情報に反映
            設定読込_デフォルト()

            If パネル.変換する Then
                ' The previous user name needs at least two characters. For "ab", the fragment
                ' "C:\Users\ab\" is replaced by the current profile folder plus "\". The trailing
                ' backslash keeps "C:\Users\abc\" from matching.
                If My.Settings.変換前のユーザー名.Length > 1 Then
                    If My.Settings.変換前のユーザー名 <> "" Then
                        Dim 変換前パス断片 As String = "C:\Users\" + My.Settings.変換前のユーザー名 + "\"
                        Dim 変換後パス断片 As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + "\"
                        ' パス一括置換 returns the number of replaced paths, which selects between the
                        ' count message and the nothing-updated message.
                        Dim 変換数 As Integer = モジュ親父.シリ窓グループ.パス一括置換(変換前パス断片, 変換後パス断片)
                        If 変換数 > 0 Then
                            自動的に閉じるメッセージ(変換前パス断片 + vbCrLf & 変換数 & "個のパスを更新しました", 3)
                        Else
                            自動的に閉じるメッセージ(変換前パス断片 + vbCrLf + "更新するパスがありませんでした", 3)
                        End If

                        System.Threading.Thread.Sleep(3000)
                    End If
                Else
                    自動的に閉じるメッセージ("指定のユーザー名が短すぎます、2文字以上必要です", 3)
                    System.Threading.Thread.Sleep(3000)
                End If

            End If

            自動的に閉じるメッセージ("共有する設定ファイルを更新しました" + vbCrLf _
                       + "アプリを一旦終了します", 3)
            System.Threading.Thread.Sleep(3000)
            ' The form closes only after a successful copy and reload, as the preceding message
            ' announces.
            Me.Close()
        End If
    End Sub

    Private Sub アプリ情報の保存先を変更ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アプリ情報の保存先を変更ToolStripMenuItem.Click
        呼び出しコマンド共有パネル()
    End Sub

#Region "アプリ情報！"

    Private Sub リンク切れ削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles リンク切れ削除ToolStripMenuItem.Click
        コマンドリンク切れ削除()
    End Sub

    ''' <summary>
    ''' Makes a first pass over every link in every window element to count the links whose target
    ''' path 判定存在 reports as negative. The count then decides how the links are shown, and the user
    ''' confirms before deletion.
    ''' </summary>
    Friend Sub コマンドリンク切れ削除()
        Dim ID窓リスト As New List(Of Integer)
        Dim Path窓リスト As New List(Of String)
        For i As Integer = 0 To モジュ親父.シリ窓グループ.窓要素リスト.Count - 1
            Dim buffer要素窓 As 要素窓 = モジュ親父.シリ窓グループ.窓要素リスト(i)
            If buffer要素窓.要素リンクリスト.Count > 0 Then
                For j As Integer = 0 To buffer要素窓.要素リンクリスト.Count - 1
                    Dim buffer要素リンク As 要素リンク = buffer要素窓.要素リンクリスト(j)

                    ' A negative result from 判定存在 is treated as a broken link; only the collected
                    ' IDs' count is used afterwards.
                    If 判定存在(buffer要素リンク.リンク先パス) < 0 Then
                        ID窓リスト.Add(buffer要素リンク.id)
                    End If
                Next
            End If

        Next
        If ID窓リスト.Count > 0 Then
            ' With fewer than 15 broken links, for example 3, their display names are listed; with
            ' 15 or more, for example 20, only "20個のリンク切れがありました" is shown.
            If ID窓リスト.Count < 15 Then
                Dim メッセージ As String = ""
                For i As Integer = 0 To モジュ親父.シリ窓グループ.窓要素リスト.Count - 1
                    Dim buffer要素窓 As 要素窓 = モジュ親父.シリ窓グループ.窓要素リスト(i)
                    If buffer要素窓.要素リンクリスト.Count > 0 Then
                        For j As Integer = 0 To buffer要素窓.要素リンクリスト.Count - 1
                            Dim buffer要素リンク As 要素リンク = buffer要素窓.要素リンクリスト(j)
                            ' The second pass checks every path again, so the listed names reflect
                            ' the file system at the time of this pass.
                            If 判定存在(buffer要素リンク.リンク先パス) < 0 Then
                                メッセージ += vbCrLf + buffer要素リンク.表示あだ名()
                            End If
                        Next
                    End If
                Next
                MsgBox(メッセージ + vbCrLf + "がリンク切れです")
            Else
                MsgBox(ID窓リスト.Count & "個のリンク切れがありました")
            End If

            ' Deletion is done by the group's own リンク切れ削除, not by the IDs collected here, and the
            ' screen is then redrawn.
            If MsgBox("リンク切れを削除してもよろしいですか？", vbYesNo, "確認") = vbYes Then
                モジュ親父.シリ窓グループ.リンク切れ削除()
                画面リフレッシュ()
            End If
        Else
            MsgBox("リンク切れはありませんでした")
        End If
    End Sub
    Private Sub パス存在判定テストToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles パス存在判定テストToolStripMenuItem.Click
        Dim パス As String = InputBox("")
        ' Diagnostic that reports whether the entered path is a file or a folder. Any other result
        ' is further checked as a network path.
        Select Case 判定存在(パス)
            Case e存在.ファイル
                MsgBox("ファイルが存在します")
            Case e存在.あり
                MsgBox("フォルダが存在します")
            Case Else
                If 判定ネットワークパスです(パス) = True Then
                    MsgBox("存在しないをゲット　ネットワークパスです")
                Else
                    MsgBox("存在しないをゲット　ネットワークパスではありません")
                End If
        End Select

    End Sub
    Private Sub キー判定でバッグモード開始ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles キー判定でバッグモード開始ToolStripMenuItem.Click
        モジュデバッグモード = True
        MsgBox("ドラッグドロップのキー判定モード開始")

    End Sub

#End Region

    Private Sub ToolStripButton10_Click_3(sender As Object, e As EventArgs) Handles ToolStripButton10.Click
        ' Both collapsed panels are expanded before the icons are updated and the layout is
        ' recalculated.
        Sコンテナ左右.Panel1Collapsed = False
        Sコンテナ上下.Panel2Collapsed = False
        左パネルアイコン更新()
        下パネルアイコン更新()
        画面リサイズ()
    End Sub

    Private Sub お問い合わせToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles お問い合わせToolStripMenuItem.Click
        ' Opens the inquiry page in the default browser.
        Process.Start("https://support.example/neotoiawase.htm")

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Designer-generated disposal: the components container is disposed only when
            ' disposing is True and it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally so the base form is disposed even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
