Imports System.Runtime.InteropServices
Imports System.Drawing.Text
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class SCATMAIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the registration dialog at the mouse cursor's screen coordinates, then acts on its
    ''' flags. If 決定しました is set, a new label carrying the dialog's body, title and memo is added to
    ''' group 引id. Settings are then saved and both panels rebuilt. Nothing changes if neither flag
    ''' is set.
    ''' </summary>
    Friend Sub コマンド文字列追加グループID指定(ByVal 引id As Integer)
        Dim x, y As Integer
        Dim 位置 As Point = System.Windows.Forms.Cursor.Position
        x = 位置.X
        y = 位置.Y

        Dim p As New コピペ文字列登録パネル("新しいコピペ文字列", "新しいコピペ文字列を入力します", "memo")
        p.Top = y
        p.Left = x
        p.ShowDialog()

        ' 削除します is tested first, so it wins even when 決定しました is also true.
        If p.削除します Then Exit Sub

        If p.決定しました Then
            Dim ラベル As New 要素コピペラベル
            ラベル.ノンシリ更新(モジュ親父.コピペグループ)
            ラベル.セット文字列(p.決定本文)
            ラベル.タイトル = p.決定タイトル
            ラベル.メモ = p.決定メモ
            モジュ親父.コピペグループ.指定グループにラベル追加(ラベル, 引id)
            設定保存_デフォルト()
            メルアドとコピペパネル更新()
        End If

    End Sub

    ''' <summary>
    ''' Builds a label from the string alone, with no title or memo, and appends it through コピペ追加.
    ''' Only the copy-paste view is refreshed. This method does not call 設定保存_デフォルト, unlike the
    ''' dialog path above.
    ''' </summary>
    Public Sub 呼出コマンド新コピペ文字列投入(ByVal 引文字列 As String)

        Dim ラベル As New 要素コピペラベル
        ラベル.ノンシリ更新(モジュ親父.コピペグループ)
        ラベル.セット文字列(引文字列)
        モジュ親父.コピペグループ.コピペ追加(ラベル)
        画面リフレッシュコピペのみ()

    End Sub

    ''' <summary>
    ''' The drop formats are tried in a fixed order: file list, then text, then a URL. The first
    ''' format present decides the string, and that string goes to 呼出コマンド新コピペ文字列投入.
    ''' </summary>
    Private Sub Lコピペドロップ_DragDrop(sender As Object, e As DragEventArgs)

        Dim 文字列 As String = ""

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Console.WriteLine("ファイルドロップ")

            Dim fileNames() As String =
        CType(e.Data.GetData(
        DataFormats.FileDrop), String())
            ' Only a single dropped file is accepted, and its path, not its contents, becomes the
            ' string. Dropping two or more files adds nothing.
            If fileNames.Length <> 1 Then Exit Sub
            文字列 = fileNames(0)
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            Console.WriteLine("テキストドロップ")
            文字列 = CStr(e.Data.GetData(GetType(String)))
        ElseIf e.Data.GetDataPresent("UniformResourceLocator") Then
            ' URL data arrives as a stream. It is decoded with the system default encoding, and
            ' trailing NUL characters are trimmed so they do not end up in the label.
            Console.WriteLine("アドレスドロップ")
            文字列 =
        New IO.StreamReader(CType(e.Data.GetData(
        "UniformResourceLocator"), IO.Stream), System.Text.Encoding.Default).ReadToEnd().TrimEnd(ChrW(0))
        Else
            Exit Sub
        End If


        呼出コマンド新コピペ文字列投入(文字列)
    End Sub

    ''' <summary>
    ''' Sets the cursor effect while dragging: Copy for file and text formats, Link for a URL, None
    ''' otherwise.
    ''' </summary>
    Private Sub Lコピペドロップ_DragEnter(sender As Object, e As DragEventArgs)

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.UnicodeText) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.OemText) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("UniformResourceLocator") Then
            e.Effect = DragDropEffects.Link
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Shared by the copy-paste and mail-address groups: the label is removed from whichever group
    ''' is passed, then the whole screen is redrawn.
    ''' </summary>
    Public Sub ラベル削除せよコピペメルアド共通(ByVal id As Integer, ByVal 引グループ As コピペ要素グループクラス)

        引グループ.指定IDラベル削除(id)
        画面リフレッシュ()

    End Sub

    Public Sub コピペラベル更新せよ()

        画面リフレッシュ()

    End Sub

    ''' <summary>
    ''' The group is only touched when the dialog reports 決定しました. A clear asks for confirmation: Yes
    ''' resets every theme through テーマ全部初期化. No still sets both of this group's colors to
    ''' Transparent.
    ''' </summary>
    Public Sub 呼出コマンドコピペ枠テーマ設定(ByVal 引グループ As コピペ要素グループクラス)

        Dim p As New テーマ選択パネル

        p.ShowDialog()

        If p.決定しました Then

            If p.クリアしました Then

                If MsgBox("テーマをすべて初期化しますか？",
                      MsgBoxStyle.YesNo,
                      "確認") = MsgBoxResult.Yes Then
                    引グループ.テーマ全部初期化()
                Else
                    引グループ.濃色 = Color.Transparent
                    引グループ.薄色 = Color.Transparent

                End If

            Else

                ' A Transparent choice leaves the current color as it is. For example, a dialog
                ' returning a dark color and a Transparent light color changes only 濃色.
                If p.決定濃色 <> Color.Transparent Then 引グループ.濃色 = p.決定濃色
                If p.決定薄色 <> Color.Transparent Then 引グループ.薄色 = p.決定薄色


            End If

            画面リフレッシュ()

        End If

    End Sub

    ''' <summary>
    ''' Registers one label per line of pasted text into the group at カレントID, in the mail-address
    ''' group or the copy-paste group depending on the flag. Nothing is registered if the text is
    ''' empty after trimming or if that group is not found.
    ''' </summary>
    Public Sub 呼出コマンドコピペラベル一括登録(ByVal メルアドです As Boolean)

        Dim p As New コピペ文字列一括登録フォーム

        p.ShowDialog()

        If p.決定しました Then

            If p.決定本文 = "" Then Exit Sub

            Dim st As String = p.決定本文

            st = st.Trim

            st = 標準.取得文字列改行統一(st)
            If st = "" Then Exit Sub
            If st.Length = 0 Then Exit Sub

            Dim kaigyou As String = vbCrLf
            Dim kaigyoukugiri() As String
            ' The split runs on vbCrLf after the newline normalization. A text of "a", an empty
            ' line and "b" gives three parts, and two labels are made.
            kaigyoukugiri = Split(st, kaigyou)

            If kaigyoukugiri.Length = 0 Then Exit Sub

            Dim グループ As コピペ要素グループクラス

            If メルアドです Then
                グループ = モジュ親父.メルアドグループ.取得グループ番号指定(カレントID)
            Else
                グループ = モジュ親父.コピペグループ.取得グループ番号指定(カレントID)
            End If


            If IsNothing(グループ) Then Exit Sub

            ' Empty parts are skipped, but lines are not trimmed one by one. A middle line of
            ' spaces is registered as it is; only the outer whitespace of the whole text was
            ' removed.
            For Each 行 As String In kaigyoukugiri
                If 行 <> "" Then

                    グループ.新規登録(行)

                End If
            Next
            画面リフレッシュ()

        End If

    End Sub

    Private Sub デスクトップに書き出しToolStripMenuItem_Click(sender As Object, e As EventArgs)
        モジュ親父.デスクトップ更新()

    End Sub

    Private Sub Chデスクリンク_MouseDown(sender As Object, e As MouseEventArgs) Handles Chデスクリンク.MouseDown
        オンオフコマンドデスクリンク()
    End Sub

    ''' <summary>
    ''' Uses the mail-address group's ID as the current group; a zero or negative ID stops before
    ''' the add command.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        カレントID = モジュ親父.メルアドグループ.ID
        If カレントID <= 0 Then Exit Sub
        コマンドメルアド追加グループID指定(カレントID)

    End Sub

    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs)

        コマンドパネル追加()

    End Sub


    ''' <summary>
    ''' Adds one row of panels through シリ窓グループ and redraws the screen before the message, so the new
    ''' row already exists when the user scrolls.
    ''' </summary>
    Public Sub コマンドパネル追加()
        モジュ親父.シリ窓グループ.コマンド窓追加ボタン()

        画面リフレッシュ()
        MsgBox("１段分パネルを追加しました。" & vbCrLf & "画面を下にスクロールしてください" & vbCrLf & vbCrLf & "パネルの表示数を変更すれば全てのパネルを表示できます。")

    End Sub

    Private Sub パネルの追加ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        コマンドパネル追加()


    End Sub

    ''' <summary>
    ''' Writes an automatic backup named from the current date-time digits into a バックアップ folder
    ''' under the app's documents folder. If a file with that exact name exists, the call returns
    ''' without writing, so calls that produce the same timestamp string leave one file.
    ''' </summary>
    Public Sub コマンド勝手に設定保存()
        Dim 日付ファイル名 As String = 標準.今の日時_数字 & "_SCUT設定のバックアップ保存" & 拡張子_パネル
        Dim FSO作成 = New FSOクラス
        Dim フォルダ名 As String = 標準.文字列パス円付(パス_フォルダ_マイドキュ内アプリ) & "バックアップ"
        Dim 出力ファイルフルパス文字 = System.IO.Path.Combine(フォルダ名, 日付ファイル名)

        If IO.File.Exists(出力ファイルフルパス文字) Then Exit Sub
        Dim 成否 As Boolean = FSO作成.ファイル保存_親父(出力ファイルフルパス文字, モジュ親父)

    End Sub
    ''' <summary>
    ''' A common save-as pattern: no name gives a message, and an existing file is refused rather
    ''' than overwritten. Otherwise the links are saved and the result is reported.
    ''' </summary>
    Public Sub ファイルコマンド_保存_リンク名前をつけて()

        Dim FSO保存 = New FSOクラス

        Dim 返り値文字 As String = FSO保存.ファイル保存ダイアログからファイル名取得_リンク用()


        If 返り値文字 = "" Then
            MsgBox("ファイル名が指定されませんでした")
        Else

            If IO.File.Exists(返り値文字) Then
                MsgBox("既に同じ名前のファイルがありますので、他の名前で保存してください。")
            Else
                Dim 成否 As Boolean = FSO保存.ファイル保存_リンク(返り値文字, モジュ親父.シリ窓グループ)
                If 成否 Then
                    MsgBox("リンク先を外部ファイルに保存しました")
                Else
                    MsgBox("ファイルを保存できませんでした")

                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Shares ファイル保存_コピペアドレス共通 with the address-book save below; only the dialog variant and the
    ''' messages differ.
    ''' </summary>
    Public Sub ファイルコマンド_保存_コピペ文字名前をつけて(ByVal 引グループ As コピペ要素グループクラス)

        Dim FSO保存 = New FSOクラス

        Dim 返り値文字 As String = FSO保存.ファイル保存ダイアログからファイル名取得_コピペ用()

        If 返り値文字 = "" Then
            MsgBox("ファイル名が指定されませんでした")
        Else

            If IO.File.Exists(返り値文字) Then
                MsgBox("既に同じ名前のファイルがありますので、他の名前で保存してください。")
            Else
                Dim 成否 As Boolean = FSO保存.ファイル保存_コピペアドレス共通(返り値文字, 引グループ)
                If 成否 Then
                    MsgBox("コピペ文字列を外部ファイルに保存しました")
                Else
                    MsgBox("ファイルを保存できませんでした")
                End If
            End If
        End If
    End Sub
    Public Sub ファイルコマンド_保存_アドレス帳名前をつけて(ByVal 引グループ As コピペ要素グループクラス)

        Dim FSO保存 = New FSOクラス

        Dim 返り値文字 As String = FSO保存.ファイル保存ダイアログからファイル名取得_アドレス用()

        If 返り値文字 = "" Then
            MsgBox("ファイル名が指定されませんでした")
        Else

            If IO.File.Exists(返り値文字) Then
                MsgBox("既に同じ名前のファイルがありますので、他の名前で保存してください。")
            Else
                Dim 成否 As Boolean = FSO保存.ファイル保存_コピペアドレス共通(返り値文字, 引グループ)
                If 成否 Then
                    MsgBox("アドレス帳を外部ファイルに保存しました")
                Else
                    MsgBox("ファイルを保存できませんでした")
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns True only when a file was read and the user chose to add or replace. Declining both
    ''' prompts returns False with nothing changed. A deep copy of the read result is handed over in
    ''' both cases.
    ''' </summary>
    Public Function ファイルコマンド_読込_ファイル開くリンク先() As Boolean

        Dim FSO読込 = New FSOクラス

        Dim 返り値文字 As String = FSO読込.ファイル開くダイアログからファイル名取得_リンク用()

        If 返り値文字 = "" Then Return False

        Dim 読込結果 As New 要素グループ
        Dim 成否 As Boolean = FSO読込.既存ファイル開く_リンク先(返り値文字, 読込結果)

        If 成否 Then

            ' Yes appends; No moves on to a second prompt about replacing the current contents.
            If MsgBox("差し替えではなく、追加しますか？",
                      MsgBoxStyle.YesNo,
                      "確認") = MsgBoxResult.Yes Then
                モジュ親父.読込リンク先追加(読込結果.深コピ)
            Else

                If MsgBox("現在の登録内容をクリアして差し替え表示しますか？",
                          MsgBoxStyle.YesNo,
                          "確認") = MsgBoxResult.Yes Then
                    モジュ親父.読込リンク先差し替え(読込結果.深コピ)
                Else
                    Return False
                End If

            End If

            画面リフレッシュ()
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Always appends into the given group through 読込コピペ文字追加, with no add-or-replace prompt.
    ''' </summary>
    Public Function ファイルコマンド_読込_ファイル開くコピペ文字(ByVal 引挿入先グループ As コピペ要素グループクラス) As Boolean

        Dim FSO読込 = New FSOクラス

        Dim 返り値文字 As String = FSO読込.ファイル開くダイアログからファイル名取得_コピペ用()

        If 返り値文字 = "" Then Return False

        Dim 読込結果 As New コピペ要素グループクラス
        Dim 成否 As Boolean = FSO読込.既存ファイル開く_コピペアドレス共通(返り値文字, 読込結果)

        If 成否 Then
            モジュ親父.読込コピペ文字追加(読込結果.深コピ, 引挿入先グループ)
            画面リフレッシュ()
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The loaded group is added as a child of 引挿入先グループ directly, not through モジュ親父 as the
    ''' copy-paste load does.
    ''' </summary>
    Public Function ファイルコマンド_読込_ファイル開くアドレス帳(ByVal 引挿入先グループ As コピペ要素グループクラス) As Boolean

        Dim FSO読込 = New FSOクラス

        Dim 返り値文字 As String = FSO読込.ファイル開くダイアログからファイル名取得_アドレス用()

        If 返り値文字 = "" Then Return False

        Dim 読込結果 As New コピペ要素グループクラス
        Dim 成否 As Boolean = FSO読込.既存ファイル開く_コピペアドレス共通(返り値文字, 読込結果)

        If 成否 Then
            引挿入先グループ.グループリスト.Add(読込結果.深コピ)
            画面リフレッシュ()
            Return True
        Else
            Return False
        End If

    End Function


    Private Sub リンクをファイルに新規保存ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ファイルコマンド_保存_親父名前をつけて()
    End Sub

    Private Sub ファイルから開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイルから開くToolStripMenuItem.Click

        If ファイルコマンド_読込_ファイル開く親父() Then
            ' On Yes, the settings are saved and the form closes normally. On No, End stops the
            ' process at once, so the loaded data is never saved.
            If MsgBox("アプリ設定を読み込みました。" & vbCrLf &
                      "設定を上書き保存して一旦終了してもよろしいですか ",
                      MsgBoxStyle.YesNo,
                      "確認") = MsgBoxResult.Yes Then

                設定保存_デフォルト()

                マイセッティング保存()


                Me.Close()

            Else
                MsgBox("読込データを破棄して終了します")
                End
            End If
        End If


    End Sub

    ''' <summary>
    ''' 現在フォルダフルパス and 現在ファイル名 are set before saving, so they change even when the save then fails.
    ''' </summary>
    Public Sub ファイルコマンド_保存_親父名前をつけて()

        Dim FSO保存 = New FSOクラス

        Dim 返り値文字 As String = FSO保存.ファイル保存ダイアログからファイル名取得_親父()


        If 返り値文字 = "" Then
            MsgBox("ファイル名が指定されませんでした")
        Else

            If IO.File.Exists(返り値文字) Then
                MsgBox("既に同じ名前のファイルがありますので、他の名前で保存してください。")
            Else
                モジュ親父.現在フォルダフルパス = 標準.文字列フォルダパス取得_ファイルパスから_円有り(返り値文字)
                モジュ親父.現在ファイル名 = 標準.文字列_拡張子有りファイル名(返り値文字)
                Dim 成否 As Boolean = FSO保存.ファイル保存_親父(返り値文字, モジュ親父)
                If 成否 Then
                    MsgBox("設定を外部ファイルに保存しました")
                Else
                    MsgBox("ファイルを保存できませんでした")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A successful load replaces モジュ親父 as a whole with a deep copy of what was read, then the
    ''' screen is redrawn from it.
    ''' </summary>
    Public Function ファイルコマンド_読込_ファイル開く親父() As Boolean

        Dim FSO読込 = New FSOクラス

        Dim 返り値文字 As String = FSO読込.ファイル開くダイアログからファイル名取得_親父()

        If 返り値文字 = "" Then Return False

        Dim 読込結果 As New 要素シリアル
        Dim 成否 As Boolean = FSO読込.既存ファイル開く_親父(返り値文字, 読込結果)

        If 成否 Then
            モジュ親父 = 読込結果.深コピ
            画面リフレッシュ()
            Return True
        Else
            Return False
        End If

    End Function

    Public Sub コマンドテキスト書き出し()

        モジュ親父.テキスト書き出し()

    End Sub


    Private Sub Ch呼出_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch呼出.MouseDown

        コマンド呼出ホットキー切替え()

    End Sub

    ''' <summary>
    ''' Toggles the global hotkey setting after confirmation and saves it at once. Either confirmed
    ''' path then ends the process with End, since the change only applies at the next start.
    ''' Answering No leaves the setting and the check box unchanged.
    ''' </summary>
    Public Sub コマンド呼出ホットキー切替え()

        If My.Settings.判定ショートカット使う = False Then

            If MsgBox("短縮ボタン(グローバルホットキー)を有効にしますか？",
                          MsgBoxStyle.YesNo,
                          "確認") = MsgBoxResult.Yes Then

                My.Settings.判定ショートカット使う = True
                My.Settings.Save()
                Ch呼出.Checked = True
                コマンド呼び出しホットキーセット(1)
                MsgBox("呼び出しホットキーは" & vbCrLf & "ツールバーの「短縮ホットキー」から" & vbCrLf & "好きなボタンを選べます。" & vbCrLf & "お好みに設定してください")
                MsgBox("初期値は「" & ChrW(&H3000) & "Ctrl" & ChrW(&H3000) & "＋" & ChrW(&H3000) & "Q" & ChrW(&H3000) & "」になっています。")
                MsgBox("ホットキーはアプリの再起動後に有効になります" & vbCrLf & "いったんアプリを終了しますので、再起動してください。")
                Me.Close()
                Me.Dispose()
                End
            End If

        Else

            If MsgBox("グローバルホットキーの使用を取りやめますか？" & vbCrLf,
                          MsgBoxStyle.YesNo,
                          "確認") = MsgBoxResult.Yes Then
                My.Settings.判定ショートカット使う = False
                My.Settings.Save()
                Ch呼出.Checked = False
                MsgBox("ホットキーの変更はアプリの再起動後に有効になります" & vbCrLf & "いったん終了しますので、アプリを再起動してください。")
                Me.Close()
                Me.Dispose()
                End
            End If

        End If

    End Sub

    Private Sub アドレス帳を外部ファイルに保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles アドレス帳を外部ファイルに保存ToolStripMenuItem.Click
        ファイルコマンド_保存_アドレス帳名前をつけて(モジュ親父.メルアドグループ)
    End Sub

    Private Sub 文字列を外部ファイルに保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文字列を外部ファイルに保存ToolStripMenuItem.Click
        ファイルコマンド_保存_コピペ文字名前をつけて(モジュ親父.コピペグループ)
    End Sub

    Private Sub リンク先ショートカットに名前をつけて保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles リンク先ショートカットに名前をつけて保存ToolStripMenuItem.Click
        ファイルコマンド_保存_リンク名前をつけて()

    End Sub

    Private Sub ファイルからリンク先ショートカットを読み込みToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイルからリンク先ショートカットを読み込みToolStripMenuItem.Click
        ファイルコマンド_読込_ファイル開くリンク先()
    End Sub

    Private Sub ファイルから文字列を読込ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイルから文字列を読込ToolStripMenuItem.Click
        ファイルコマンド_読込_ファイル開くコピペ文字(モジュ親父.コピペグループ)
    End Sub

    Private Sub ファイルからアドレス帳を読み込みToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイルからアドレス帳を読み込みToolStripMenuItem.Click
        ファイルコマンド_読込_ファイル開くアドレス帳(モジュ親父.メルアドグループ)
    End Sub

    ''' <summary>
    ''' The new width is saved to My.Settings before the redraw, so it survives a restart.
    ''' </summary>
    Public Sub コピペ文字列幅変更(ByVal 引数 As Integer)
        My.Settings.幅文字パネル = 引数
        My.Settings.Save()
        画面リフレッシュ()
    End Sub
    ''' <summary>
    ''' The first argument is ignored. explorer.exe is always started with 文字列 as its argument. A
    ''' failure does not throw; it shows a message in the title bar instead.
    ''' </summary>
    Public Sub コマンドライン実行(ByVal ダミー文字列 As String, ByVal 文字列 As String)
        Try

            自動最小化処理実行()
            System.Diagnostics.Process.Start("explorer.exe", 文字列)
        Catch ex As Exception
            Me.Text = "★★★コマンドの実行に失敗しました。★★★" + 文字列

        End Try

    End Sub
    ''' <summary>
    ''' Passes the string straight to Process.Start. Program names, .cpl files, shell: paths and
    ''' ms-settings: addresses in the menu handlers below all go through here.
    ''' </summary>
    Public Sub コマンドライン実行(ByVal 文字列 As String)

        Try
            自動最小化処理実行()
            System.Diagnostics.Process.Start(文字列)
        Catch ex As Exception
            Me.Text = "★★★コマンドの実行に失敗しました。★★★" + 文字列

        End Try
    End Sub

    Private Sub コマンドプロンプトToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コマンドプロンプトToolStripMenuItem.Click
        コマンドライン実行("cmd")


    End Sub

    Private Sub 最近使ったファイルToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 最近使ったファイルToolStripMenuItem.Click
        コマンドライン実行("shell:recent")
    End Sub

    ''' <summary>
    ''' Entries whose target is a Shell::: string go through the two-argument overload, so
    ''' explorer.exe opens them.
    ''' </summary>
    Private Sub ファイル名を指定して実行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイル名を指定して実行ToolStripMenuItem.Click
        コマンドライン実行("explorer.exe", "Shell:::{2559a1f3-21d7-11d4-bdaf-00c04f60b9f0}")
    End Sub

    Private Sub コントロールパネルToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コントロールパネルToolStripMenuItem.Click
        コマンドライン実行("control")
    End Sub

    Private Sub マウスプリンタToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles マウスプリンタToolStripMenuItem.Click
        コマンドライン実行("main.cpl")
    End Sub

    Private Sub システムのプロパティToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles システムのプロパティToolStripMenuItem.Click
        コマンドライン実行("sysdm.cpl")
    End Sub

    Private Sub スタートメニューToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles スタートメニューToolStripMenuItem.Click
        コマンドライン実行("shell:start menu")
    End Sub

    Private Sub メモ帳ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles メモ帳ToolStripMenuItem.Click
        コマンドライン実行("notepad")
    End Sub

    Private Sub 電卓ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 電卓ToolStripMenuItem.Click
        コマンドライン実行("calc")

    End Sub

    Private Sub パワーポイントToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles パワーポイントToolStripMenuItem.Click
        コマンドライン実行("powerpnt")
    End Sub

    Private Sub ワードToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ワードToolStripMenuItem.Click
        コマンドライン実行("winword")
    End Sub

    Private Sub エクセルToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles エクセルToolStripMenuItem.Click
        コマンドライン実行("excel")
    End Sub

    Private Sub アプリの追加と削除ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles アプリの追加と削除ToolStripMenuItem1.Click
        コマンドライン実行("appwiz.cpl")
    End Sub

    Private Sub ペイントToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ペイントToolStripMenuItem.Click
        コマンドライン実行("mspaint")
    End Sub

    Private Sub タスクマネージャーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles タスクマネージャーToolStripMenuItem.Click
        コマンドライン実行("taskmgr")
    End Sub

    Private Sub デバイスマネージャーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles デバイスマネージャーToolStripMenuItem.Click
        コマンドライン実行("explorer.exe", "Shell:::{74246bfc-4c96-11d0-abef-0020af6b0b7a}")

    End Sub

    Private Sub プリンタToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles プリンタToolStripMenuItem.Click
        コマンドライン実行("explorer.exe", "Shell:::{A8A91A66-3A7D-4424-8D24-04E180695C7A}")

    End Sub

    Private Sub キーボードToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles キーボードToolStripMenuItem.Click
        コマンドライン実行("explorer.exe", "Shell:::{725BE8F7-668E-4C7B-8F90-46BDB0936430}")

    End Sub

    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles D端部ボタン.Click
        コマンドライン実行("explorer.exe", "Shell:::{3080F90D-D7AD-11D9-BD98-0000947B0257}")
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        コマンドライン実行("ms-settings:printers")
    End Sub

    Private Sub 最近使ったフォルダToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 最近使ったフォルダToolStripMenuItem.Click
        コマンドライン実行("explorer.exe", "Shell:::{22877a6d-37a1-461a-91b0-dbda5aaebc99}")
    End Sub

    Private Sub スタートアップToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles スタートアップToolStripMenuItem.Click
        コマンドライン実行("shell:Startup")
    End Sub

    Private Sub マルチ画面の設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles マルチ画面の設定ToolStripMenuItem.Click
        コマンドライン実行("ms-settings:display")
    End Sub

    Private Sub インターネットオプションToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles インターネットオプションToolStripMenuItem.Click
        コマンドライン実行("inetcpl.cpl")
    End Sub

    Private Sub WifiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WifiToolStripMenuItem.Click
        コマンドライン実行("ms-settings:network-wifisettings")
    End Sub

    Private Sub フォルダオプションToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォルダオプションToolStripMenuItem.Click
        コマンドライン実行("explorer.exe", "Shell:::{6DFD7C5C-2451-11d3-A299-00C04F8EF6AF}")
    End Sub

    Private Sub ペンとタッチToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ペンとタッチToolStripMenuItem.Click
        コマンドライン実行("ms-settings:pen")
    End Sub

    Private Sub スクリーンセーバーToolStripMenuItem_Click(sender As Object, e As EventArgs)

        コマンドライン実行("desk.cpl,,1")

    End Sub

    Private Sub 電源とスリープToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 電源とスリープToolStripMenuItem1.Click
        コマンドライン実行("ms-settings:powersleep")

    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        コマンドライン実行("ms-settings:devices-touchpad")
    End Sub

    Private Sub BluetoothToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BluetoothToolStripMenuItem.Click
        コマンドライン実行("ms-settings:bluetooth")

    End Sub

    Private Sub アプリの追加と削除ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles アプリの追加と削除ToolStripMenuItem2.Click
        コマンドライン実行("appwiz.cpl")
    End Sub

    ''' <summary>
    ''' Negative 幅倍 values on the two top-level groups are raised to 0 before their ノンシリ更新. Then the
    ''' mail-address tree and the lower copy-paste panel are rebuilt from scratch and the layout is
    ''' resized.
    ''' </summary>
    Friend Sub メルアドとコピペパネル更新()

        If モジュ親父.コピペグループ.幅倍 < 0 Then モジュ親父.コピペグループ.幅倍 = 0
        モジュ親父.コピペグループ.ノンシリ更新(Nothing)
        If モジュ親父.メルアドグループ.幅倍 < 0 Then モジュ親父.メルアドグループ.幅倍 = 0
        モジュ親父.メルアドグループ.ノンシリ更新(Nothing)

        TVメルアド.Nodes.Clear()
        Dim ルート As New TreeNode("メルアドグループ", 0, 0)
        ルート.Tag = モジュ親父.メルアドグループ
        ' The tree's top-level nodes are the direct child groups and labels of メルアドグループ; the group
        ' itself gets no node.
        TVメルアド表示更新(モジュ親父.メルアドグループ, TVメルアド.Nodes)

        ' The old views are disposed, not only removed, so their window handles are freed.
        For Each 古いビュー As コンリスト窓 In コピペビューリスト
            古いビュー.Dispose()
        Next
        コピペビューリスト = New List(Of コンリスト窓)
        ' Clearing the panel after the views were disposed leaves no stale controls when
        ' 下コピペパネル表示更新 adds the new ones.
        Pコピペ下.Controls.Clear()
        下コピペパネル表示更新(モジュ親父.コピペグループ, Pコピペ下)

        画面リサイズ()

    End Sub

    ''' <summary>
    ''' Walks the group tree depth-first. At each level, child groups are added first, each followed
    ''' by its own subtree, and the level's labels come after all of them. Each node's Tag holds its
    ''' group or label.
    ''' </summary>
    Friend Sub TVメルアド表示更新(ByVal 引グループ As コピペ要素グループクラス, ByVal 引ノード As TreeNodeCollection)

        Dim 子グループ As コピペ要素グループクラス
        Dim アイコン As Integer
        Dim ノード As TreeNode

        If Not IsNothing(引グループ.グループリスト) Then
            For Each 子グループ In 引グループ.グループリスト
                ' A 幅倍 of -1 selects image 2 for the group node; any other value selects image 0.
                ' Labels use image 1.
                If 子グループ.幅倍 = -1 Then
                    アイコン = 2
                Else
                    アイコン = 0
                End If
                ノード = New TreeNode(子グループ.グループ名, アイコン, アイコン)
                ノード.Tag = 子グループ
                ' Colors are applied to a group node only when its 濃色 is not Transparent.
                If 子グループ.濃色 <> Color.Transparent Then
                    ノード.BackColor = 子グループ.こい
                    ノード.ForeColor = 子グループ.うす
                End If
                引ノード.Add(ノード)
                TVメルアド表示更新(子グループ, ノード.Nodes)
                ' Expansion happens after the recursive call, so the node already holds its
                ' children when it is opened.
                If 子グループ.いつも展開 <> 0 Then ノード.Expand()
            Next
        End If

        For Each ラベル As 要素コピペラベル In 引グループ.ラベルリスト
            Dim 葉 As New TreeNode(ラベル.タイトル, 1, 1)
            葉.Tag = ラベル
            If ラベル.濃色 <> Color.Transparent Then
                葉.BackColor = ラベル.こい
                葉.ForeColor = ラベル.うす
            End If
            ' With a hotkey string present, it heads the tooltip on its own line. Hotkey "Ctrl+1",
            ' title "A", answer "B" and an empty memo give "Ctrl+1", "■A", "■B" and an empty last
            ' line.
            If ラベル.ホットキー文字列 <> "" Then
                葉.ToolTipText = ラベル.ホットキー文字列 & vbCrLf & "■" & ラベル.タイトル & vbCrLf & "■" & ラベル.回答文字列 & vbCrLf & ラベル.メモ
            Else
                葉.ToolTipText = "■" & ラベル.タイトル & vbCrLf & "■" & ラベル.回答文字列 & vbCrLf & ラベル.メモ
            End If
            葉.ContextMenuStrip = CMSメルアドノード
            引ノード.Add(葉)
        Next

    End Sub

End Class
