' Routes the main form's keyboard input and toolbar clicks to actions. Hotkey messages reaching
' WndProc and key presses reaching the KeyDown handler become an ID string, which グロ実行 or キー実行
' maps either to a fixed command or to an entry found by number in the シリ窓, コピペ and メルアド groups of
' モジュ親父, then opens a path or copies text to the clipboard. Path opening goes through パスを開く, which
' checks that the path exists and applies auto-minimize before starting the process. Most other
' handlers flip or set My.Settings values, save them and redraw the form, and the closing handler
' unregisters every hotkey whose registration flag is set.
Option Strict On
Imports System.ComponentModel


Partial Public Class SCATMAIN
    Inherits Form

    ''' <summary>
    ''' Intercepts window messages before the base form sees them. A message with code &amp;H312
    ''' whose LParam equals the LParam of a registered HotKey is consumed here and dispatched to
    ''' グロ実行. Every other message, including &amp;H312 with no matching key, falls through to
    ''' MyBase.WndProc.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)

        ' チェックグロボタンリスト and チェックグロ文字列リスト are parallel lists: index i of one pairs with index i of
        ' the other, so the string list must hold at least as many items as the button list or the
        ' indexer throws.
        If チェックグロボタンリスト.Count > 0 Then
            For i As Integer = 0 To (チェックグロボタンリスト.Count - 1)

                Dim 登録キー As HotKey = チェックグロボタンリスト(i)
                Dim 識別文字列 As String = チェックグロ文字列リスト(i)
                ' Slots holding Nothing are skipped, so a list may keep empty positions without
                ' breaking the pairing by index.
                If Not IsNothing(登録キー) Then
                    If m.Msg = &H312 Then
                        If m.LParam = 登録キー.LParam Then
                            グロ実行(識別文字列)
                            ' Returning without calling MyBase.WndProc means the first matching
                            ' key wins and the message is not processed further.
                            Return
                        End If
                    End If
                End If
            Next
        End If


        ' Same matching for the second pair of lists. A match here also dispatches through グロ実行,
        ' with the ID taken from チェックグコ文字列リスト.
        If チェックグコボタンリスト.Count > 0 Then
            For i As Integer = 0 To (チェックグコボタンリスト.Count - 1)

                Dim 登録キー As HotKey = チェックグコボタンリスト(i)
                Dim 識別文字列 As String = チェックグコ文字列リスト(i)
                If Not IsNothing(登録キー) Then
                    If m.Msg = &H312 Then
                        If m.LParam = 登録キー.LParam Then

                            グロ実行(識別文字列)
                            Return
                        End If
                    End If
                End If
            Next
        End If

        ' Same matching for the third pair of lists, again dispatching through グロ実行.
        If チェックグシボタンリスト.Count > 0 Then
            For i As Integer = 0 To (チェックグシボタンリスト.Count - 1)

                Dim 登録キー As HotKey = チェックグシボタンリスト(i)
                Dim 識別文字列 As String = チェックグシ文字列リスト(i)
                If Not IsNothing(登録キー) Then
                    If m.Msg = &H312 Then
                        If m.LParam = 登録キー.LParam Then
                            グロ実行(識別文字列)
                            Return
                        End If
                    End If
                End If
            Next
        End If

        ' Reached only when no list produced a match.
        MyBase.WndProc(m)

    End Sub
    ''' <summary>
    ''' Runs the action bound to a form-level key ID. Fixed codes return straight from the Select
    ''' Case. Any other non-empty ID is parsed as a number and looked up in the groups. The two drag
    ''' item IDs are reset to -1 only on that second path, not after a fixed code.
    ''' </summary>
    Friend Sub キー実行(ByVal 識別文字列 As String)

        ' Because these cases are checked first, IDs "100", "200", "300", "501", "502" and "503"
        ' never reach the group lookups, even if a group entry carries one of those numbers.
        Select Case 識別文字列
            Case "100"
                パスを開く(モジュ_パスダウンロード)
                Return
            Case "200"
                コマンド今日の保存先を開く＿なければ生成()
                Return
            Case "300"
                ' With no scanner path stored, the user gets a prompt and nothing is opened.
                If My.Settings.パススキャン１ = "" Then
                    MsgBox("スキャナーを登録してください")
                    Return
                End If

                パスを開く(My.Settings.パススキャン１)
                Return
            Case "501"
                コマンド日付文字列クリック()
                Return

            Case "502"
                コマンドウインドウ判定後オンオフ()
                Return
            Case "503"
                コマンドいますぐスキャン(0)
                Return
        End Select


        ' An empty ID, which the KeyDown handler never passes on, skips the lookups and only
        ' resets the drag IDs.
        If 識別文字列 <> "" Then
            Try
                ' CLng normalizes the text before the lookup. For example, "012" becomes 12 and is
                ' looked up as "12". Zero and negative values skip every lookup. Text that CLng
                ' cannot convert throws and lands in the Catch.
                Dim 識別番号 As Long = CLng(識別文字列)
                If 識別番号 > 0 Then

                    Dim 取得文字列 As String = ""


                    取得文字列 = モジュ親父.シリ窓グループ.取得文字列識別番号からキー(CStr(識別番号))
                    ' Lookup order is シリ窓 first (opened as a path), then コピペ, then メルアド (both
                    ' copied to the clipboard). The first non-empty result wins, and an ID found
                    ' in none of them does nothing.
                    If 取得文字列 <> "" Then
                        パスを開く(取得文字列)
                    Else

                        取得文字列 = モジュ親父.コピペグループ.取得文字列識別番号からキー(CStr(識別番号))
                        If 取得文字列 <> "" Then
                            コマンドクリップにコピー(取得文字列)
                        Else

                            取得文字列 = モジュ親父.メルアドグループ.取得文字列識別番号からキー(CStr(識別番号))
                            If 取得文字列 <> "" Then
                                コマンドクリップにコピー(取得文字列)
                            End If

                        End If

                    End If


                End If
            Catch ex As Exception
                コマンド呼出()
                ' This handler catches any exception raised in the Try, including one thrown by
                ' the lookups or by the actions they start, not only a failed conversion. The
                ' window is restored first so that the message box is seen.
                MsgBox("数値変換エラー")
            End Try

        End If

        モジュドラッグ中のアイテムid = -1
        モジュドラッグされたアイテムid = -1


    End Sub
    ''' <summary>
    ''' Same dispatch as キー実行, but for global hotkeys. It uses the グロ lookups.
    ''' </summary>
    Friend Sub グロ実行(ByVal 識別文字列 As String)

        Select Case 識別文字列
            Case "100"
                パスを開く(モジュ_パスダウンロード)
                Return
            Case "200"
                コマンド今日の保存先を開く＿なければ生成()
                Return
            Case "300"
                If My.Settings.パススキャン１ = "" Then
                    MsgBox("スキャナーを登録してください")
                    Return
                End If
                パスを開く(My.Settings.パススキャン１)
                Return
            Case "501"
                コマンド日付文字列クリック()
                Return

            Case "502"
                コマンドウインドウ判定後オンオフ()
                Return
            Case "503"
                コマンドいますぐスキャン(0)
                Return
        End Select


        If 識別文字列 <> "" Then

            Dim 取得文字列 As String = ""

            Try
                ' Same conversion rules and lookup order as in キー実行. 取得文字列 is declared before the
                ' Try here, but it is not read after the Try.
                Dim 識別番号 As Long = CLng(識別文字列)
                If 識別番号 > 0 Then

                    取得文字列 = モジュ親父.シリ窓グループ.取得文字列識別番号からグロ(CStr(識別番号))
                    If 取得文字列 <> "" Then
                        パスを開く(取得文字列)
                    Else

                        取得文字列 = モジュ親父.コピペグループ.取得文字列識別番号からグロ(CStr(識別番号))
                        If 取得文字列 <> "" Then
                            コマンドクリップにコピー(取得文字列)
                        Else
                            取得文字列 = モジュ親父.メルアドグループ.取得文字列識別番号からグロ(CStr(識別番号))
                            If 取得文字列 <> "" Then
                                コマンドクリップにコピー(取得文字列)
                            End If
                        End If


                    End If


                End If
            Catch ex As Exception
                コマンド呼出()
                MsgBox("数値変換エラー")
            End Try
        End If

        モジュドラッグ中のアイテムid = -1
        モジュドラッグされたアイテムid = -1


    End Sub

    ''' <summary>
    ''' Opens a web address only when the whole string matches the pattern. Anything else shows the
    ''' auto-closing "path not found" message and starts nothing.
    ''' </summary>
    Public Sub パスを開くホームページ(ByVal フルパス As String)

        ' \A and \z anchor the match to the entire string, so leading or trailing spaces, or any
        ' character outside the listed set, make the check fail. An optional "s" may precede the
        ' scheme.
        If System.Text.RegularExpressions.Regex.IsMatch(フルパス, "\As?https?://[-_.!~*'()a-zA-Z0-9;/?:@&=+$,%#]+\z") = True Then
            System.Diagnostics.Process.Start(フルパス)
        Else


            自動的に閉じるメッセージ("パスが見つかりませんでした" & vbCrLf & フルパス, 2)

        End If


    End Sub
    ''' <summary>
    ''' Central path opener used by the hotkey dispatch, the toolbar buttons and the scanner
    ''' command. A missing path brings the window forward and shows a message without minimizing. An
    ''' existing path triggers auto-minimize and is then handed to the shell.
    ''' </summary>
    Public Sub パスを開く(ByVal フルパス As String)

        ' 判定存在 returns a value below zero for a path it cannot find.
        If 標準.判定存在(フルパス) < 0 Then
            コマンド呼出()
            自動的に閉じるメッセージ("パスが見つかりませんでした" & vbCrLf & フルパス, 2)
            Exit Sub
        End If

        自動最小化処理実行()
        ' The path can still fail to start after the existence check, for example with no
        ' associated program. That failure is caught and reported with a slightly longer message
        ' duration argument (3) than the not-found case (2).
        Try


            System.Diagnostics.Process.Start(フルパス)
        Catch ex As Exception
            コマンド呼出()
            自動的に閉じるメッセージ("パスを開けませんでした" & vbCrLf & フルパス, 3)
        End Try


    End Sub

    ''' <summary>
    ''' F5 and Escape are handled directly. Any other key is translated into an ID by 登録ホットキー and
    ''' run through キー実行.
    ''' </summary>
    Private Sub SCATMAIN_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown


        Select Case e.KeyCode
            Case Keys.F5
                画面リフレッシュ()
                e.Handled = True
            Case Keys.Escape
                自動最小化処理実行()
                e.Handled = True
            Case Else


                Dim 識別文字列 As String = ""
                ' Shift is tested before Control, so Shift+Ctrl+key is looked up in the Shift
                ' table (判定キシ文字列). The plain table is used only when neither modifier is held.
                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    識別文字列 = モジュ親父.登録ホットキー.判定キシ文字列(e)
                ElseIf (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                    識別文字列 = モジュ親父.登録ホットキー.判定キコ文字列(e)
                Else
                    識別文字列 = モジュ親父.登録ホットキー.判定キー文字列(e)
                End If
                ' Writes the resolved ID to the console on every non-F5, non-Escape key, even when
                ' the ID is empty.
                Console.WriteLine("ホットキー文字列")
                Console.WriteLine(識別文字列)


                ' e.Handled is set only when the key resolved to an ID, so unbound keys continue
                ' to the focused control.
                If 識別文字列 <> "" Then
                    キー実行(識別文字列)
                    e.Handled = True
                Else
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Hides the form before the desktop update and the hotkey cleanup, so the window disappears at
    ''' once while that work runs. Closing is not cancelled here.
    ''' </summary>
    Private Sub メイン窓_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing


        Me.Visible = False
        If My.Settings.判定デスクリンク作る = True Then
            モジュ親父.デスクトップ更新()
        End If


        ' Each bool flag marks whether the matching HotKey was registered, and only those keys are
        ' unregistered. All calls share one Try, so an exception from one key skips every key
        ' after it, shows a single message, and the form still closes.
        Try
            If booHKN_0 = True Then HKN_0.Unregister()
            If booHKN_1 = True Then HKN_1.Unregister()
            If booHKN_2 = True Then HKN_2.Unregister()
            If booHKN_3 = True Then HKN_3.Unregister()
            If booHKN_4 = True Then HKN_4.Unregister()
            If booHKN_5 = True Then HKN_5.Unregister()
            If booHKN_6 = True Then HKN_6.Unregister()
            If booHKN_7 = True Then HKN_7.Unregister()
            If booHKN_8 = True Then HKN_8.Unregister()
            If booHKN_9 = True Then HKN_9.Unregister()
            If booHKN_A = True Then HKN_A.Unregister()
            If booHKN_B = True Then HKN_B.Unregister()
            If booHKN_C = True Then HKN_C.Unregister()
            If booHKN_D = True Then HKN_D.Unregister()
            If booHKN_E = True Then HKN_E.Unregister()
            If booHKN_F = True Then HKN_F.Unregister()
            If booHKN_G = True Then HKN_G.Unregister()
            If booHKN_H = True Then HKN_H.Unregister()
            If booHKN_I = True Then HKN_I.Unregister()
            If booHKN_J = True Then HKN_J.Unregister()
            If booHKN_K = True Then HKN_K.Unregister()
            If booHKN_L = True Then HKN_L.Unregister()
            If booHKN_M = True Then HKN_M.Unregister()
            If booHKN_N = True Then HKN_N.Unregister()
            If booHKN_O = True Then HKN_O.Unregister()
            If booHKN_P = True Then HKN_P.Unregister()
            If booHKN_Q = True Then HKN_Q.Unregister()
            If booHKN_R = True Then HKN_R.Unregister()
            If booHKN_S = True Then HKN_S.Unregister()
            If booHKN_T = True Then HKN_T.Unregister()
            If booHKN_U = True Then HKN_U.Unregister()
            If booHKN_V = True Then HKN_V.Unregister()
            If booHKN_W = True Then HKN_W.Unregister()
            If booHKN_X = True Then HKN_X.Unregister()
            If booHKN_Y = True Then HKN_Y.Unregister()
            If booHKN_Z = True Then HKN_Z.Unregister()

            If booHKN_F1 = True Then HKN_F1.Unregister()
            If booHKN_F2 = True Then HKN_F2.Unregister()
            If booHKN_F3 = True Then HKN_F3.Unregister()
            If booHKN_F4 = True Then HKN_F4.Unregister()
            If booHKN_F5 = True Then HKN_F5.Unregister()
            If booHKN_F6 = True Then HKN_F6.Unregister()
            If booHKN_F7 = True Then HKN_F7.Unregister()
            If booHKN_F8 = True Then HKN_F8.Unregister()
            If booHKN_F9 = True Then HKN_F9.Unregister()
            If booHKN_F10 = True Then HKN_F10.Unregister()
            If booHKN_F11 = True Then HKN_F11.Unregister()
            If booHKN_F12 = True Then HKN_F12.Unregister()


            If booHKN_上 = True Then HKN_上.Unregister()
            If booHKN_下 = True Then HKN_下.Unregister()
            If booHKN_左 = True Then HKN_左.Unregister()
            If booHKN_右 = True Then HKN_右.Unregister()


            If booHKC_0 = True Then HKC_0.Unregister()
            If booHKC_1 = True Then HKC_1.Unregister()
            If booHKC_2 = True Then HKC_2.Unregister()
            If booHKC_3 = True Then HKC_3.Unregister()
            If booHKC_4 = True Then HKC_4.Unregister()
            If booHKC_5 = True Then HKC_5.Unregister()
            If booHKC_6 = True Then HKC_6.Unregister()
            If booHKC_7 = True Then HKC_7.Unregister()
            If booHKC_8 = True Then HKC_8.Unregister()
            If booHKC_9 = True Then HKC_9.Unregister()
            If booHKC_A = True Then HKC_A.Unregister()
            If booHKC_B = True Then HKC_B.Unregister()
            If booHKC_C = True Then HKC_C.Unregister()
            If booHKC_D = True Then HKC_D.Unregister()
            If booHKC_E = True Then HKC_E.Unregister()
            If booHKC_F = True Then HKC_F.Unregister()
            If booHKC_G = True Then HKC_G.Unregister()
            If booHKC_H = True Then HKC_H.Unregister()
            If booHKC_I = True Then HKC_I.Unregister()
            If booHKC_J = True Then HKC_J.Unregister()
            If booHKC_K = True Then HKC_K.Unregister()
            If booHKC_L = True Then HKC_L.Unregister()
            If booHKC_M = True Then HKC_M.Unregister()
            If booHKC_N = True Then HKC_N.Unregister()
            If booHKC_O = True Then HKC_O.Unregister()
            If booHKC_P = True Then HKC_P.Unregister()
            If booHKC_Q = True Then HKC_Q.Unregister()
            If booHKC_R = True Then HKC_R.Unregister()
            If booHKC_S = True Then HKC_S.Unregister()
            If booHKC_T = True Then HKC_T.Unregister()
            If booHKC_U = True Then HKC_U.Unregister()
            If booHKC_V = True Then HKC_V.Unregister()
            If booHKC_W = True Then HKC_W.Unregister()
            If booHKC_X = True Then HKC_X.Unregister()
            If booHKC_Y = True Then HKC_Y.Unregister()
            If booHKC_Z = True Then HKC_Z.Unregister()

            If booHKC_F1 = True Then HKC_F1.Unregister()
            If booHKC_F2 = True Then HKC_F2.Unregister()
            If booHKC_F3 = True Then HKC_F3.Unregister()
            If booHKC_F4 = True Then HKC_F4.Unregister()
            If booHKC_F5 = True Then HKC_F5.Unregister()
            If booHKC_F6 = True Then HKC_F6.Unregister()
            If booHKC_F7 = True Then HKC_F7.Unregister()
            If booHKC_F8 = True Then HKC_F8.Unregister()
            If booHKC_F9 = True Then HKC_F9.Unregister()
            If booHKC_F10 = True Then HKC_F10.Unregister()
            If booHKC_F11 = True Then HKC_F11.Unregister()
            If booHKC_F12 = True Then HKC_F12.Unregister()


            If booHKC_上 = True Then HKC_上.Unregister()
            If booHKC_下 = True Then HKC_下.Unregister()
            If booHKC_左 = True Then HKC_左.Unregister()
            If booHKC_右 = True Then HKC_右.Unregister()

            If booHKS_0 = True Then HKS_0.Unregister()
            If booHKS_1 = True Then HKS_1.Unregister()
            If booHKS_2 = True Then HKS_2.Unregister()
            If booHKS_3 = True Then HKS_3.Unregister()
            If booHKS_4 = True Then HKS_4.Unregister()
            If booHKS_5 = True Then HKS_5.Unregister()
            If booHKS_6 = True Then HKS_6.Unregister()
            If booHKS_7 = True Then HKS_7.Unregister()
            If booHKS_8 = True Then HKS_8.Unregister()
            If booHKS_9 = True Then HKS_9.Unregister()
            If booHKS_A = True Then HKS_A.Unregister()
            If booHKS_B = True Then HKS_B.Unregister()
            If booHKS_C = True Then HKS_C.Unregister()
            If booHKS_D = True Then HKS_D.Unregister()
            If booHKS_E = True Then HKS_E.Unregister()
            If booHKS_F = True Then HKS_F.Unregister()
            If booHKS_G = True Then HKS_G.Unregister()
            If booHKS_H = True Then HKS_H.Unregister()
            If booHKS_I = True Then HKS_I.Unregister()
            If booHKS_J = True Then HKS_J.Unregister()
            If booHKS_K = True Then HKS_K.Unregister()
            If booHKS_L = True Then HKS_L.Unregister()
            If booHKS_M = True Then HKS_M.Unregister()
            If booHKS_N = True Then HKS_N.Unregister()
            If booHKS_O = True Then HKS_O.Unregister()
            If booHKS_P = True Then HKS_P.Unregister()
            If booHKS_Q = True Then HKS_Q.Unregister()
            If booHKS_R = True Then HKS_R.Unregister()
            If booHKS_S = True Then HKS_S.Unregister()
            If booHKS_T = True Then HKS_T.Unregister()
            If booHKS_U = True Then HKS_U.Unregister()
            If booHKS_V = True Then HKS_V.Unregister()
            If booHKS_W = True Then HKS_W.Unregister()
            If booHKS_X = True Then HKS_X.Unregister()
            If booHKS_Y = True Then HKS_Y.Unregister()
            If booHKS_Z = True Then HKS_Z.Unregister()

            If booHKS_F1 = True Then HKS_F1.Unregister()
            If booHKS_F2 = True Then HKS_F2.Unregister()
            If booHKS_F3 = True Then HKS_F3.Unregister()
            If booHKS_F4 = True Then HKS_F4.Unregister()
            If booHKS_F5 = True Then HKS_F5.Unregister()
            If booHKS_F6 = True Then HKS_F6.Unregister()
            If booHKS_F7 = True Then HKS_F7.Unregister()
            If booHKS_F8 = True Then HKS_F8.Unregister()
            If booHKS_F9 = True Then HKS_F9.Unregister()
            If booHKS_F10 = True Then HKS_F10.Unregister()
            If booHKS_F11 = True Then HKS_F11.Unregister()
            If booHKS_F12 = True Then HKS_F12.Unregister()


            If booHKS_上 = True Then HKS_上.Unregister()
            If booHKS_下 = True Then HKS_下.Unregister()
            If booHKS_左 = True Then HKS_左.Unregister()
            If booHKS_右 = True Then HKS_右.Unregister()
        Catch ex As Exception
            MsgBox("ホットキー解除エラー")
        End Try


    End Sub

    ''' <summary>
    ''' Same scanner check as code "300" in the key dispatch: with no stored path, the user is
    ''' prompted to register one.
    ''' </summary>
    Private Sub TSBスキャナ１_ButtonClick(sender As Object, e As EventArgs) Handles TSBスキャナ１.ButtonClick
        If My.Settings.パススキャン１ = "" Then
            MsgBox("スキャナーを登録してください")
            Exit Sub
        End If

        パスを開く(My.Settings.パススキャン１)
    End Sub

    Private Sub TSBデスク_Click(sender As Object, e As EventArgs) Handles TSBデスク.Click
        パスを開く(モジュ_パスデスクトップ)
    End Sub

    Private Sub TSBドキュメント_ButtonClick(sender As Object, e As EventArgs) Handles TSBドキュメント.ButtonClick
        パスを開く(モジュ_パスドキュメント)
    End Sub

    Private Sub TSBピクチャ_Click(sender As Object, e As EventArgs) Handles TSBピクチャ.Click
        パスを開く(モジュ_パスピクチャ)
    End Sub

    Private Sub TSBビデオ_Click(sender As Object, e As EventArgs) Handles TSBビデオ.Click
        パスを開く(モジュ_パスビデオ)
    End Sub

    Private Sub TSBミュージック_Click(sender As Object, e As EventArgs) Handles TSBミュージック.Click
        パスを開く(モジュ_パスミュージック)
    End Sub

    ''' <summary>
    ''' Lets the user pick a folder and stores it as the scanner path. A cancelled pick (empty name)
    ''' or a folder that does not exist leaves the setting unchanged and shows nothing.
    ''' </summary>
    Private Sub スキャナー１ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles スキャナー１ToolStripMenuItem.Click
        Dim フォルダ名 As String = 標準.取得フォルダ名()
        If フォルダ名 <> "" Then
            If 標準.判定存在フォルダ(フォルダ名) Then
                My.Settings.パススキャン１ = フォルダ名
                My.Settings.Save()
                画面更新_オンオフ色表示内容_画面停止有()
                MsgBox("スキャナーのアドレスを更新しました")
            End If

        End If

    End Sub

    ''' <summary>
    ''' These three handlers set the root of the daily save folder to a standard location, save the
    ''' setting and redraw, so the next "open today's folder" uses the new root.
    ''' </summary>
    Private Sub デスクトップToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles デスクトップToolStripMenuItem.Click
        My.Settings.パス今日のフォルダルート新 = パス取得標準保存先デスク()
        My.Settings.Save()
        画面更新_オンオフ色表示内容_画面停止有()
        MsgBox("保存先を変更しました")
    End Sub

    Private Sub ドキュメントToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ドキュメントToolStripMenuItem.Click
        My.Settings.パス今日のフォルダルート新 = パス取得標準保存先ドキュ()
        My.Settings.Save()
        画面更新_オンオフ色表示内容_画面停止有()
        MsgBox("保存先を変更しました")
    End Sub

    Private Sub ダウンロードToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ダウンロードToolStripMenuItem.Click
        My.Settings.パス今日のフォルダルート新 = パス取得標準保存先ダウン()
        My.Settings.Save()
        画面更新_オンオフ色表示内容_画面停止有()
        MsgBox("保存先を変更しました")
    End Sub

    ''' <summary>
    ''' Opens today's save folder and creates it first if needed. Auto-minimize runs before the path
    ''' is even computed, so the window minimizes even when the open then fails.
    ''' </summary>
    Friend Sub コマンド今日の保存先を開く＿なければ生成()
        自動最小化処理実行()
        Dim 保存先フォルダ As String = 標準.パス取得今日の保存先フォルダ()
        Try
            ' CreateDirectory also creates any missing parent folders. An error there, such as a
            ' denied or invalid path, is caught below and reported as "not found".
            If System.IO.Directory.Exists(保存先フォルダ) = False Then
                System.IO.Directory.CreateDirectory(保存先フォルダ)
            End If
            ' Re-checks with 判定存在 after creation, so a folder that could not be made is reported
            ' instead of being passed to Process.Start.
            Dim outHakken As Integer = 標準.判定存在(保存先フォルダ)

            If outHakken < 0 Then
                自動的に閉じるメッセージ("パスが見つかりませんでした" & vbCrLf & 保存先フォルダ, 2)
                Exit Sub
            End If

            System.Diagnostics.Process.Start(保存先フォルダ)
        Catch ex As Exception
            自動的に閉じるメッセージ("パスが見つかりませんでした" & vbCrLf & 保存先フォルダ, 2)
            Exit Sub
        End Try


    End Sub

    Private Sub TSB今日の保存先_ButtonClick(sender As Object, e As EventArgs) Handles TB中級7今日の.ButtonClick
        コマンド今日の保存先を開く＿なければ生成()
    End Sub
    ''' <summary>
    ''' Lets the user resize the シリ窓 grid through a modal dialog. Changes apply only when the dialog
    ''' reports a confirmed change, both counts are positive, and at least one count differs. For
    ''' example, going from 3×4 to 3×5 triggers 行列更新 and a full refresh.
    ''' </summary>
    Public Sub コマンド行列増減()
        Dim 元の行数 As Integer = モジュ親父.シリ窓グループ.行数
        Dim 元の列数 As Integer = モジュ親父.シリ窓グループ.列数

        Dim 行列数パネル As New 行列数選択パネル(元の行数, 元の列数)
        行列数パネル.ShowDialog()
        If 行列数パネル.変更する = True Then
            If 行列数パネル.行数 > 0 And 行列数パネル.列数 > 0 Then
                ' The empty Then branch makes an unchanged size a no-op, which avoids rebuilding
                ' the grid for nothing.
                If 行列数パネル.行数 = 元の行数 And 行列数パネル.列数 = 元の列数 Then
                Else
                    モジュ親父.シリ窓グループ.行数 = 行列数パネル.行数
                    モジュ親父.シリ窓グループ.列数 = 行列数パネル.列数
                    モジュ親父.シリ窓グループ.行列更新()
                    画面リフレッシュ()

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the guide document from the web through the shell's default handler. Any failure to
    ''' start it is shown as a message box.
    ''' </summary>
    Public Sub はじめてガイド()
        Try


            System.Diagnostics.Process.Start("http://www.vendor.example/RENDAVIA.pdf")
        Catch ex As Exception
            MsgBox("PDFを開くのを失敗しました")
        End Try


    End Sub
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        オンオフコマンドヘルプパネルオフ()
    End Sub


    Public Sub コマンド最小化()
        Me.WindowState = FormWindowState.Minimized

    End Sub
    ''' <summary>
    ''' Restores and raises the main window. Many error paths in this class call it before showing a
    ''' message.
    ''' </summary>
    Public Sub コマンド呼出()


        Me.WindowState = FormWindowState.Normal

        ' Setting TopMost to True and straight back to False raises the window above other windows
        ' without leaving it pinned on top.
        Me.TopMost = True
        Me.TopMost = False
        Me.Activate()
        Me.Focus()
        ' Turns the input method off so that key presses reach the key handlers as plain keys.
        Me.ImeMode = ImeMode.Off

    End Sub
    ''' <summary>
    ''' Toggles auto-minimize on mouse down and redraws, so the new state shows at once.
    ''' </summary>
    Private Sub Ch判定自動最小化_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch判定自動最小化.MouseDown
        My.Settings.判定自動最小化 = Not My.Settings.判定自動最小化
        画面更新_オンオフ色表示内容_画面停止有()
    End Sub

    ''' <summary>
    ''' Applies auto-minimize, then opens Explorer with the shell location given by the GUID
    ''' argument. Start failures are swallowed without any message.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        Try
            自動最小化処理実行()
            System.Diagnostics.Process.Start("explorer.exe", "/e,::{20D04FE0-3AEA-1069-A2D8-08002B30309D}")
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Opens Explorer at another GUID-named shell location, without auto-minimize, and also ignores
    ''' start failures.
    ''' </summary>
    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        Try
            System.Diagnostics.Process.Start("explorer.exe", "/e,::{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the row and column dialog; its body is the same as the コマンド行列増減 command.
    ''' </summary>
    Private Sub パネル削除ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        コマンド行列増減()
    End Sub

    ''' <summary>
    ''' Applies the theme dialog's result to the dark and light colours on モジュ親父. Clearing resets
    ''' both to Transparent. Otherwise Transparent from the dialog means "keep the current colour",
    ''' so each colour changes on its own. A cancelled dialog changes nothing and skips the refresh.
    ''' </summary>
    Public Sub 呼出コマンドテーマ設定()

        Dim テーマパネル As New テーマ選択パネル
        テーマパネル.ShowDialog()
        If テーマパネル.決定しました = True Then
            If テーマパネル.クリアしました = True Then
                モジュ親父.濃色 = Color.Transparent
                モジュ親父.薄色 = Color.Transparent
            Else
                If テーマパネル.決定濃色 <> Color.Transparent Then
                    モジュ親父.濃色 = テーマパネル.決定濃色
                End If
                If テーマパネル.決定薄色 <> Color.Transparent Then
                    モジュ親父.薄色 = テーマパネル.決定薄色
                End If
            End If
            画面リフレッシュ()
            Exit Sub
        End If


    End Sub
    Private Sub パネル追加ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        呼出コマンドテーマ設定()
    End Sub
    ''' <summary>
    ''' Toggles whether a desktop link is kept, then saves the setting. The closing handler reads
    ''' this flag to decide whether to update the desktop.
    ''' </summary>
    Public Sub オンオフコマンドデスクリンク()
        My.Settings.判定デスクリンク作る = Not My.Settings.判定デスクリンク作る
        My.Settings.Save()
        画面リフレッシュ()
        画面リサイズ()
    End Sub
    ''' <summary>
    ''' Hides only the upper help strip (TS上). The lower strip's setting and visibility stay as they
    ''' are.
    ''' </summary>
    Public Sub オンオフコマンドヘルプパネルオフ()
        My.Settings.オンオフヘルプパネル = False
        My.Settings.Save()
        TS上.Visible = My.Settings.オンオフヘルプパネル
        画面リフレッシュ()
        画面リサイズ()

    End Sub

    ''' <summary>
    ''' Showing help turns on both strips and saves both flags, unlike the off command, which
    ''' touches only the upper one.
    ''' </summary>
    Public Sub オンオフコマンドヘルプパネルオン()
        My.Settings.下ヘルプ表示する = True
        My.Settings.オンオフヘルプパネル = True
        My.Settings.Save()
        TS上.Visible = My.Settings.オンオフヘルプパネル
        TS下.Visible = My.Settings.下ヘルプ表示する
        画面リフレッシュ()
        画面リサイズ()

    End Sub

    Private Sub ヘルプパネル表示ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        オンオフコマンドヘルプパネルオン()

    End Sub
    ''' <summary>
    ''' Toggles the frequently-used-text panel, saves the setting, rebuilds the mail-address and
    ''' copy-paste panels, and shows a usage hint only when the panel was switched on.
    ''' </summary>
    Public Sub オンオフコマンドよく使う文字()
        My.Settings.オンオフメモ帳 = Not My.Settings.オンオフメモ帳
        My.Settings.Save()
        メルアドとコピペパネル更新()
        画面リサイズ()

        If My.Settings.オンオフメモ帳 = True Then MsgBox("よく使う文字パネルを表示しました。" & vbNewLine & vbNewLine & "文字をワンクリックでクリップボードに読み込めます。" & vbNewLine & vbNewLine & "読み込んだ文字は「右クリック貼付け」か" & vbNewLine & "「Ctrl＋V」でサクサクコピペしてください。")

    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        オンオフコマンドヘルプパネルオフ()
    End Sub

    Private Sub ToolStripLabel1_Click(sender As Object, e As EventArgs) Handles T宣伝.Click
        オンオフコマンドヘルプパネルオフ()
    End Sub


    ''' <summary>
    ''' Adds a mail-address entry to the group with ID 引id. The entry dialog opens at the mouse
    ''' cursor. Nothing is saved or redrawn unless the dialog is confirmed.
    ''' </summary>
    Friend Sub コマンドメルアド追加グループID指定(ByVal 引id As Integer)

        Dim intX As Integer
        Dim intY As Integer

        Dim p = Cursor.Position
        intX = p.X
        intY = p.Y

        ' The dialog starts with four empty fields, so it opens as a blank new entry.
        Dim 登録フォーム As New メルアド登録フォーム("", "", "", "")

        登録フォーム.Top = intY
        登録フォーム.Left = intX
        登録フォーム.ShowDialog()


        ' The delete result is checked first, so a dialog reporting both delete and confirm adds
        ' nothing.
        If 登録フォーム.削除します Then Exit Sub


        If 登録フォーム.決定しました Then
            Dim new文字要素 As New 要素コピペラベル

            ' ノンシリ更新 ties the new label to the mail-address group before its text and fields are
            ' set. The label is then added to group 引id, and the defaults are saved before the
            ' panels redraw.
            new文字要素.ノンシリ更新(モジュ親父.メルアドグループ)
            new文字要素.セット文字列(登録フォーム.決定本文)
            new文字要素.タイトル = 登録フォーム.決定タイトル
            new文字要素.メモ = 登録フォーム.決定メモ
            new文字要素.名前 = 登録フォーム.決定名前
            モジュ親父.メルアドグループ.指定グループにラベル追加(new文字要素, 引id)

            設定保存_デフォルト()
            メルアドとコピペパネル更新()

        End If

    End Sub
End Class
