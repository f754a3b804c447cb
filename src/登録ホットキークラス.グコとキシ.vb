Imports System.Web
Imports System.Windows.Forms
Partial Public Class 登録ホットキークラス
#Region "登録ホットキークラス"
    ''' <summary>
    ''' One field per assignable key in the first group, named after its key. The fields are Friend,
    ''' so code elsewhere in the assembly can write them directly, bypassing the list refresh that
    ''' 判定セットグコ文字列 performs.
    ''' </summary>
    Friend グコ0 As String
    ''' <summary>
    ''' グコ1 to グコ9 pair with Keys.D1 to Keys.D9 in 判定セットグコ文字列, and each holds Nothing, not the empty
    ''' string, until something assigns it.
    ''' </summary>
    Friend グコ1 As String
    Friend グコ2 As String
    Friend グコ3 As String
    Friend グコ4 As String
    Friend グコ5 As String
    Friend グコ6 As String
    Friend グコ7 As String
    Friend グコ8 As String
    Friend グコ9 As String
    ''' <summary>
    ''' グコA to グコZ run in step with the Keys.A to Keys.Z cases below, and each case writes only its
    ''' own field, so one call changes at most one letter.
    ''' </summary>
    Friend グコA As String
    Friend グコB As String
    Friend グコC As String
    Friend グコD As String
    Friend グコE As String
    Friend グコF As String
    Friend グコG As String
    Friend グコH As String
    Friend グコI As String
    Friend グコJ As String
    Friend グコK As String
    Friend グコL As String
    Friend グコM As String
    Friend グコN As String
    Friend グコO As String
    Friend グコP As String
    Friend グコQ As String
    Friend グコR As String
    Friend グコS As String
    Friend グコT As String
    Friend グコU As String
    Friend グコV As String
    Friend グコW As String
    Friend グコX As String
    Friend グコY As String
    Friend グコZ As String
    ''' <summary>
    ''' Only F1 to F12 have fields, giving 48 names in all with the ten digits and 26 letters; the
    ''' キシ group below declares the same 48 with キシ in place of グコ.
    ''' </summary>
    Friend グコF1 As String
    Friend グコF2 As String
    Friend グコF3 As String
    Friend グコF4 As String
    Friend グコF5 As String
    Friend グコF6 As String
    Friend グコF7 As String
    Friend グコF8 As String
    Friend グコF9 As String
    Friend グコF10 As String
    Friend グコF11 As String
    ''' <summary>
    ''' The arrow cases of the setter write グコ矢上, グコ矢下, グコ矢左 and グコ矢右, not any field in this list.
    ''' </summary>
    Friend グコF12 As String
    ''' <summary>
    ''' ホットキー文字列
    ''' </summary>
    ''' <param name="決定ボタン">キー</param>
    ''' <param name="文字列">文字列</param>
    ''' <returns>真(何らかのホットキー割り当て成功)、偽(それ以外)</returns>
    Friend Function 判定セットグコ文字列(ByVal 決定ボタン As Keys, ByVal 文字列 As String) As String
        ' The function is declared As String, so the True and False below are converted on return:
        ' callers receive the text "True" or "False", not a Boolean.
        Select Case 決定ボタン
            ' D0 to D9 are the main-row digit keys. NumPad0 to NumPad9 are separate Keys values
            ' and fall through to Return False.
            Case Keys.D0
                グコ0 = 文字列
                ノンシリ更新登録ホットリスト()
                ' For example, 判定セットグコ文字列(Keys.D0, "100") leaves グコ0 as "100", refreshes the list
                ' once and hands back "True"; passing Nothing as 文字列 stores Nothing the same way.
                Return True
            Case Keys.D1
                グコ1 = 文字列
                ノンシリ更新登録ホットリスト()
                ' A second call for the same key overwrites the earlier value without comparing,
                ' and the list is refreshed again even when the value is unchanged.
                Return True
            Case Keys.D2
                グコ2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' 決定ボタン is passed ByVal, so the caller's key variable is never changed; only the field
            ' chosen by its value is written.
            Case Keys.D3
                グコ3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D4
                グコ4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D5
                グコ5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' 文字列 is kept exactly as given, with no trimming or check against known codes, so a
            ' mistyped code is stored and refreshed like any other.
            Case Keys.D6
                グコ6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D7
                グコ7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D8
                グコ8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Keys.D0 to Keys.D9 are the values 48 to 57, the character codes of the digits 0 to
            ' 9, so a digit's character code lands in the matching case.
            Case Keys.D9
                グコ9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Keys.D is the letter D, distinct from Keys.D0 above. Likewise, Keys.F further down
            ' is the letter F, not F1.
            Case Keys.A
                グコA = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Each Keys value appears in exactly one case, so the order of the cases does not
            ' change which field is written.
            Case Keys.B
                グコB = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' A letter key reports its upper-case Keys value whether or not Caps Lock is on, so
            ' Caps Lock does not change which field is written.
            Case Keys.C
                グコC = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D
                グコD = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.E
                グコE = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F
                グコF = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.G
                グコG = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.H
                グコH = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.I
                グコI = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.J
                グコJ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.K
                グコK = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.L
                グコL = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.M
                グコM = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.N
                グコN = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.O
                グコO = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.P
                グコP = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' グコQ is the one field in this group that リセットグコ sets to "502"; a call here with
            ' Keys.Q replaces that default until the next reset.
            Case Keys.Q
                グコQ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.R
                グコR = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.S
                グコS = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.T
                グコT = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.U
                グコU = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.V
                グコV = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Keys is the WinForms enum imported at the top, so Keys.W here is 87, the same value
            ' KeyEventArgs.KeyCode reports for that key.
            Case Keys.W
                グコW = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.X
                グコX = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Y
                グコY = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Z
                グコZ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Keys.F1 is 112, which is also the character code of lower-case p, so a lower-case
            ' letter's code passed instead of a Keys value would write グコF1; lower-case q to z
            ' reach F2 to F11 the same way.
            Case Keys.F1
                グコF1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F2
                グコF2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F3
                グコF3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F4
                グコF4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F5
                グコF5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F6
                グコF6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F7
                グコF7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F8
                グコF8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F9
                グコF9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F10
                グコF10 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F11
                グコF11 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F12
                グコF12 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' After older serialized data is read, these arrow fields may still be Nothing, unlike
            ' the fields set in every earlier case.
            Case Keys.Up
                グコ矢上 = 文字列
                ノンシリ更新登録ホットリスト()
                ' Because the result is text, a caller can turn it back with CBool, which maps
                ' "True" to True and "False" to False.
                Return True
            ' Keys.Left, Up, Right and Down are 37 to 40; only these four navigation keys have
            ' cases, so Home, End, PageUp and PageDown return "False".
            Case Keys.Down
                グコ矢下 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Left
                グコ矢左 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Right
                グコ矢右 = 文字列
                ノンシリ更新登録ホットリスト()
                ' Right is the last case; a key added here should also get a case in 判定セットキシ文字列,
                ' or the two groups would accept different keys.
                Return True
        End Select
        ' Any other key changes no field and does not refresh the list. This covers numpad keys,
        ' punctuation, F13 and above, and any key with a modifier.
        Return False
    End Function
    ''' <summary>
    ''' The second group has the same keys as the グコ group. Each key keeps one snippet here and one
    ''' there, and setting one group never changes the other.
    ''' </summary>
    Friend キシ0 As String
    ''' <summary>
    ''' キシ1 to キシ9 pair with Keys.D1 to Keys.D9 in 判定セットキシ文字列 and, like the グコ fields, hold Nothing
    ''' until something assigns them.
    ''' </summary>
    Friend キシ1 As String
    Friend キシ2 As String
    Friend キシ3 As String
    Friend キシ4 As String
    Friend キシ5 As String
    Friend キシ6 As String
    Friend キシ7 As String
    Friend キシ8 As String
    Friend キシ9 As String
    ''' <summary>
    ''' After リセットキシ runs, each of these fields is the empty string rather than Nothing, so values
    ''' written by the setter are the only non-empty ones.
    ''' </summary>
    Friend キシA As String
    Friend キシB As String
    Friend キシC As String
    Friend キシD As String
    Friend キシE As String
    ''' <summary>
    ''' キシF is the letter F's field; the function keys use the separate fields キシF1 to キシF12 below.
    ''' </summary>
    Friend キシF As String
    Friend キシG As String
    Friend キシH As String
    Friend キシI As String
    Friend キシJ As String
    Friend キシK As String
    Friend キシL As String
    Friend キシM As String
    Friend キシN As String
    Friend キシO As String
    Friend キシP As String
    Friend キシQ As String
    Friend キシR As String
    Friend キシS As String
    Friend キシT As String
    Friend キシU As String
    Friend キシV As String
    Friend キシW As String
    Friend キシX As String
    Friend キシY As String
    Friend キシZ As String
    Friend キシF1 As String
    Friend キシF2 As String
    Friend キシF3 As String
    Friend キシF4 As String
    Friend キシF5 As String
    Friend キシF6 As String
    Friend キシF7 As String
    Friend キシF8 As String
    Friend キシF9 As String
    Friend キシF10 As String
    Friend キシF11 As String
    ''' <summary>
    ''' The arrow keys of this group store into キシ上, キシ下, キシ左 and キシ右, which are separate from the
    ''' 48 fields listed above.
    ''' </summary>
    Friend キシF12 As String
    ''' <summary>
    ''' ホットキー文字列
    ''' </summary>
    ''' <param name="決定ボタン">キー</param>
    ''' <param name="文字列">文字列</param>
    ''' <returns>真(何らかのホットキー割り当て成功)、偽(それ以外)</returns>
    Friend Function 判定セットキシ文字列(ByVal 決定ボタン As Keys, ByVal 文字列 As String) As String
        ' This follows the same rules as 判定セットグコ文字列. The result is the text "True" or "False", and
        ' a key with any modifier matches no case.
        Select Case 決定ボタン
            ' The cases run in the same order as in 判定セットグコ文字列, so the two methods can be compared
            ' line by line when either is changed.
            Case Keys.D0
                キシ0 = 文字列
                ノンシリ更新登録ホットリスト()
                ' Storing comes before the refresh here too, so the list reflects the value just
                ' set.
                Return True
            ' For example, 判定セットキシ文字列(Keys.D1, "200") sets only キシ1; グコ1 keeps whatever it held,
            ' and the result is "True".
            Case Keys.D1
                キシ1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D2
                キシ2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D3
                キシ3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D4
                キシ4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D5
                キシ5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D6
                キシ6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D7
                キシ7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D8
                キシ8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D9
                キシ9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Keys.A to Keys.Z are the consecutive values 65 to 90, yet each still needs its own
            ' case because each writes a differently named field.
            Case Keys.A
                キシA = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.B
                キシB = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.C
                キシC = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.D
                キシD = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.E
                キシE = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F
                キシF = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.G
                キシG = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.H
                キシH = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.I
                キシI = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.J
                キシJ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.K
                キシK = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.L
                キシL = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.M
                キシM = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' No case exists for Space, Enter, Tab or Escape, so those keys can never receive a
            ' snippet through this method.
            Case Keys.N
                キシN = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.O
                キシO = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.P
                キシP = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Q
                キシQ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.R
                キシR = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' キシS is independent of キーS, which リセットキー sets to "300"; this case writes only キシS and
            ' leaves that value alone.
            Case Keys.S
                キシS = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.T
                キシT = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.U
                キシU = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.V
                キシV = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.W
                キシW = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.X
                キシX = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Y
                キシY = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Z
                キシZ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Keys.F1 to Keys.F12 are 112 to 123, just above the numeric keypad and operator keys
            ' 96 to 111, which have no case and so return "False".
            Case Keys.F1
                キシF1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F2
                キシF2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F3
                キシF3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F4
                キシF4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F5
                キシF5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F6
                キシF6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F7
                キシF7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F8
                キシF8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F9
                キシF9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F10
                キシF10 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F11
                キシF11 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.F12
                キシF12 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' The arrow fields in this group drop the 矢 used in the グコ group, so Up writes キシ上
            ' here but グコ矢上 in 判定セットグコ文字列; a case copied between the methods needs its field name
            ' changed.
            Case Keys.Up
                キシ上 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Down
                キシ下 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Left
                キシ左 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case Keys.Right
                キシ右 = 文字列
                ノンシリ更新登録ホットリスト()
                ' Right closes the list; 判定セットキシ文字列 accepts the same 52 keys as 判定セットグコ文字列: ten
                ' digits, 26 letters, twelve function keys and four arrows.
                Return True
        End Select
        ' No field is touched for an unmatched key, so "False" means nothing was stored and the
        ' list was not refreshed.
        Return False
    End Function
#End Region
End Class
