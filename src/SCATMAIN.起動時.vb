' Runs the main window's one-time startup after it first appears. Saved sizes and splitter ratios
' are checked and corrected, an intro panel may appear once, and a waiting panel covers the window
' while the layout, the global hotkeys and the lists are prepared. The window size comes from
' saved settings and is fitted to the current screen before the layout is redrawn. Hotkey
' registration reads the slot strings held in モジュ親父.登録ホットキー and records each registration in a
' matching boo flag. All of this sits inside one Try, so a failure turns the shortcut feature off
' and saves that choice. Afterwards a date check can warn or end the program, a monthly save may
' run, and the window is brought to the front.
Imports RENDAVIA.共有
Imports RENDAVIA.宣言
Partial Public Class SCATMAIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles Shown, which Windows Forms raises only the first time the form is displayed, so this
    ''' body runs once per launch on the UI thread. No other window messages are processed until it
    ''' returns, which is why the panels below are repainted explicitly.
    ''' </summary>
    Private Sub SCATMAIN_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Saved sizes below a floor are replaced before anything reads them. A width under 500
        ' becomes 1000 and a height under 300 becomes 600, so a fresh or zeroed 0×0 setting opens
        ' at 1000×600, while a saved 800×450 is kept as it is.
        If My.Settings.前回幅 < 500 Then My.Settings.前回幅 = 1000
        If My.Settings.前回高 < 300 Then My.Settings.前回高 = 600

        ' The intro panel appears only while this flag is False. The flag is set as soon as the
        ' panel closes, so the panel shows once per settings store unless the flag is reset
        ' elsewhere.
        If My.Settings.初期画面表示しない = False Then
            Dim 初期画面T As String = "よく使うファイルやフォルダを登録" & vbNewLine _
                                   & "必要なときに　「ぱっ」　と呼び出して使うソフトです" & vbNewLine
            ' The intro panel copies the form's size as it stands at this point, which is before
            ' the saved size is applied further down.
            Dim 通知窓2 As 通知パネル = New 通知パネル(初期画面T, 3)
            通知窓2.Height = Me.Height
            通知窓2.Width = Me.Width
            通知窓2.ShowDialog()
            My.Settings.初期画面表示しない = True
        End If

        ' The waiting panel is stored in 毎日窓 so that both the normal path and the Catch can close
        ' it. It opens with Show rather than ShowDialog so startup can carry on. It sits at the
        ' top-left at the saved size, is made TopMost, and is refreshed at once, because the work
        ' that follows keeps the UI thread busy and would otherwise leave the panel unpainted.
        Dim 待機T As String = "起動しています。" & vbNewLine _
                            & vbNewLine & vbNewLine & "起動に時間がかかる場合があります" & vbNewLine & "（フリーズではありません。）"

        毎日窓 = New 通知パネル(待機T, 0)
        毎日窓.Top = 0
        毎日窓.Left = 0
        毎日窓.Height = My.Settings.前回高
        毎日窓.Width = My.Settings.前回幅
        毎日窓.Show()
        毎日窓.TopMost = True
        毎日窓.Refresh()

        ' The main form takes the same origin and size as the waiting panel, so the panel covers
        ' it completely while it is laid out.
        Me.Top = 0
        Me.Left = 0
        Me.Width = My.Settings.前回幅
        Me.Height = My.Settings.前回高

        '************************************************
        '           *** フォーム　大きさ調査 ***
        Dim 対象スクリーン As Screen = Screen.FromControl(Me)
        ' The working area excludes the taskbar and docked bars, and the form is first shrunk to
        ' fit inside it. For example, a saved width of 2500 on a screen whose working area is 1920
        ' wide becomes 1920, and a saved width of 1000 is left alone.
        Dim 作業領域今W As Integer = 対象スクリーン.WorkingArea.Width
        Dim 作業領域今H As Integer = 対象スクリーン.WorkingArea.Height

        If Me.Width > 作業領域今W Then Me.Width = 作業領域今W
        If Me.Height > 作業領域今H Then Me.Height = 作業領域今H

        ' A second limit is then applied against the full screen bounds, with a 30-pixel margin
        ' when it applies. For example, a height still above a 1080-pixel screen would become
        ' 1050.
        Dim 現在画面高 As Integer = 対象スクリーン.Bounds.Height
        Dim 現在画面幅 As Integer = 対象スクリーン.Bounds.Width
        If Me.Width > 現在画面幅 Then Me.Width = 現在画面幅 - 30
        If Me.Height > 現在画面高 Then Me.Height = 現在画面高 - 30

        ' Splitter ratios are fractions of the container. A left width below 0.05 is reset to
        ' 0.15, and a bottom height above 0.9 is reset to 0.8. So a saved 0.02 becomes 0.15, a
        ' saved 0.95 becomes 0.8, and a saved 0.5 passes through unchanged.
        If My.Settings.左パネル幅 < 0.05 Then My.Settings.左パネル幅 = 0.15F
        If My.Settings.下パネル高 > 0.9 Then My.Settings.下パネル高 = 0.8F
        ' The collapsed states are restored before the two icon-update calls run, so those calls
        ' see the restored state rather than the designer default.
        Sコンテナ左右.Panel1Collapsed = My.Settings.左パネル閉じてます
        Sコンテナ上下.Panel2Collapsed = My.Settings.下パネル閉じてます
        左パネルアイコン更新()
        下パネルアイコン更新()

        ' The top toolbar's visibility follows the help-panel on/off setting.
        TS上.Visible = My.Settings.オンオフヘルプパネル

        画面更新日付文字列ボタン()

        ' Address bar images are 32×32 for the first launches and 16×16 afterwards. A launch count
        ' of 19 gives 32×32, and 20 or more gives 16×16. Next, モジュ起動完了 is set before 画面リサイズ runs,
        ' so anything that reads the flag during that call already sees startup as complete.
        ' KeyPreview then routes key presses to the form before its controls receive them.
        If My.Settings.起動回数 < 20 Then
            大Pアドレスバー.ImageScalingSize = New Size(32, 32)
        Else
            大Pアドレスバー.ImageScalingSize = New Size(16, 16)
        End If

        モジュ起動完了 = True

        画面リサイズ()

        '****************************************************
        '       KeyPreview 入れると空白キーがトグルになる  *** 注意
        KeyPreview = True

        ' This Try covers hotkey registration and the list, desktop and hotkey-string updates that
        ' follow. Whatever throws in any of them goes to the Catch, and every later step inside
        ' the Try is skipped.
        Try

            ' Hotkeys are registered only when the shortcut setting is on, and 今回登録した is set
            ' before the first registration. Every slot test compares against "". Visual Basic
            ' treats a Nothing string as equal to "", so a slot that was never set is skipped in
            ' the same way as an empty one.
            If My.Settings.判定ショートカット使う = True Then

                今回登録した = True

                ' Each slot follows the same pattern: if its string is non-empty, a HotKey is
                ' built for the form's window handle with its own ID and key combination, and the
                ' matching boo flag is set. The thousands digit of the ID marks the group: 1 for
                ' Ctrl+Alt, 2 for Ctrl, 3 for Alt. Within a group, 0–9 use x571–x580, A–S use
                ' x581–x599, T–Z use x510–x516, F1–F12 use x517–x528, and the arrows use
                ' x529–x532.
                If モジュ親父.登録ホットキー.グロ0 <> "" Then
                    ' The key combination is built by Or-ing Keys flags, so this one is D0
                    ' together with the Control and Alt modifier bits. Every ID used in this
                    ' handler is different from every other, across all three groups.
                    HKN_0 = New HotKey(Me.Handle, 1571, Keys.D0 Or Keys.Control Or Keys.Alt)
                    ' The flag is set only after the constructor returns. If construction throws,
                    ' this flag is not set and control jumps straight to the Catch, so no later
                    ' slot is attempted.
                    booHKN_0 = True
                End If

                If モジュ親父.登録ホットキー.グロ1 <> "" Then
                    HKN_1 = New HotKey(Me.Handle, 1572, Keys.D1 Or Keys.Control Or Keys.Alt)
                    booHKN_1 = True
                End If

                If モジュ親父.登録ホットキー.グロ2 <> "" Then
                    HKN_2 = New HotKey(Me.Handle, 1573, Keys.D2 Or Keys.Control Or Keys.Alt)
                    booHKN_2 = True
                End If

                If モジュ親父.登録ホットキー.グロ3 <> "" Then
                    HKN_3 = New HotKey(Me.Handle, 1574, Keys.D3 Or Keys.Control Or Keys.Alt)
                    booHKN_3 = True
                End If

                If モジュ親父.登録ホットキー.グロ4 <> "" Then
                    HKN_4 = New HotKey(Me.Handle, 1575, Keys.D4 Or Keys.Control Or Keys.Alt)
                    booHKN_4 = True
                End If

                If モジュ親父.登録ホットキー.グロ5 <> "" Then
                    HKN_5 = New HotKey(Me.Handle, 1576, Keys.D5 Or Keys.Control Or Keys.Alt)
                    booHKN_5 = True
                End If

                If モジュ親父.登録ホットキー.グロ6 <> "" Then
                    HKN_6 = New HotKey(Me.Handle, 1577, Keys.D6 Or Keys.Control Or Keys.Alt)
                    booHKN_6 = True
                End If

                If モジュ親父.登録ホットキー.グロ7 <> "" Then
                    HKN_7 = New HotKey(Me.Handle, 1578, Keys.D7 Or Keys.Control Or Keys.Alt)
                    booHKN_7 = True
                End If

                If モジュ親父.登録ホットキー.グロ8 <> "" Then
                    HKN_8 = New HotKey(Me.Handle, 1579, Keys.D8 Or Keys.Control Or Keys.Alt)
                    booHKN_8 = True
                End If

                If モジュ親父.登録ホットキー.グロ9 <> "" Then
                    HKN_9 = New HotKey(Me.Handle, 1580, Keys.D9 Or Keys.Control Or Keys.Alt)
                    booHKN_9 = True
                End If

                If モジュ親父.登録ホットキー.グロA <> "" Then
                    HKN_A = New HotKey(Me.Handle, 1581, Keys.A Or Keys.Control Or Keys.Alt)
                    booHKN_A = True
                End If

                If モジュ親父.登録ホットキー.グロB <> "" Then
                    HKN_B = New HotKey(Me.Handle, 1582, Keys.B Or Keys.Control Or Keys.Alt)
                    booHKN_B = True
                End If

                If モジュ親父.登録ホットキー.グロC <> "" Then
                    HKN_C = New HotKey(Me.Handle, 1583, Keys.C Or Keys.Control Or Keys.Alt)
                    booHKN_C = True
                End If

                If モジュ親父.登録ホットキー.グロD <> "" Then
                    HKN_D = New HotKey(Me.Handle, 1584, Keys.D Or Keys.Control Or Keys.Alt)
                    booHKN_D = True
                End If

                If モジュ親父.登録ホットキー.グロE <> "" Then
                    HKN_E = New HotKey(Me.Handle, 1585, Keys.E Or Keys.Control Or Keys.Alt)
                    booHKN_E = True
                End If

                If モジュ親父.登録ホットキー.グロF <> "" Then
                    HKN_F = New HotKey(Me.Handle, 1586, Keys.F Or Keys.Control Or Keys.Alt)
                    booHKN_F = True
                End If

                If モジュ親父.登録ホットキー.グロG <> "" Then
                    HKN_G = New HotKey(Me.Handle, 1587, Keys.G Or Keys.Control Or Keys.Alt)
                    booHKN_G = True
                End If

                If モジュ親父.登録ホットキー.グロH <> "" Then
                    HKN_H = New HotKey(Me.Handle, 1588, Keys.H Or Keys.Control Or Keys.Alt)
                    booHKN_H = True
                End If

                If モジュ親父.登録ホットキー.グロI <> "" Then
                    HKN_I = New HotKey(Me.Handle, 1589, Keys.I Or Keys.Control Or Keys.Alt)
                    booHKN_I = True
                End If

                If モジュ親父.登録ホットキー.グロJ <> "" Then
                    HKN_J = New HotKey(Me.Handle, 1590, Keys.J Or Keys.Control Or Keys.Alt)
                    booHKN_J = True
                End If

                If モジュ親父.登録ホットキー.グロK <> "" Then
                    HKN_K = New HotKey(Me.Handle, 1591, Keys.K Or Keys.Control Or Keys.Alt)
                    booHKN_K = True
                End If

                If モジュ親父.登録ホットキー.グロL <> "" Then
                    HKN_L = New HotKey(Me.Handle, 1592, Keys.L Or Keys.Control Or Keys.Alt)
                    booHKN_L = True
                End If

                If モジュ親父.登録ホットキー.グロM <> "" Then
                    HKN_M = New HotKey(Me.Handle, 1593, Keys.M Or Keys.Control Or Keys.Alt)
                    booHKN_M = True
                End If

                If モジュ親父.登録ホットキー.グロN <> "" Then
                    HKN_N = New HotKey(Me.Handle, 1594, Keys.N Or Keys.Control Or Keys.Alt)
                    booHKN_N = True
                End If

                If モジュ親父.登録ホットキー.グロO <> "" Then
                    HKN_O = New HotKey(Me.Handle, 1595, Keys.O Or Keys.Control Or Keys.Alt)
                    booHKN_O = True
                End If

                If モジュ親父.登録ホットキー.グロP <> "" Then
                    HKN_P = New HotKey(Me.Handle, 1596, Keys.P Or Keys.Control Or Keys.Alt)
                    booHKN_P = True
                End If

                If モジュ親父.登録ホットキー.グロQ <> "" Then
                    HKN_Q = New HotKey(Me.Handle, 1597, Keys.Q Or Keys.Control Or Keys.Alt)
                    booHKN_Q = True
                End If

                If モジュ親父.登録ホットキー.グロR <> "" Then
                    HKN_R = New HotKey(Me.Handle, 1598, Keys.R Or Keys.Control Or Keys.Alt)
                    booHKN_R = True
                End If

                If モジュ親父.登録ホットキー.グロS <> "" Then
                    HKN_S = New HotKey(Me.Handle, 1599, Keys.S Or Keys.Control Or Keys.Alt)
                    booHKN_S = True
                End If

                If モジュ親父.登録ホットキー.グロT <> "" Then
                    ' The IDs do not continue to 1600 after S at 1599. T starts again at 1510, so
                    ' Ctrl+Alt+T is 1510 and Ctrl+Alt+Z is 1516, which stays clear of the
                    ' 1571–1599 range used above.
                    HKN_T = New HotKey(Me.Handle, 1510, Keys.T Or Keys.Control Or Keys.Alt)
                    booHKN_T = True
                End If

                If モジュ親父.登録ホットキー.グロU <> "" Then
                    HKN_U = New HotKey(Me.Handle, 1511, Keys.U Or Keys.Control Or Keys.Alt)
                    booHKN_U = True
                End If

                If モジュ親父.登録ホットキー.グロV <> "" Then
                    HKN_V = New HotKey(Me.Handle, 1512, Keys.V Or Keys.Control Or Keys.Alt)
                    booHKN_V = True
                End If

                If モジュ親父.登録ホットキー.グロW <> "" Then
                    HKN_W = New HotKey(Me.Handle, 1513, Keys.W Or Keys.Control Or Keys.Alt)
                    booHKN_W = True
                End If

                If モジュ親父.登録ホットキー.グロX <> "" Then
                    HKN_X = New HotKey(Me.Handle, 1514, Keys.X Or Keys.Control Or Keys.Alt)
                    booHKN_X = True
                End If

                If モジュ親父.登録ホットキー.グロY <> "" Then
                    HKN_Y = New HotKey(Me.Handle, 1515, Keys.Y Or Keys.Control Or Keys.Alt)
                    booHKN_Y = True
                End If

                If モジュ親父.登録ホットキー.グロZ <> "" Then
                    HKN_Z = New HotKey(Me.Handle, 1516, Keys.Z Or Keys.Control Or Keys.Alt)
                    booHKN_Z = True
                End If

                If モジュ親父.登録ホットキー.グロF1 <> "" Then
                    ' Function keys in this group run from 1517 for F1 up to 1528 for F12.
                    ' Ctrl+Alt+F5, for example, is 1521.
                    HKN_F1 = New HotKey(Me.Handle, 1517, Keys.F1 Or Keys.Control Or Keys.Alt)
                    booHKN_F1 = True
                End If

                If モジュ親父.登録ホットキー.グロF2 <> "" Then
                    HKN_F2 = New HotKey(Me.Handle, 1518, Keys.F2 Or Keys.Control Or Keys.Alt)
                    booHKN_F2 = True
                End If

                If モジュ親父.登録ホットキー.グロF3 <> "" Then
                    HKN_F3 = New HotKey(Me.Handle, 1519, Keys.F3 Or Keys.Control Or Keys.Alt)
                    booHKN_F3 = True
                End If

                If モジュ親父.登録ホットキー.グロF4 <> "" Then
                    HKN_F4 = New HotKey(Me.Handle, 1520, Keys.F4 Or Keys.Control Or Keys.Alt)
                    booHKN_F4 = True
                End If

                If モジュ親父.登録ホットキー.グロF5 <> "" Then
                    HKN_F5 = New HotKey(Me.Handle, 1521, Keys.F5 Or Keys.Control Or Keys.Alt)
                    booHKN_F5 = True
                End If

                If モジュ親父.登録ホットキー.グロF6 <> "" Then
                    HKN_F6 = New HotKey(Me.Handle, 1522, Keys.F6 Or Keys.Control Or Keys.Alt)
                    booHKN_F6 = True
                End If

                If モジュ親父.登録ホットキー.グロF7 <> "" Then
                    HKN_F7 = New HotKey(Me.Handle, 1523, Keys.F7 Or Keys.Control Or Keys.Alt)
                    booHKN_F7 = True
                End If

                If モジュ親父.登録ホットキー.グロF8 <> "" Then
                    HKN_F8 = New HotKey(Me.Handle, 1524, Keys.F8 Or Keys.Control Or Keys.Alt)
                    booHKN_F8 = True
                End If

                If モジュ親父.登録ホットキー.グロF9 <> "" Then
                    HKN_F9 = New HotKey(Me.Handle, 1525, Keys.F9 Or Keys.Control Or Keys.Alt)
                    booHKN_F9 = True
                End If

                If モジュ親父.登録ホットキー.グロF10 <> "" Then
                    HKN_F10 = New HotKey(Me.Handle, 1526, Keys.F10 Or Keys.Control Or Keys.Alt)
                    booHKN_F10 = True
                End If

                If モジュ親父.登録ホットキー.グロF11 <> "" Then
                    HKN_F11 = New HotKey(Me.Handle, 1527, Keys.F11 Or Keys.Control Or Keys.Alt)
                    booHKN_F11 = True
                End If

                If モジュ親父.登録ホットキー.グロF12 <> "" Then
                    HKN_F12 = New HotKey(Me.Handle, 1528, Keys.F12 Or Keys.Control Or Keys.Alt)
                    booHKN_F12 = True
                End If

                ' The arrow slots register Ctrl+Alt too, like the letters and function keys above.
                If モジュ親父.登録ホットキー.グロ矢上 <> "" Then
                    ' Arrow IDs continue directly after F12: up is 1529, down 1530, left 1531 and
                    ' right 1532.
                    HKN_上 = New HotKey(Me.Handle, 1529, Keys.Up Or Keys.Control Or Keys.Alt)
                    booHKN_上 = True
                End If
                If モジュ親父.登録ホットキー.グロ矢下 <> "" Then
                    HKN_下 = New HotKey(Me.Handle, 1530, Keys.Down Or Keys.Control Or Keys.Alt)
                    booHKN_下 = True
                End If
                If モジュ親父.登録ホットキー.グロ矢左 <> "" Then
                    HKN_左 = New HotKey(Me.Handle, 1531, Keys.Left Or Keys.Control Or Keys.Alt)
                    booHKN_左 = True
                End If

                If モジュ親父.登録ホットキー.グロ矢右 <> "" Then
                    HKN_右 = New HotKey(Me.Handle, 1532, Keys.Right Or Keys.Control Or Keys.Alt)
                    booHKN_右 = True
                End If

                ' This group registers Control with no other modifier and reuses the same suffixes
                ' with a leading 2. Ctrl+A is 2581 where Ctrl+Alt+A is 1581, and its results go
                ' into the HKC_/booHKC_ fields.
                If モジュ親父.登録ホットキー.グコ0 <> "" Then
                    ' Combinations that differ only in their modifiers count as separate
                    ' registrations, so Ctrl+0 (2571) and Ctrl+Alt+0 (1571) can both be active at
                    ' once.
                    HKC_0 = New HotKey(Me.Handle, 2571, Keys.D0 Or Keys.Control)
                    booHKC_0 = True
                End If

                If モジュ親父.登録ホットキー.グコ1 <> "" Then
                    HKC_1 = New HotKey(Me.Handle, 2572, Keys.D1 Or Keys.Control)
                    booHKC_1 = True
                End If

                If モジュ親父.登録ホットキー.グコ2 <> "" Then
                    HKC_2 = New HotKey(Me.Handle, 2573, Keys.D2 Or Keys.Control)
                    booHKC_2 = True
                End If

                If モジュ親父.登録ホットキー.グコ3 <> "" Then
                    HKC_3 = New HotKey(Me.Handle, 2574, Keys.D3 Or Keys.Control)
                    booHKC_3 = True
                End If

                If モジュ親父.登録ホットキー.グコ4 <> "" Then
                    HKC_4 = New HotKey(Me.Handle, 2575, Keys.D4 Or Keys.Control)
                    booHKC_4 = True
                End If

                If モジュ親父.登録ホットキー.グコ5 <> "" Then
                    HKC_5 = New HotKey(Me.Handle, 2576, Keys.D5 Or Keys.Control)
                    booHKC_5 = True
                End If

                If モジュ親父.登録ホットキー.グコ6 <> "" Then
                    HKC_6 = New HotKey(Me.Handle, 2577, Keys.D6 Or Keys.Control)
                    booHKC_6 = True
                End If

                If モジュ親父.登録ホットキー.グコ7 <> "" Then
                    HKC_7 = New HotKey(Me.Handle, 2578, Keys.D7 Or Keys.Control)
                    booHKC_7 = True
                End If

                If モジュ親父.登録ホットキー.グコ8 <> "" Then
                    HKC_8 = New HotKey(Me.Handle, 2579, Keys.D8 Or Keys.Control)
                    booHKC_8 = True
                End If

                If モジュ親父.登録ホットキー.グコ9 <> "" Then
                    HKC_9 = New HotKey(Me.Handle, 2580, Keys.D9 Or Keys.Control)
                    booHKC_9 = True
                End If

                If モジュ親父.登録ホットキー.グコA <> "" Then
                    HKC_A = New HotKey(Me.Handle, 2581, Keys.A Or Keys.Control)
                    booHKC_A = True
                End If

                If モジュ親父.登録ホットキー.グコB <> "" Then
                    HKC_B = New HotKey(Me.Handle, 2582, Keys.B Or Keys.Control)
                    booHKC_B = True
                End If

                If モジュ親父.登録ホットキー.グコC <> "" Then
                    HKC_C = New HotKey(Me.Handle, 2583, Keys.C Or Keys.Control)
                    booHKC_C = True
                End If

                If モジュ親父.登録ホットキー.グコD <> "" Then
                    HKC_D = New HotKey(Me.Handle, 2584, Keys.D Or Keys.Control)
                    booHKC_D = True
                End If

                If モジュ親父.登録ホットキー.グコE <> "" Then
                    HKC_E = New HotKey(Me.Handle, 2585, Keys.E Or Keys.Control)
                    booHKC_E = True
                End If

                If モジュ親父.登録ホットキー.グコF <> "" Then
                    HKC_F = New HotKey(Me.Handle, 2586, Keys.F Or Keys.Control)
                    booHKC_F = True
                End If

                If モジュ親父.登録ホットキー.グコG <> "" Then
                    HKC_G = New HotKey(Me.Handle, 2587, Keys.G Or Keys.Control)
                    booHKC_G = True
                End If

                If モジュ親父.登録ホットキー.グコH <> "" Then
                    HKC_H = New HotKey(Me.Handle, 2588, Keys.H Or Keys.Control)
                    booHKC_H = True
                End If

                If モジュ親父.登録ホットキー.グコI <> "" Then
                    HKC_I = New HotKey(Me.Handle, 2589, Keys.I Or Keys.Control)
                    booHKC_I = True
                End If

                If モジュ親父.登録ホットキー.グコJ <> "" Then
                    HKC_J = New HotKey(Me.Handle, 2590, Keys.J Or Keys.Control)
                    booHKC_J = True
                End If

                If モジュ親父.登録ホットキー.グコK <> "" Then
                    HKC_K = New HotKey(Me.Handle, 2591, Keys.K Or Keys.Control)
                    booHKC_K = True
                End If

                If モジュ親父.登録ホットキー.グコL <> "" Then
                    HKC_L = New HotKey(Me.Handle, 2592, Keys.L Or Keys.Control)
                    booHKC_L = True
                End If

                If モジュ親父.登録ホットキー.グコM <> "" Then
                    HKC_M = New HotKey(Me.Handle, 2593, Keys.M Or Keys.Control)
                    booHKC_M = True
                End If

                If モジュ親父.登録ホットキー.グコN <> "" Then
                    HKC_N = New HotKey(Me.Handle, 2594, Keys.N Or Keys.Control)
                    booHKC_N = True
                End If

                If モジュ親父.登録ホットキー.グコO <> "" Then
                    HKC_O = New HotKey(Me.Handle, 2595, Keys.O Or Keys.Control)
                    booHKC_O = True
                End If
                If モジュ親父.登録ホットキー.グコP <> "" Then
                    HKC_P = New HotKey(Me.Handle, 2596, Keys.P Or Keys.Control)
                    booHKC_P = True
                End If

                If モジュ親父.登録ホットキー.グコQ <> "" Then
                    HKC_Q = New HotKey(Me.Handle, 2597, Keys.Q Or Keys.Control)
                    booHKC_Q = True
                End If

                If モジュ親父.登録ホットキー.グコR <> "" Then
                    HKC_R = New HotKey(Me.Handle, 2598, Keys.R Or Keys.Control)
                    booHKC_R = True
                End If

                If モジュ親父.登録ホットキー.グコS <> "" Then
                    HKC_S = New HotKey(Me.Handle, 2599, Keys.S Or Keys.Control)
                    booHKC_S = True
                End If

                If モジュ親父.登録ホットキー.グコT <> "" Then
                    ' As in the first group, T restarts the numbering at 2510 rather than
                    ' continuing from 2599.
                    HKC_T = New HotKey(Me.Handle, 2510, Keys.T Or Keys.Control)
                    booHKC_T = True
                End If

                If モジュ親父.登録ホットキー.グコU <> "" Then
                    HKC_U = New HotKey(Me.Handle, 2511, Keys.U Or Keys.Control)
                    booHKC_U = True
                End If

                If モジュ親父.登録ホットキー.グコV <> "" Then
                    HKC_V = New HotKey(Me.Handle, 2512, Keys.V Or Keys.Control)
                    booHKC_V = True
                End If

                If モジュ親父.登録ホットキー.グコW <> "" Then
                    HKC_W = New HotKey(Me.Handle, 2513, Keys.W Or Keys.Control)
                    booHKC_W = True
                End If

                If モジュ親父.登録ホットキー.グコX <> "" Then
                    HKC_X = New HotKey(Me.Handle, 2514, Keys.X Or Keys.Control)
                    booHKC_X = True
                End If

                If モジュ親父.登録ホットキー.グコY <> "" Then
                    HKC_Y = New HotKey(Me.Handle, 2515, Keys.Y Or Keys.Control)
                    booHKC_Y = True
                End If

                If モジュ親父.登録ホットキー.グコZ <> "" Then
                    HKC_Z = New HotKey(Me.Handle, 2516, Keys.Z Or Keys.Control)
                    booHKC_Z = True
                End If

                If モジュ親父.登録ホットキー.グコF1 <> "" Then
                    ' Ctrl-only function keys run from 2517 for F1 up to 2528 for F12.
                    HKC_F1 = New HotKey(Me.Handle, 2517, Keys.F1 Or Keys.Control)
                    booHKC_F1 = True
                End If

                If モジュ親父.登録ホットキー.グコF2 <> "" Then
                    HKC_F2 = New HotKey(Me.Handle, 2518, Keys.F2 Or Keys.Control)
                    booHKC_F2 = True
                End If

                If モジュ親父.登録ホットキー.グコF3 <> "" Then
                    HKC_F3 = New HotKey(Me.Handle, 2519, Keys.F3 Or Keys.Control)
                    booHKC_F3 = True
                End If

                If モジュ親父.登録ホットキー.グコF4 <> "" Then
                    HKC_F4 = New HotKey(Me.Handle, 2520, Keys.F4 Or Keys.Control)
                    booHKC_F4 = True
                End If

                If モジュ親父.登録ホットキー.グコF5 <> "" Then
                    HKC_F5 = New HotKey(Me.Handle, 2521, Keys.F5 Or Keys.Control)
                    booHKC_F5 = True
                End If

                If モジュ親父.登録ホットキー.グコF6 <> "" Then
                    HKC_F6 = New HotKey(Me.Handle, 2522, Keys.F6 Or Keys.Control)
                    booHKC_F6 = True
                End If

                If モジュ親父.登録ホットキー.グコF7 <> "" Then
                    HKC_F7 = New HotKey(Me.Handle, 2523, Keys.F7 Or Keys.Control)
                    booHKC_F7 = True
                End If

                If モジュ親父.登録ホットキー.グコF8 <> "" Then
                    HKC_F8 = New HotKey(Me.Handle, 2524, Keys.F8 Or Keys.Control)
                    booHKC_F8 = True
                End If

                If モジュ親父.登録ホットキー.グコF9 <> "" Then
                    HKC_F9 = New HotKey(Me.Handle, 2525, Keys.F9 Or Keys.Control)
                    booHKC_F9 = True
                End If

                If モジュ親父.登録ホットキー.グコF10 <> "" Then
                    HKC_F10 = New HotKey(Me.Handle, 2526, Keys.F10 Or Keys.Control)
                    booHKC_F10 = True
                End If

                If モジュ親父.登録ホットキー.グコF11 <> "" Then
                    HKC_F11 = New HotKey(Me.Handle, 2527, Keys.F11 Or Keys.Control)
                    booHKC_F11 = True
                End If

                If モジュ親父.登録ホットキー.グコF12 <> "" Then
                    HKC_F12 = New HotKey(Me.Handle, 2528, Keys.F12 Or Keys.Control)
                    booHKC_F12 = True
                End If

                ' These arrow slots also register Ctrl alone, like the rest of this group.
                If モジュ親父.登録ホットキー.グコ矢上 <> "" Then
                    HKC_上 = New HotKey(Me.Handle, 2529, Keys.Up Or Keys.Control)
                    booHKC_上 = True
                End If
                If モジュ親父.登録ホットキー.グコ矢下 <> "" Then
                    HKC_下 = New HotKey(Me.Handle, 2530, Keys.Down Or Keys.Control)
                    booHKC_下 = True
                End If
                If モジュ親父.登録ホットキー.グコ矢左 <> "" Then
                    HKC_左 = New HotKey(Me.Handle, 2531, Keys.Left Or Keys.Control)
                    booHKC_左 = True
                End If
                If モジュ親父.登録ホットキー.グコ矢右 <> "" Then
                    HKC_右 = New HotKey(Me.Handle, 2532, Keys.Right Or Keys.Control)
                    booHKC_右 = True
                End If

                ' The third group registers Alt with no other modifier, using the suffixes again
                ' with a leading 3, for example 3571 for Alt+0. Results go into the HKS_/booHKS_
                ' fields.
                If モジュ親父.登録ホットキー.グシ0 <> "" Then
                    HKS_0 = New HotKey(Me.Handle, 3571, Keys.D0 Or Keys.Alt)
                    booHKS_0 = True
                End If

                If モジュ親父.登録ホットキー.グシ1 <> "" Then
                    HKS_1 = New HotKey(Me.Handle, 3572, Keys.D1 Or Keys.Alt)
                    booHKS_1 = True
                End If

                If モジュ親父.登録ホットキー.グシ2 <> "" Then
                    HKS_2 = New HotKey(Me.Handle, 3573, Keys.D2 Or Keys.Alt)
                    booHKS_2 = True
                End If

                If モジュ親父.登録ホットキー.グシ3 <> "" Then
                    HKS_3 = New HotKey(Me.Handle, 3574, Keys.D3 Or Keys.Alt)
                    booHKS_3 = True
                End If

                If モジュ親父.登録ホットキー.グシ4 <> "" Then
                    HKS_4 = New HotKey(Me.Handle, 3575, Keys.D4 Or Keys.Alt)
                    booHKS_4 = True
                End If

                If モジュ親父.登録ホットキー.グシ5 <> "" Then
                    HKS_5 = New HotKey(Me.Handle, 3576, Keys.D5 Or Keys.Alt)
                    booHKS_5 = True
                End If

                If モジュ親父.登録ホットキー.グシ6 <> "" Then
                    HKS_6 = New HotKey(Me.Handle, 3577, Keys.D6 Or Keys.Alt)
                    booHKS_6 = True
                End If

                If モジュ親父.登録ホットキー.グシ7 <> "" Then
                    HKS_7 = New HotKey(Me.Handle, 3578, Keys.D7 Or Keys.Alt)
                    booHKS_7 = True
                End If

                If モジュ親父.登録ホットキー.グシ8 <> "" Then
                    HKS_8 = New HotKey(Me.Handle, 3579, Keys.D8 Or Keys.Alt)
                    booHKS_8 = True
                End If

                If モジュ親父.登録ホットキー.グシ9 <> "" Then
                    HKS_9 = New HotKey(Me.Handle, 3580, Keys.D9 Or Keys.Alt)
                    booHKS_9 = True
                End If

                If モジュ親父.登録ホットキー.グシA <> "" Then
                    HKS_A = New HotKey(Me.Handle, 3581, Keys.A Or Keys.Alt)
                    booHKS_A = True
                End If

                If モジュ親父.登録ホットキー.グシB <> "" Then
                    HKS_B = New HotKey(Me.Handle, 3582, Keys.B Or Keys.Alt)
                    booHKS_B = True
                End If

                If モジュ親父.登録ホットキー.グシC <> "" Then
                    HKS_C = New HotKey(Me.Handle, 3583, Keys.C Or Keys.Alt)
                    booHKS_C = True
                End If

                If モジュ親父.登録ホットキー.グシD <> "" Then
                    HKS_D = New HotKey(Me.Handle, 3584, Keys.D Or Keys.Alt)
                    booHKS_D = True
                End If

                If モジュ親父.登録ホットキー.グシE <> "" Then
                    HKS_E = New HotKey(Me.Handle, 3585, Keys.E Or Keys.Alt)
                    booHKS_E = True
                End If

                If モジュ親父.登録ホットキー.グシF <> "" Then
                    HKS_F = New HotKey(Me.Handle, 3586, Keys.F Or Keys.Alt)
                    booHKS_F = True
                End If

                If モジュ親父.登録ホットキー.グシG <> "" Then
                    HKS_G = New HotKey(Me.Handle, 3587, Keys.G Or Keys.Alt)
                    booHKS_G = True
                End If

                If モジュ親父.登録ホットキー.グシH <> "" Then
                    HKS_H = New HotKey(Me.Handle, 3588, Keys.H Or Keys.Alt)
                    booHKS_H = True
                End If

                If モジュ親父.登録ホットキー.グシI <> "" Then
                    HKS_I = New HotKey(Me.Handle, 3589, Keys.I Or Keys.Alt)
                    booHKS_I = True
                End If

                If モジュ親父.登録ホットキー.グシJ <> "" Then
                    HKS_J = New HotKey(Me.Handle, 3590, Keys.J Or Keys.Alt)
                    booHKS_J = True
                End If

                If モジュ親父.登録ホットキー.グシK <> "" Then
                    HKS_K = New HotKey(Me.Handle, 3591, Keys.K Or Keys.Alt)
                    booHKS_K = True
                End If

                If モジュ親父.登録ホットキー.グシL <> "" Then
                    HKS_L = New HotKey(Me.Handle, 3592, Keys.L Or Keys.Alt)
                    booHKS_L = True
                End If

                If モジュ親父.登録ホットキー.グシM <> "" Then
                    HKS_M = New HotKey(Me.Handle, 3593, Keys.M Or Keys.Alt)
                    booHKS_M = True
                End If

                If モジュ親父.登録ホットキー.グシN <> "" Then
                    HKS_N = New HotKey(Me.Handle, 3594, Keys.N Or Keys.Alt)
                    booHKS_N = True
                End If

                If モジュ親父.登録ホットキー.グシO <> "" Then
                    HKS_O = New HotKey(Me.Handle, 3595, Keys.O Or Keys.Alt)
                    booHKS_O = True
                End If

                If モジュ親父.登録ホットキー.グシP <> "" Then
                    HKS_P = New HotKey(Me.Handle, 3596, Keys.P Or Keys.Alt)
                    booHKS_P = True
                End If

                If モジュ親父.登録ホットキー.グシQ <> "" Then
                    HKS_Q = New HotKey(Me.Handle, 3597, Keys.Q Or Keys.Alt)
                    booHKS_Q = True
                End If

                If モジュ親父.登録ホットキー.グシR <> "" Then
                    HKS_R = New HotKey(Me.Handle, 3598, Keys.R Or Keys.Alt)
                    booHKS_R = True
                End If

                If モジュ親父.登録ホットキー.グシS <> "" Then
                    HKS_S = New HotKey(Me.Handle, 3599, Keys.S Or Keys.Alt)
                    booHKS_S = True
                End If

                If モジュ親父.登録ホットキー.グシT <> "" Then
                    ' Alt+T is 3510, following the same restart used at T in the other two groups.
                    HKS_T = New HotKey(Me.Handle, 3510, Keys.T Or Keys.Alt)
                    booHKS_T = True
                End If

                If モジュ親父.登録ホットキー.グシU <> "" Then
                    HKS_U = New HotKey(Me.Handle, 3511, Keys.U Or Keys.Alt)
                    booHKS_U = True
                End If

                If モジュ親父.登録ホットキー.グシV <> "" Then
                    HKS_V = New HotKey(Me.Handle, 3512, Keys.V Or Keys.Alt)
                    booHKS_V = True
                End If

                If モジュ親父.登録ホットキー.グシW <> "" Then
                    HKS_W = New HotKey(Me.Handle, 3513, Keys.W Or Keys.Alt)
                    booHKS_W = True
                End If

                If モジュ親父.登録ホットキー.グシX <> "" Then
                    HKS_X = New HotKey(Me.Handle, 3514, Keys.X Or Keys.Alt)
                    booHKS_X = True
                End If

                If モジュ親父.登録ホットキー.グシY <> "" Then
                    HKS_Y = New HotKey(Me.Handle, 3515, Keys.Y Or Keys.Alt)
                    booHKS_Y = True
                End If

                If モジュ親父.登録ホットキー.グシZ <> "" Then
                    HKS_Z = New HotKey(Me.Handle, 3516, Keys.Z Or Keys.Alt)
                    booHKS_Z = True
                End If

                If モジュ親父.登録ホットキー.グシF1 <> "" Then
                    ' Alt function keys run from 3517 for F1 up to 3528 for F12.
                    HKS_F1 = New HotKey(Me.Handle, 3517, Keys.F1 Or Keys.Alt)
                    booHKS_F1 = True
                End If

                If モジュ親父.登録ホットキー.グシF2 <> "" Then
                    HKS_F2 = New HotKey(Me.Handle, 3518, Keys.F2 Or Keys.Alt)
                    booHKS_F2 = True
                End If

                If モジュ親父.登録ホットキー.グシF3 <> "" Then
                    HKS_F3 = New HotKey(Me.Handle, 3519, Keys.F3 Or Keys.Alt)
                    booHKS_F3 = True
                End If

                If モジュ親父.登録ホットキー.グシF4 <> "" Then
                    HKS_F4 = New HotKey(Me.Handle, 3520, Keys.F4 Or Keys.Alt)
                    booHKS_F4 = True
                End If

                If モジュ親父.登録ホットキー.グシF5 <> "" Then
                    HKS_F5 = New HotKey(Me.Handle, 3521, Keys.F5 Or Keys.Alt)
                    booHKS_F5 = True
                End If

                If モジュ親父.登録ホットキー.グシF6 <> "" Then
                    HKS_F6 = New HotKey(Me.Handle, 3522, Keys.F6 Or Keys.Alt)
                    booHKS_F6 = True
                End If

                If モジュ親父.登録ホットキー.グシF7 <> "" Then
                    HKS_F7 = New HotKey(Me.Handle, 3523, Keys.F7 Or Keys.Alt)
                    booHKS_F7 = True
                End If

                If モジュ親父.登録ホットキー.グシF8 <> "" Then
                    HKS_F8 = New HotKey(Me.Handle, 3524, Keys.F8 Or Keys.Alt)
                    booHKS_F8 = True
                End If

                If モジュ親父.登録ホットキー.グシF9 <> "" Then
                    HKS_F9 = New HotKey(Me.Handle, 3525, Keys.F9 Or Keys.Alt)
                    booHKS_F9 = True
                End If

                If モジュ親父.登録ホットキー.グシF10 <> "" Then
                    HKS_F10 = New HotKey(Me.Handle, 3526, Keys.F10 Or Keys.Alt)
                    booHKS_F10 = True
                End If

                If モジュ親父.登録ホットキー.グシF11 <> "" Then
                    HKS_F11 = New HotKey(Me.Handle, 3527, Keys.F11 Or Keys.Alt)
                    booHKS_F11 = True
                End If

                If モジュ親父.登録ホットキー.グシF12 <> "" Then
                    HKS_F12 = New HotKey(Me.Handle, 3528, Keys.F12 Or Keys.Alt)
                    booHKS_F12 = True
                End If

                If モジュ親父.登録ホットキー.グシ矢上 <> "" Then
                    ' Alt with the arrows uses 3529–3532, in the order up, down, left, right, the
                    ' same order as the other groups.
                    HKS_上 = New HotKey(Me.Handle, 3529, Keys.Up Or Keys.Alt)
                    booHKS_上 = True
                End If
                If モジュ親父.登録ホットキー.グシ矢下 <> "" Then
                    HKS_下 = New HotKey(Me.Handle, 3530, Keys.Down Or Keys.Alt)
                    booHKS_下 = True
                End If
                If モジュ親父.登録ホットキー.グシ矢左 <> "" Then
                    HKS_左 = New HotKey(Me.Handle, 3531, Keys.Left Or Keys.Alt)
                    booHKS_左 = True
                End If

                If モジュ親父.登録ホットキー.グシ矢右 <> "" Then
                    HKS_右 = New HotKey(Me.Handle, 3532, Keys.Right Or Keys.Alt)
                    booHKS_右 = True
                End If

            End If

            ' The list update sits outside the shortcut If, so it runs whether or not any hotkey
            ' was registered. It is skipped only if registration threw.
            Call ノンシリ更新グロリスト()

            ' The main form is repainted before the waiting panel closes, so the user sees the
            ' finished window rather than an unpainted one.
            Me.Refresh()
            毎日窓.Close()

            ' The desktop update runs only when its setting is on. The hotkey-string update that
            ' follows runs every time this point is reached.
            If My.Settings.判定デスクリンク作る Then Call モジュ親父.デスクトップ更新()
            Call モジュ親父.ノンシリ更新ホットキー文字列()

        Catch ex As Exception
            ' If any step above fails, shortcuts are switched off and saved straight away, so the
            ' next launch skips registration entirely. The waiting panel is closed here too, as the
            ' step that closes it may have been skipped.
            Console.WriteLine("ホットキーエラー終了しています")
            毎日窓.Close()
            My.Settings.判定ショートカット使う = False
            My.Settings.Save()
        End Try

        ' The current local time is compared with two fixed cutoffs, and the later cutoff is
        ' checked first. Past both, only the stop branch runs; past only the earlier one, the
        ' warning branch runs; otherwise neither runs. This check sits after the Try, so it runs
        ' even when hotkey setup failed.
        Dim b1 = Date.Now
        Dim lim1 As DateTime = New DateTime(2026, 11, 11)
        Dim lim2 As DateTime = New DateTime(2025, 11, 11)
        If lim1 < b1 Then
            ' The message call receives 10, and the thread then sleeps 10000 ms, which keeps the
            ' UI thread blocked for that long. End then stops the whole program at once, without
            ' the normal form-closing sequence.
            Call 自動的に閉じるメッセージ(
            "使用期限を過ぎました。" & vbNewLine _
         & "ホームページで、最新版をインストールしてください。" & vbNewLine, 10)
            System.Threading.Thread.Sleep(10000)
            End
        ElseIf lim2 < b1 Then
            ' The warning path receives 5 and sleeps 5000 ms, then carries on with startup.
            Call 自動的に閉じるメッセージ(
            "使用期限が近づいています。" & vbNewLine _
         & "アプリを最新版に更新してください。", 5)
            System.Threading.Thread.Sleep(5000)
        End If

        Try

            Dim myDate As Date = Date.Now
            ' The monthly save runs only when the launch falls on the first day of a month. A
            ' launch on the 1st calls it, while a launch on the 2nd or 31st does not.
            If myDate.Day = 1 Then
                ' Any exception from this save is caught by the empty Catch below and ignored, so
                ' a failed save never stops startup.
                Call コマンド勝手に設定保存()
            End If
        Catch ex As Exception

        End Try

        ' Setting TopMost and then clearing it at once lifts the window above other windows a
        ' single time without keeping it pinned there.
        TopMost = True           ' セットする
        TopMost = False          ' セット解除

        ' The final screen refresh runs last, after every setting, hotkey and list update above
        ' has taken effect.
        Call 画面リフレッシュ()

    End Sub

End Class
