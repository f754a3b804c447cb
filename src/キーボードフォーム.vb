''' <summary>
''' Lets the user pick one on-screen key (a digit, a letter, F1–F12 or an arrow) to register under
''' one of twelve イベント種別 modes, and hands the choice back through 決定キー and 決定しました. セット種別 prepares
''' the form for a mode. It records the mode in 作業番号, shows that mode's modifier check boxes and
''' captions, clears every 地 button to white, then paints keys already registered for the mode in
''' turquoise through one 表示更新 method and ボタンセット. Pressing a 地 button goes through キー押した, which
''' stores the key, raises the flag and closes the form. The mode buttons and the L押しながら label call
''' セット種別 again with another mode of the same group, so the form redraws in place.
''' </summary>
Public Class キーボードフォーム
    ''' <summary>このフォームの目的は登録の為のキーボードを選ばせる事である</summary>
    ''' <remarks>キーが選ばれた時、そのキーコードを次のように格納する作りになっている</remarks>
    Friend 決定キー As System.Windows.Forms.Keys = Keys.None
    ''' <summary>キーを選んだ時、このフラグを立てる。決定キーが有効であることの証になる</summary>
    ''' <remarks>このフォームを読んだ側は、このフラグが立ったら、決定キーを読み取る</remarks>
    Friend 決定しました As Boolean = False
    ''' <summary>セット種別で渡された処理番号を格納する</summary>
    ''' <remarks>登録フォームへ入った時の番号を受け取り、キーボードフォームでは変化しないのでただ回す方式にしている</remarks>
    Friend 作業番号 As Integer
    ''' <summary>登録済みのキーの説明。キーごと、更新ごとに作らず、この1つを使い回す</summary>
    Private ReadOnly toolTip1 As New ToolTip()
    ''' <summary>
    ''' Rebuilds the whole form for one mode, so it can run again while the form is open. Each step
    ''' first undoes what an earlier mode may have changed (check boxes hidden, mode buttons black,
    ''' 地 buttons white, the six letter keys enabled) before applying the new mode. A value outside
    ''' the twelve cases matches no branch: both check boxes stay hidden, every key is white and
    ''' enabled, and the captions keep their previous text.
    ''' </summary>
    Friend Sub セット種別(ByVal 処理番号 As Integer)
        Me.作業番号 = 処理番号

        ' Both check boxes start hidden; each case below shows only the modifiers its mode uses.
        Chシフト.Visible = False
        Chコントロール.Visible = False

        ' Each mode is a group (ホットキー, ホットグロー, ボタン, ボタングロー) plus a modifier (起動, コピー, シフト). Local
        ' 起動 modes take no modifier while global 起動 modes take Ctrl and Shift together, which is
        ' why only the global 起動 cases show both boxes.
        Select Case 処理番号
            Case イベント種別.ホットキー起動
                L押しながら.Text = "修飾キーなしで登録"
            Case イベント種別.ホットキーコピー
                Chコントロール.Visible = True
                L押しながら.Text = "Ctrl を押しながら"
            Case イベント種別.ホットキーシフト
                Chシフト.Visible = True
                L押しながら.Text = "Shift を押しながら"
            ' ボタン modes get the same boxes and captions as the matching ホットキー modes, and the later
            ' steps treat the two groups alike as well; they differ only in the value kept in
            ' 作業番号, which the mode buttons use to stay inside the group.
            Case イベント種別.ボタン起動
                L押しながら.Text = "修飾キーなしで登録"
            Case イベント種別.ボタンコピー
                Chコントロール.Visible = True
                L押しながら.Text = "Ctrl を押しながら"
            Case イベント種別.ボタンシフト
                Chシフト.Visible = True
                L押しながら.Text = "Shift を押しながら"
            Case イベント種別.ホットグロー起動
                Chシフト.Visible = True
                Chコントロール.Visible = True
                L押しながら.Text = "Ctrl + Shift を押しながら"
            ' Global Ctrl-only and Shift-only modes add a second caption line warning of clashes
            ' with other applications; the local ones do not.
            Case イベント種別.ホットグローコピー
                Chコントロール.Visible = True
                L押しながら.Text = "Ctrl を押しながら" & vbCrLf & "※他アプリとの競合注意！"
            Case イベント種別.ホットグローシフト
                Chシフト.Visible = True
                L押しながら.Text = "Shift を押しながら" & vbCrLf & "※他アプリとの競合注意！"
            Case イベント種別.ボタングロー起動
                Chシフト.Visible = True
                Chコントロール.Visible = True
                L押しながら.Text = "Ctrl + Shift を押しながら"
            Case イベント種別.ボタングローコピー
                Chコントロール.Visible = True
                L押しながら.Text = "Ctrl を押しながら" & vbCrLf & "※他アプリとの競合注意！"
            Case イベント種別.ボタングローシフト
                Chシフト.Visible = True
                L押しながら.Text = "Shift を押しながら" & vbCrLf & "※他アプリとの競合注意！"
        End Select

        ' Mode buttons go back to black so that only the one re-marked magenta below stands out
        ' after a mode switch.
        Bノーマル.ForeColor = Color.Black
        Bシフト同時.ForeColor = Color.Black
        Bコントロール同時.ForeColor = Color.Black
        'まず色をリセットする
        ボタン色初期化()
        やばいボタン有効化()
        ' ホットキー and ボタン modes with the same modifier read the same registry fields, e.g. ボタンコピー
        ' and ホットキーコピー both paint from the キコ set; the グロー pairs share likewise. The colour reset
        ' above has to come first, or turquoise keys from the previous mode would stay lit.
        Select Case 処理番号
            Case イベント種別.ホットキー起動, イベント種別.ボタン起動
                ホットキー表示更新()
                Bノーマル.ForeColor = Color.Magenta
            Case イベント種別.ホットキーコピー, イベント種別.ボタンコピー
                ホットキコ表示更新()
                Bコントロール同時.ForeColor = Color.Magenta
                やばいボタン無効化()
            Case イベント種別.ホットキーシフト, イベント種別.ボタンシフト
                ホットキシ表示更新()
                Bシフト同時.ForeColor = Color.Magenta
            Case イベント種別.ホットグロー起動, イベント種別.ボタングロー起動
                ホットグロ表示更新()
                Bノーマル.ForeColor = Color.Magenta
            Case イベント種別.ホットグローコピー, イベント種別.ボタングローコピー
                ホットグコ表示更新()
                Bコントロール同時.ForeColor = Color.Magenta
                やばいボタン無効化()
            Case イベント種別.ホットグローシフト, イベント種別.ボタングローシフト
                ホットグシ表示更新()
                Bシフト同時.ForeColor = Color.Magenta
        End Select
        ' The group alone decides the normal button's caption and the heading: local groups
        ' register a lone key, global groups register under Ctrl + Shift.
        Select Case 処理番号
            Case イベント種別.ホットキー起動, イベント種別.ホットキーコピー, イベント種別.ホットキーシフト, イベント種別.ボタン起動, イベント種別.ボタンコピー, イベント種別.ボタンシフト
                Bノーマル.Text = "単独ボタンで登録します"
                Lラベル.Text = "ローカルホットキーに登録するボタンを選んでください"
            Case イベント種別.ホットグロー起動, イベント種別.ホットグローコピー, イベント種別.ホットグローシフト, イベント種別.ボタングロー起動, イベント種別.ボタングローコピー, イベント種別.ボタングローシフト
                Bノーマル.Text = "Ctrl + Shft キーを同時に押しながら"
                Lラベル.Text = "グローバルホットキーに登録するボタンを選んでください"
        End Select

    End Sub
    ''' <summary>
    ''' Re-enables 地A, 地C, 地X, 地Z, 地V and 地S; セット種別 calls it on every mode change, before a Ctrl
    ''' mode may disable them again.
    ''' </summary>
    Public Sub やばいボタン有効化()
        Dim タグ As Boolean
        タグ = True
        地A.Enabled = タグ
        地C.Enabled = タグ
        地X.Enabled = タグ
        地Z.Enabled = タグ
        地V.Enabled = タグ
        地S.Enabled = タグ
    End Sub
    ''' <summary>
    ''' Disables the same six keys that やばいボタン有効化 enables; セット種別 calls it only for the コピー (Ctrl)
    ''' modes, so those letters cannot be picked with Ctrl.
    ''' </summary>
    Public Sub やばいボタン無効化()
        Dim タグ As Boolean
        タグ = False
        地A.Enabled = タグ
        地C.Enabled = タグ
        地X.Enabled = タグ
        地Z.Enabled = タグ
        地V.Enabled = タグ
        地S.Enabled = タグ
    End Sub
    ''' <summary>
    ''' Paints white every control for which 文字列取得左から(Name, 1, True) returns 地, undoing ボタンセット's
    ''' turquoise. Only the form's direct Controls are visited, and Tag and tooltip text stay as
    ''' ボタンセット last set them.
    ''' </summary>
    Public Sub ボタン色初期化()
        For Each item As Control In Me.Controls
            If 文字列取得左から(item.Name, 1, True) = "地" Then
                item.BackColor = Color.White
            End If
        Next
    End Sub
    ''' <summary>
    ''' Marks one key button as already registered. The button named キー turns turquoise, and the
    ''' display text that ホットキー登録文字列取得 derives from 文字列 goes into its Tag and its tooltip.
    ''' </summary>
    Public Sub ボタンセット(ByVal キー As String, ByVal 文字列 As String)
        ' An empty registry value means nothing is bound, so the button keeps the white from
        ' ボタン色初期化 and gets no new tooltip.
        If 文字列 = "" Then Exit Sub
        Dim 取得文字列 As String = 宣言.モジュ親父.登録ホットキー.ホットキー登録文字列取得(文字列)
        'キーに"地d0"等が入って、文字列には"A"等が入ってくる
        Dim t() As Control
        ' Find also searches child containers; when no control has that name the array is empty
        ' and nothing is painted.
        t = Me.Controls.Find(キー, True)
        If t.Length > 0 Then
            'コントロールが存在する
            'ボタンに見えるcheckboxに変換する
            Dim b As CheckBox = t(0)
            ' Only the first match is used; turquoise is the registered colour that ボタン色初期化 clears
            ' on the next mode change.
            b.BackColor = Color.Turquoise
            b.Tag = 取得文字列
            ' The shared toolTip1 gets the same timings on each call: it appears after 300 ms,
            ' hides after 2000 ms, and shows even while the form is inactive.
            toolTip1.InitialDelay = 300
            toolTip1.ReshowDelay = 300
            toolTip1.AutoPopDelay = 2000
            toolTip1.ShowAlways = True
            toolTip1.SetToolTip(b, 取得文字列)
        End If

    End Sub
    ''' <summary>
    ''' Closes without touching 決定キー or 決定しました, so the caller sees the flag as it was, which is
    ''' False on a freshly created form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'キーキャンセル
        Me.Close()
    End Sub
    ''' <summary>
    ''' Single exit for a chosen key. The key is stored before the flag is raised and Close comes
    ''' last, so both are already set when the form closes.
    ''' </summary>
    Public Sub キー押した(キー As System.Windows.Forms.Keys)
        'キーが押された時またはボタンを押した時にボタンによりキーコードを取得してここへ投げ込む
        Me.決定キー = キー
        決定しました = True
        Close()
    End Sub

    ''' <summary>
    ''' Every 地 button reports its key on MouseDown rather than Click, so the press itself picks the
    ''' key and closes the form without waiting for the mouse-up.
    ''' </summary>
    Private Sub CheckBox12マウスダウン(sender As Object, e As EventArgs) Handles 地F1.MouseDown
        キー押した(Keys.F1)
    End Sub

    Private Sub CheckBox49マウスダウン(sender As Object, e As EventArgs) Handles 地F2.MouseDown
        キー押した(Keys.F2)
    End Sub

    Private Sub CheckBox32マウスダウン(sender As Object, e As EventArgs) Handles 地f3.MouseDown
        キー押した(Keys.F3)
    End Sub

    Private Sub CheckBox33マウスダウン(sender As Object, e As EventArgs) Handles 地f4.MouseDown
        キー押した(Keys.F4)
    End Sub

    Private Sub CheckBox34マウスダウン(sender As Object, e As EventArgs) Handles 地f5.MouseDown
        キー押した(Keys.F5)
    End Sub

    Private Sub CheckBox35マウスダウン(sender As Object, e As EventArgs) Handles 地f6.MouseDown
        キー押した(Keys.F6)
    End Sub

    Private Sub CheckBox43マウスダウン(sender As Object, e As EventArgs) Handles 地f7.MouseDown
        キー押した(Keys.F7)
    End Sub

    Private Sub CheckBox44マウスダウン(sender As Object, e As EventArgs) Handles 地f8.MouseDown
        キー押した(Keys.F8)
    End Sub

    Private Sub CheckBox45マウスダウン(sender As Object, e As EventArgs) Handles 地f9.MouseDown
        キー押した(Keys.F9)
    End Sub

    Private Sub CheckBox46マウスダウン(sender As Object, e As EventArgs) Handles 地f10.MouseDown
        キー押した(Keys.F10)
    End Sub

    ''' <summary>
    ''' The F11 and F12 buttons are named 地11 and 地12, without an f; the 表示更新 methods pass the same
    ''' names to ボタンセット.
    ''' </summary>
    Private Sub CheckBox47マウスダウン(sender As Object, e As EventArgs) Handles 地11.MouseDown
        キー押した(Keys.F11)
    End Sub

    Private Sub CheckBox48マウスダウン(sender As Object, e As EventArgs) Handles 地12.MouseDown
        キー押した(Keys.F12)
    End Sub

    ''' <summary>
    ''' Digit buttons map to the top-row Keys.D0–D9 values, not the numeric keypad keys.
    ''' </summary>
    Private Sub CheckBox1マウスダウン(sender As Object, e As EventArgs) Handles 地d1.MouseDown
        キー押した(Keys.D1)
    End Sub

    Private Sub CheckBox2マウスダウン(sender As Object, e As EventArgs) Handles 地d2.MouseDown
        キー押した(Keys.D2)
    End Sub

    Private Sub CheckBox3マウスダウン(sender As Object, e As EventArgs) Handles 地d3.MouseDown
        キー押した(Keys.D3)
    End Sub

    Private Sub CheckBox4マウスダウン(sender As Object, e As EventArgs) Handles 地d4.MouseDown
        キー押した(Keys.D4)
    End Sub

    Private Sub CheckBox5マウスダウン(sender As Object, e As EventArgs) Handles 地d5.MouseDown
        キー押した(Keys.D5)
    End Sub

    Private Sub CheckBox6マウスダウン(sender As Object, e As EventArgs) Handles 地d6.MouseDown
        キー押した(Keys.D6)
    End Sub

    Private Sub CheckBox7マウスダウン(sender As Object, e As EventArgs) Handles 地d7.MouseDown
        キー押した(Keys.D7)
    End Sub

    Private Sub CheckBox8マウスダウン(sender As Object, e As EventArgs) Handles 地d8.MouseDown
        キー押した(Keys.D8)
    End Sub

    Private Sub CheckBox9マウスダウン(sender As Object, e As EventArgs) Handles 地d9.MouseDown
        キー押した(Keys.D9)
    End Sub

    Private Sub CheckBox10マウスダウン(sender As Object, e As EventArgs) Handles 地d0.MouseDown
        キー押した(Keys.D0)
    End Sub


    ''' <summary>
    ''' Letter handlers follow the keyboard rows Q–P, A–L and Z–M. 地A, 地C, 地X, 地Z, 地V and 地S can be
    ''' disabled by やばいボタン無効化, and a disabled control receives no MouseDown, so those keys cannot be
    ''' returned in Ctrl modes.
    ''' </summary>
    Private Sub CheckBox37マウスダウン(sender As Object, e As EventArgs) Handles 地Q.MouseDown
        キー押した(Keys.Q)
    End Sub

    Private Sub CheckBox38マウスダウン(sender As Object, e As EventArgs) Handles 地W.MouseDown
        キー押した(Keys.W)
    End Sub

    Private Sub CheckBox39マウスダウン(sender As Object, e As EventArgs) Handles 地E.MouseDown
        キー押した(Keys.E)
    End Sub

    Private Sub CheckBox40マウスダウン(sender As Object, e As EventArgs) Handles 地R.MouseDown
        キー押した(Keys.R)
    End Sub

    Private Sub CheckBox41マウスダウン(sender As Object, e As EventArgs) Handles 地T.MouseDown
        キー押した(Keys.T)
    End Sub

    Private Sub CheckBox42マウスダウン(sender As Object, e As EventArgs) Handles 地Y.MouseDown
        キー押した(Keys.Y)
    End Sub

    Private Sub CheckBox11マウスダウン(sender As Object, e As EventArgs) Handles 地U.MouseDown
        キー押した(Keys.U)
    End Sub

    Private Sub CheckBox13マウスダウン(sender As Object, e As EventArgs) Handles 地I.MouseDown
        キー押した(Keys.I)
    End Sub

    Private Sub CheckBox14マウスダウン(sender As Object, e As EventArgs) Handles 地O.MouseDown
        キー押した(Keys.O)
    End Sub

    Private Sub CheckBox15マウスダウン(sender As Object, e As EventArgs) Handles 地P.MouseDown
        キー押した(Keys.P)
    End Sub

    Private Sub CheckBox16マウスダウン(sender As Object, e As EventArgs) Handles 地A.MouseDown
        キー押した(Keys.A)
    End Sub

    Private Sub CheckBox17マウスダウン(sender As Object, e As EventArgs) Handles 地S.MouseDown
        キー押した(Keys.S)
    End Sub

    Private Sub CheckBox18マウスダウン(sender As Object, e As EventArgs) Handles 地D.MouseDown
        キー押した(Keys.D)
    End Sub

    Private Sub CheckBox19マウスダウン(sender As Object, e As EventArgs) Handles 地F.MouseDown
        キー押した(Keys.F)
    End Sub

    Private Sub CheckBox20マウスダウン(sender As Object, e As EventArgs) Handles 地G.MouseDown
        キー押した(Keys.G)
    End Sub

    Private Sub CheckBox21マウスダウン(sender As Object, e As EventArgs) Handles 地H.MouseDown
        キー押した(Keys.H)
    End Sub

    Private Sub CheckBox22マウスダウン(sender As Object, e As EventArgs) Handles 地J.MouseDown
        キー押した(Keys.J)
    End Sub

    Private Sub CheckBox23マウスダウン(sender As Object, e As EventArgs) Handles 地K.MouseDown
        キー押した(Keys.K)
    End Sub

    Private Sub CheckBox24マウスダウン(sender As Object, e As EventArgs) Handles 地L.MouseDown
        キー押した(Keys.L)
    End Sub

    Private Sub CheckBox25マウスダウン(sender As Object, e As EventArgs) Handles 地Z.MouseDown
        キー押した(Keys.Z)
    End Sub

    Private Sub CheckBox26マウスダウン(sender As Object, e As EventArgs) Handles 地X.MouseDown
        キー押した(Keys.X)
    End Sub

    Private Sub CheckBox27マウスダウン(sender As Object, e As EventArgs) Handles 地C.MouseDown
        キー押した(Keys.C)
    End Sub

    Private Sub CheckBox28マウスダウン(sender As Object, e As EventArgs) Handles 地V.MouseDown
        キー押した(Keys.V)
    End Sub

    Private Sub CheckBox29マウスダウン(sender As Object, e As EventArgs) Handles 地B.MouseDown
        キー押した(Keys.B)
    End Sub

    Private Sub CheckBox30マウスダウン(sender As Object, e As EventArgs) Handles 地N.MouseDown
        キー押した(Keys.N)
    End Sub

    Private Sub CheckBox31マウスダウン(sender As Object, e As EventArgs) Handles 地M.MouseDown
        キー押した(Keys.M)
    End Sub

    ''' <summary>
    ''' Arrow buttons map to Keys.Up, Down, Left and Right; ボタンセット reaches them through the names
    ''' 地上, 地下, 地左 and 地右.
    ''' </summary>
    Private Sub CheckBox上マウスダウン(sender As Object, e As EventArgs) Handles 地上.MouseDown
        キー押した(Keys.Up)
    End Sub

    Private Sub CheckBox下マウスダウン(sender As Object, e As EventArgs) Handles 地下.MouseDown
        キー押した(Keys.Down)
    End Sub

    Private Sub CheckBox左マウスダウン(sender As Object, e As EventArgs) Handles 地左.MouseDown
        キー押した(Keys.Left)
    End Sub

    Private Sub CheckBox右マウスダウン(sender As Object, e As EventArgs) Handles 地右.MouseDown
        キー押した(Keys.Right)
    End Sub
    '設定済みボタンに登録内容を表示するのはこのメソッドの役目である
    Public Sub ホットキー表示更新()
        'キーに"地d0"等が入って、文字列には"A"等が入ってくる
        With 宣言.モジュ親父.登録ホットキー
            ボタンセット("地d0", .キー0)
            ボタンセット("地d1", .キー1)
            ボタンセット("地d2", .キー2)
            ボタンセット("地d3", .キー3)
            ボタンセット("地d4", .キー4)
            ボタンセット("地d5", .キー5)
            ボタンセット("地d6", .キー6)
            ボタンセット("地d7", .キー7)
            ボタンセット("地d8", .キー8)
            ボタンセット("地d9", .キー9)
            ボタンセット("地A", .キーA)
            ボタンセット("地B", .キーB)
            ボタンセット("地C", .キーC)
            ボタンセット("地D", .キーD)
            ボタンセット("地E", .キーE)
            ボタンセット("地f", .キーF)
            ボタンセット("地G", .キーG)
            ボタンセット("地H", .キーH)
            ボタンセット("地I", .キーI)
            ボタンセット("地J", .キーJ)
            ボタンセット("地K", .キーK)
            ボタンセット("地L", .キーL)
            ボタンセット("地M", .キーM)
            ボタンセット("地N", .キーN)
            ボタンセット("地O", .キーO)
            ボタンセット("地P", .キーP)
            ボタンセット("地Q", .キーQ)
            ボタンセット("地R", .キーR)
            ボタンセット("地S", .キーS)
            ボタンセット("地T", .キーT)
            ボタンセット("地U", .キーU)
            ボタンセット("地V", .キーV)
            ボタンセット("地W", .キーW)
            ボタンセット("地X", .キーX)
            ボタンセット("地Y", .キーY)
            ボタンセット("地Z", .キーZ)
            ボタンセット("地f1", .キーF1)
            ボタンセット("地f2", .キーF2)
            ボタンセット("地f3", .キーF3)
            ボタンセット("地f4", .キーF4)
            ボタンセット("地f5", .キーF5)
            ボタンセット("地f6", .キーF6)
            ボタンセット("地f7", .キーF7)
            ボタンセット("地f8", .キーF8)
            ボタンセット("地f9", .キーF9)
            ボタンセット("地f10", .キーF10)
            ボタンセット("地11", .キーF11)
            ボタンセット("地12", .キーF12)
            ボタンセット("地上", .キー上)
            ボタンセット("地下", .キー下)
            ボタンセット("地左", .キー左)
            ボタンセット("地右", .キー右)
        End With
    End Sub
    ''' <summary>
    ''' Same button-by-button mapping as ホットキー表示更新, but reading the グロ fields of 登録ホットキー, with the
    ''' arrows taken from グロ矢上 and its siblings. セット種別 uses it for both ホットグロー起動 and ボタングロー起動.
    ''' </summary>
    Public Sub ホットグロ表示更新()
        'キーに"地d0"等が入って、文字列には"A"等が入ってくる
        With 宣言.モジュ親父.登録ホットキー
            ボタンセット("地d0", .グロ0)
            ボタンセット("地d1", .グロ1)
            ボタンセット("地d2", .グロ2)
            ボタンセット("地d3", .グロ3)
            ボタンセット("地d4", .グロ4)
            ボタンセット("地d5", .グロ5)
            ボタンセット("地d6", .グロ6)
            ボタンセット("地d7", .グロ7)
            ボタンセット("地d8", .グロ8)
            ボタンセット("地d9", .グロ9)
            ボタンセット("地A", .グロA)
            ボタンセット("地B", .グロB)
            ボタンセット("地C", .グロC)
            ボタンセット("地D", .グロD)
            ボタンセット("地E", .グロE)
            ボタンセット("地f", .グロF)
            ボタンセット("地G", .グロG)
            ボタンセット("地H", .グロH)
            ボタンセット("地I", .グロI)
            ボタンセット("地J", .グロJ)
            ボタンセット("地K", .グロK)
            ボタンセット("地L", .グロL)
            ボタンセット("地M", .グロM)
            ボタンセット("地N", .グロN)
            ボタンセット("地O", .グロO)
            ボタンセット("地P", .グロP)
            ボタンセット("地Q", .グロQ)
            ボタンセット("地R", .グロR)
            ボタンセット("地S", .グロS)
            ボタンセット("地T", .グロT)
            ボタンセット("地U", .グロU)
            ボタンセット("地V", .グロV)
            ボタンセット("地W", .グロW)
            ボタンセット("地X", .グロX)
            ボタンセット("地Y", .グロY)
            ボタンセット("地Z", .グロZ)
            ボタンセット("地f1", .グロF1)
            ボタンセット("地f2", .グロF2)
            ボタンセット("地f3", .グロF3)
            ボタンセット("地f4", .グロF4)
            ボタンセット("地f5", .グロF5)
            ボタンセット("地f6", .グロF6)
            ボタンセット("地f7", .グロF7)
            ボタンセット("地f8", .グロF8)
            ボタンセット("地f9", .グロF9)
            ボタンセット("地f10", .グロF10)
            ボタンセット("地11", .グロF11)
            ボタンセット("地12", .グロF12)
            ボタンセット("地上", .グロ矢上)
            ボタンセット("地下", .グロ矢下)
            ボタンセット("地左", .グロ矢左)
            ボタンセット("地右", .グロ矢右)
        End With
    End Sub
    ''' <summary>
    ''' Paints registered keys from the キコ fields. ホットキーコピー and ボタンコピー share it, and セット種別 disables
    ''' the six letter keys right after it.
    ''' </summary>
    Public Sub ホットキコ表示更新()
        'キーに"地d0"等が入って、文字列には"A"等が入ってくる
        With 宣言.モジュ親父.登録ホットキー
            ボタンセット("地d0", .キコ0)
            ボタンセット("地d1", .キコ1)
            ボタンセット("地d2", .キコ2)
            ボタンセット("地d3", .キコ3)
            ボタンセット("地d4", .キコ4)
            ボタンセット("地d5", .キコ5)
            ボタンセット("地d6", .キコ6)
            ボタンセット("地d7", .キコ7)
            ボタンセット("地d8", .キコ8)
            ボタンセット("地d9", .キコ9)
            ボタンセット("地A", .キコA)
            ボタンセット("地B", .キコB)
            ボタンセット("地C", .キコC)
            ボタンセット("地D", .キコD)
            ボタンセット("地E", .キコE)
            ボタンセット("地f", .キコF)
            ボタンセット("地G", .キコG)
            ボタンセット("地H", .キコH)
            ボタンセット("地I", .キコI)
            ボタンセット("地J", .キコJ)
            ボタンセット("地K", .キコK)
            ボタンセット("地L", .キコL)
            ボタンセット("地M", .キコM)
            ボタンセット("地N", .キコN)
            ボタンセット("地O", .キコO)
            ボタンセット("地P", .キコP)
            ボタンセット("地Q", .キコQ)
            ボタンセット("地R", .キコR)
            ボタンセット("地S", .キコS)
            ボタンセット("地T", .キコT)
            ボタンセット("地U", .キコU)
            ボタンセット("地V", .キコV)
            ボタンセット("地W", .キコW)
            ボタンセット("地X", .キコX)
            ボタンセット("地Y", .キコY)
            ボタンセット("地Z", .キコZ)
            ボタンセット("地f1", .キコF1)
            ボタンセット("地f2", .キコF2)
            ボタンセット("地f3", .キコF3)
            ボタンセット("地f4", .キコF4)
            ボタンセット("地f5", .キコF5)
            ボタンセット("地f6", .キコF6)
            ボタンセット("地f7", .キコF7)
            ボタンセット("地f8", .キコF8)
            ボタンセット("地f9", .キコF9)
            ボタンセット("地f10", .キコF10)
            ボタンセット("地11", .キコF11)
            ボタンセット("地12", .キコF12)
            ボタンセット("地上", .キコ上)
            ボタンセット("地下", .キコ下)
            ボタンセット("地左", .キコ左)
            ボタンセット("地右", .キコ右)
        End With
    End Sub
    ''' <summary>
    ''' Reads the キシ fields for ホットキーシフト and ボタンシフト; a key whose キシ value is empty stays white,
    ''' because ボタンセット exits early.
    ''' </summary>
    Public Sub ホットキシ表示更新()
        'キーに"地d0"等が入って、文字列には"A"等が入ってくる
        With 宣言.モジュ親父.登録ホットキー
            ボタンセット("地d0", .キシ0)
            ボタンセット("地d1", .キシ1)
            ボタンセット("地d2", .キシ2)
            ボタンセット("地d3", .キシ3)
            ボタンセット("地d4", .キシ4)
            ボタンセット("地d5", .キシ5)
            ボタンセット("地d6", .キシ6)
            ボタンセット("地d7", .キシ7)
            ボタンセット("地d8", .キシ8)
            ボタンセット("地d9", .キシ9)
            ボタンセット("地A", .キシA)
            ボタンセット("地B", .キシB)
            ボタンセット("地C", .キシC)
            ボタンセット("地D", .キシD)
            ボタンセット("地E", .キシE)
            ボタンセット("地f", .キシF)
            ボタンセット("地G", .キシG)
            ボタンセット("地H", .キシH)
            ボタンセット("地I", .キシI)
            ボタンセット("地J", .キシJ)
            ボタンセット("地K", .キシK)
            ボタンセット("地L", .キシL)
            ボタンセット("地M", .キシM)
            ボタンセット("地N", .キシN)
            ボタンセット("地O", .キシO)
            ボタンセット("地P", .キシP)
            ボタンセット("地Q", .キシQ)
            ボタンセット("地R", .キシR)
            ボタンセット("地S", .キシS)
            ボタンセット("地T", .キシT)
            ボタンセット("地U", .キシU)
            ボタンセット("地V", .キシV)
            ボタンセット("地W", .キシW)
            ボタンセット("地X", .キシX)
            ボタンセット("地Y", .キシY)
            ボタンセット("地Z", .キシZ)
            ボタンセット("地f1", .キシF1)
            ボタンセット("地f2", .キシF2)
            ボタンセット("地f3", .キシF3)
            ボタンセット("地f4", .キシF4)
            ボタンセット("地f5", .キシF5)
            ボタンセット("地f6", .キシF6)
            ボタンセット("地f7", .キシF7)
            ボタンセット("地f8", .キシF8)
            ボタンセット("地f9", .キシF9)
            ボタンセット("地f10", .キシF10)
            ボタンセット("地11", .キシF11)
            ボタンセット("地12", .キシF12)
            ボタンセット("地上", .キシ上)
            ボタンセット("地下", .キシ下)
            ボタンセット("地左", .キシ左)
            ボタンセット("地右", .キシ右)
        End With
    End Sub
    ''' <summary>
    ''' Reads the グコ fields for ホットグローコピー and ボタングローコピー, with the arrows from グコ矢上 and its siblings;
    ''' the six letter keys are disabled afterwards, as in the local Ctrl modes.
    ''' </summary>
    Public Sub ホットグコ表示更新()
        'キーに"地d0"等が入って、文字列には"A"等が入ってくる
        With 宣言.モジュ親父.登録ホットキー
            ボタンセット("地d0", .グコ0)
            ボタンセット("地d1", .グコ1)
            ボタンセット("地d2", .グコ2)
            ボタンセット("地d3", .グコ3)
            ボタンセット("地d4", .グコ4)
            ボタンセット("地d5", .グコ5)
            ボタンセット("地d6", .グコ6)
            ボタンセット("地d7", .グコ7)
            ボタンセット("地d8", .グコ8)
            ボタンセット("地d9", .グコ9)
            ボタンセット("地A", .グコA)
            ボタンセット("地B", .グコB)
            ボタンセット("地C", .グコC)
            ボタンセット("地D", .グコD)
            ボタンセット("地E", .グコE)
            ボタンセット("地f", .グコF)
            ボタンセット("地G", .グコG)
            ボタンセット("地H", .グコH)
            ボタンセット("地I", .グコI)
            ボタンセット("地J", .グコJ)
            ボタンセット("地K", .グコK)
            ボタンセット("地L", .グコL)
            ボタンセット("地M", .グコM)
            ボタンセット("地N", .グコN)
            ボタンセット("地O", .グコO)
            ボタンセット("地P", .グコP)
            ボタンセット("地Q", .グコQ)
            ボタンセット("地R", .グコR)
            ボタンセット("地S", .グコS)
            ボタンセット("地T", .グコT)
            ボタンセット("地U", .グコU)
            ボタンセット("地V", .グコV)
            ボタンセット("地W", .グコW)
            ボタンセット("地X", .グコX)
            ボタンセット("地Y", .グコY)
            ボタンセット("地Z", .グコZ)
            ボタンセット("地f1", .グコF1)
            ボタンセット("地f2", .グコF2)
            ボタンセット("地f3", .グコF3)
            ボタンセット("地f4", .グコF4)
            ボタンセット("地f5", .グコF5)
            ボタンセット("地f6", .グコF6)
            ボタンセット("地f7", .グコF7)
            ボタンセット("地f8", .グコF8)
            ボタンセット("地f9", .グコF9)
            ボタンセット("地f10", .グコF10)
            ボタンセット("地11", .グコF11)
            ボタンセット("地12", .グコF12)
            ボタンセット("地上", .グコ矢上)
            ボタンセット("地下", .グコ矢下)
            ボタンセット("地左", .グコ矢左)
            ボタンセット("地右", .グコ矢右)
        End With
    End Sub
    ''' <summary>
    ''' Reads the グシ fields for ホットグローシフト and ボタングローシフト, with the arrows from グシ矢上 and its siblings.
    ''' </summary>
    Public Sub ホットグシ表示更新()
        'キーに"地d0"等が入って、文字列には"A"等が入ってくる
        With 宣言.モジュ親父.登録ホットキー
            ボタンセット("地d0", .グシ0)
            ボタンセット("地d1", .グシ1)
            ボタンセット("地d2", .グシ2)
            ボタンセット("地d3", .グシ3)
            ボタンセット("地d4", .グシ4)
            ボタンセット("地d5", .グシ5)
            ボタンセット("地d6", .グシ6)
            ボタンセット("地d7", .グシ7)
            ボタンセット("地d8", .グシ8)
            ボタンセット("地d9", .グシ9)
            ボタンセット("地A", .グシA)
            ボタンセット("地B", .グシB)
            ボタンセット("地C", .グシC)
            ボタンセット("地D", .グシD)
            ボタンセット("地E", .グシE)
            ボタンセット("地f", .グシF)
            ボタンセット("地G", .グシG)
            ボタンセット("地H", .グシH)
            ボタンセット("地I", .グシI)
            ボタンセット("地J", .グシJ)
            ボタンセット("地K", .グシK)
            ボタンセット("地L", .グシL)
            ボタンセット("地M", .グシM)
            ボタンセット("地N", .グシN)
            ボタンセット("地O", .グシO)
            ボタンセット("地P", .グシP)
            ボタンセット("地Q", .グシQ)
            ボタンセット("地R", .グシR)
            ボタンセット("地S", .グシS)
            ボタンセット("地T", .グシT)
            ボタンセット("地U", .グシU)
            ボタンセット("地V", .グシV)
            ボタンセット("地W", .グシW)
            ボタンセット("地X", .グシX)
            ボタンセット("地Y", .グシY)
            ボタンセット("地Z", .グシZ)
            ボタンセット("地f1", .グシF1)
            ボタンセット("地f2", .グシF2)
            ボタンセット("地f3", .グシF3)
            ボタンセット("地f4", .グシF4)
            ボタンセット("地f5", .グシF5)
            ボタンセット("地f6", .グシF6)
            ボタンセット("地f7", .グシF7)
            ボタンセット("地f8", .グシF8)
            ボタンセット("地f9", .グシF9)
            ボタンセット("地f10", .グシF10)
            ボタンセット("地11", .グシF11)
            ボタンセット("地12", .グシF12)
            ボタンセット("地上", .グシ矢上)
            ボタンセット("地下", .グシ矢下)
            ボタンセット("地左", .グシ矢左)
            ボタンセット("地右", .グシ矢右)
        End With
    End Sub

    ''' <summary>
    ''' Keeps the current group and switches to its 起動 mode. For example, 作業番号 = ボタングローシフト leads to
    ''' セット種別(ボタングロー起動), which shows both check boxes and marks this button magenta. セット種別 also
    ''' updates 作業番号, so later clicks start from the new mode.
    ''' </summary>
    Private Sub Bノーマル_Click(sender As Object, e As EventArgs) Handles Bノーマル.Click
        Select Case 作業番号
            Case イベント種別.ホットキー起動, イベント種別.ホットキーコピー, イベント種別.ホットキーシフト
                セット種別(イベント種別.ホットキー起動)
            Case イベント種別.ホットグロー起動, イベント種別.ホットグローコピー, イベント種別.ホットグローシフト
                セット種別(イベント種別.ホットグロー起動)
            Case イベント種別.ボタン起動, イベント種別.ボタンコピー, イベント種別.ボタンシフト
                セット種別(イベント種別.ボタン起動)
            Case イベント種別.ボタングロー起動, イベント種別.ボタングローコピー, イベント種別.ボタングローシフト
                セット種別(イベント種別.ボタングロー起動)
        End Select
    End Sub

    ''' <summary>
    ''' Same group, コピー (Ctrl) mode. From ホットキー起動 this becomes ホットキーコピー, which shows Chコントロール,
    ''' paints the キコ keys and disables the six letter keys.
    ''' </summary>
    Private Sub Bコントロール同時_Click(sender As Object, e As EventArgs) Handles Bコントロール同時.Click
        Select Case 作業番号
            Case イベント種別.ホットキー起動, イベント種別.ホットキーコピー, イベント種別.ホットキーシフト
                セット種別(イベント種別.ホットキーコピー)
            Case イベント種別.ホットグロー起動, イベント種別.ホットグローコピー, イベント種別.ホットグローシフト
                セット種別(イベント種別.ホットグローコピー)
            Case イベント種別.ボタン起動, イベント種別.ボタンコピー, イベント種別.ボタンシフト
                セット種別(イベント種別.ボタンコピー)
            Case イベント種別.ボタングロー起動, イベント種別.ボタングローコピー, イベント種別.ボタングローシフト
                セット種別(イベント種別.ボタングローコピー)
        End Select
    End Sub

    ''' <summary>
    ''' Same group, シフト mode; if 作業番号 is none of the twelve modes, no case matches and the form
    ''' stays as it is.
    ''' </summary>
    Private Sub Bシフト同時_Click(sender As Object, e As EventArgs) Handles Bシフト同時.Click
        Select Case 作業番号
            Case イベント種別.ホットキー起動, イベント種別.ホットキーコピー, イベント種別.ホットキーシフト
                セット種別(イベント種別.ホットキーシフト)
            Case イベント種別.ホットグロー起動, イベント種別.ホットグローコピー, イベント種別.ホットグローシフト
                セット種別(イベント種別.ホットグローシフト)
            Case イベント種別.ボタン起動, イベント種別.ボタンコピー, イベント種別.ボタンシフト
                セット種別(イベント種別.ボタンシフト)
            Case イベント種別.ボタングロー起動, イベント種別.ボタングローコピー, イベント種別.ボタングローシフト
                セット種別(イベント種別.ボタングローシフト)
        End Select
    End Sub

    ''' <summary>
    ''' Clicking the modifier caption cycles within the group: 起動 → コピー → シフト → 起動. Trace: from
    ''' ボタンコピー it goes to ボタンシフト, so Chシフト appears, the caption reads Shift を押しながら, the キシ keys are
    ''' painted and the six letter keys are enabled again.
    ''' </summary>
    Private Sub L押しながら_Click(sender As Object, e As EventArgs) Handles L押しながら.Click
        Select Case 作業番号
            Case イベント種別.ホットキー起動
                セット種別(イベント種別.ホットキーコピー)
            Case イベント種別.ホットキーコピー
                セット種別(イベント種別.ホットキーシフト)
            Case イベント種別.ホットキーシフト
                セット種別(イベント種別.ホットキー起動)
            Case イベント種別.ホットグロー起動
                セット種別(イベント種別.ホットグローコピー)
            Case イベント種別.ホットグローコピー
                セット種別(イベント種別.ホットグローシフト)
            Case イベント種別.ホットグローシフト
                セット種別(イベント種別.ホットグロー起動)
            Case イベント種別.ボタン起動
                セット種別(イベント種別.ボタンコピー)
            Case イベント種別.ボタンコピー
                セット種別(イベント種別.ボタンシフト)
            Case イベント種別.ボタンシフト
                セット種別(イベント種別.ボタン起動)
            Case イベント種別.ボタングロー起動
                セット種別(イベント種別.ボタングローコピー)
            Case イベント種別.ボタングローコピー
                セット種別(イベント種別.ボタングローシフト)
            Case イベント種別.ボタングローシフト
                セット種別(イベント種別.ボタングロー起動)
        End Select
    End Sub
End Class
