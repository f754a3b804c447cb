' Records a string against a pressed key in one of two parallel sets of per-key fields: 判定セットグロ文字列
' writes the グロ fields and 判定セットキコ文字列 writes the キコ fields. Each function picks the single field
' that matches the key code, stores the given string in it, calls ノンシリ更新登録ホットリスト and reports
' success. The keys handled are the main-row digits 0–9, the letters A–Z, F1–F12 and the four
' arrow keys. Any other key leaves every field untouched, skips the refresh call and reports
' failure. The two functions are independent, so a key set through one does not change the field
' for the same key in the other set.
Partial Public Class 登録ホットキークラス

#Region "グロ変数"

    '//(2016/05/25)上下矢印キー追加

#End Region

#Region "キコ変数"

    '//(2016/05/25)上下矢印キー追加

#End Region


    ''' <summary>ほっトグロキーのセットをする関数
    ''' <param name="決定ボタン">押されたキー</param>
    ''' <param name="文字列">キーに対して登録する箇所の情報</param>
    ''' </summary>
    Friend Function 判定セットグロ文字列(ByVal 決定ボタン As System.Windows.Forms.Keys, ByVal 文字列 As String) As String

        ' The whole key value is compared, so a key combined with a modifier, for example
        ' Keys.Control Or Keys.A, matches no case and ends in Case Else. The function is declared
        ' As String, so each Return True or Return False reaches the caller as the text "True" or
        ' "False", not as a Boolean.
        Select Case 決定ボタン

            ' Keys.D0 to Keys.D9 are the main-row digit keys; numeric keypad digits have their own
            ' Keys values and fall through to Case Else.
            Case Keys.D0
                グロ0 = 文字列
                ノンシリ更新登録ホットリスト()
                ' Every matched case follows the same three steps: store the string, call
                ' ノンシリ更新登録ホットリスト, return True. The store comes first, so if the refresh reads the
                ' field it sees the new string and not the old one.
                Return True
            Case Keys.D1
                グロ1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D2
                グロ2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D3
                グロ3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D4
                グロ4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D5
                グロ5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D6
                グロ6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D7
                グロ7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D8
                グロ8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D9
                グロ9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Letter key codes do not distinguish upper and lower case, so one field serves both;
            ' a Shift combination adds a modifier bit and does not reach this case.
            Case Keys.A
                グロA = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.B
                グロB = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.C
                グロC = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D
                グロD = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.E
                グロE = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F
                グロF = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.G
                グロG = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.H
                グロH = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.I
                グロI = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.J
                グロJ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.K
                グロK = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.L
                グロL = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.M
                グロM = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.N
                グロN = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.O
                グロO = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.P
                グロP = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Example: 決定ボタン = Keys.Q and 文字列 = "abc" sets グロQ to "abc", calls the refresh once
            ' and returns "True". A second call with Keys.Q overwrites the same field, so each key
            ' keeps only the latest string.
            Case Keys.Q
                グロQ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.R
                グロR = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.S
                グロS = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.T
                グロT = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.U
                グロU = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.V
                グロV = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.W
                グロW = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.X
                グロX = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Y
                グロY = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Z
                グロZ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Only F1 through F12 are handled; F13 and higher have their own Keys values and fall
            ' through to Case Else.
            Case Keys.F1
                グロF1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F2
                グロF2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F3
                グロF3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F4
                グロF4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F5
                グロF5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F6
                グロF6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F7
                グロF7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F8
                グロF8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F9
                グロF9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F10
                グロF10 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F11
                グロF11 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F12
                グロF12 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True

            '//(2016/05/25)上下矢印キー追加

            Case Keys.Up
                グロ矢上 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' The arrow-key fields in this set are named グロ矢上, グロ矢下, グロ矢左 and グロ矢右. The matching
            ' キコ fields leave out 矢, so a new key has to follow each set's own naming.
            Case Keys.Down
                グロ矢下 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Left
                グロ矢左 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Right
                グロ矢右 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True

            ' Any other key, such as Escape, Space, a keypad digit or a modifier combination,
            ' stores nothing and does not call the refresh.
            Case Else
                ' The caller receives the text "False" here; no field was changed, so there is
                ' nothing to undo.
                Return False
        End Select

    End Function


    ''' <summary>ほっトキコーキーのセットをする関数
    ''' <param name="決定ボタン">押されたキー</param>
    ''' <param name="文字列">キーに対して登録する箇所の情報</param>
    ''' </summary>
    Friend Function 判定セットキコ文字列(ByVal 決定ボタン As System.Windows.Forms.Keys, ByVal 文字列 As String) As String

        ' This function matches 判定セットグロ文字列 case for case: the same keys, the same refresh call and
        ' the same "True" or "False" text results. It writes the キコ fields instead, and a key
        ' added to one function is not added to the other.
        Select Case 決定ボタン

            ' 文字列 is stored without any check, so an empty string or Nothing is written into the
            ' field like any other value and still returns "True".
            Case Keys.D0
                キコ0 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D1
                キコ1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D2
                キコ2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D3
                キコ3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D4
                キコ4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D5
                キコ5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D6
                キコ6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D7
                キコ7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D8
                キコ8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D9
                キコ9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Example: Keys.Z with "x" sets only キコZ. グロZ keeps whatever 判定セットグロ文字列 last stored
            ' there.
            Case Keys.A
                キコA = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.B
                キコB = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.C
                キコC = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D
                キコD = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.E
                キコE = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F
                キコF = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.G
                キコG = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.H
                キコH = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.I
                キコI = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.J
                キコJ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.K
                キコK = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.L
                キコL = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.M
                キコM = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.N
                キコN = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.O
                キコO = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.P
                キコP = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Q
                キコQ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.R
                キコR = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.S
                キコS = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.T
                キコT = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.U
                キコU = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.V
                キコV = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.W
                キコW = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.X
                キコX = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Y
                キコY = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Z
                キコZ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' As in the グロ set, only F1 through F12 are accepted here; higher function keys reach
            ' Case Else.
            Case Keys.F1
                キコF1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F2
                キコF2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F3
                キコF3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F4
                キコF4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F5
                キコF5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F6
                キコF6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F7
                キコF7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F8
                キコF8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F9
                キコF9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F10
                キコF10 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F11
                キコF11 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F12
                キコF12 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True


            '//(2016/05/25)上下矢印キー追加

            Case Keys.Up
                キコ上 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Along with Up above, the arrow cases write キコ上, キコ下, キコ左 and キコ右. The whole key
            ' value is compared, so a Shift-arrow combination is not accepted.
            Case Keys.Down
                キコ下 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Left
                キコ左 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Right
                キコ右 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True

            ' Unhandled keys change no キコ field and skip ノンシリ更新登録ホットリスト, so a rejected key causes
            ' no refresh.
            Case Else
                ' The caller receives "False" as text, because of the As String return type.
                Return False
        End Select

    End Function


End Class
