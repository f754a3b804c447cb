' Keeps six parallel sets of per-key string slots (キー, グロ, キコ, グコ, キシ, グシ), and sets them back to
' their defaults. Each set has one slot for each top-row digit, each letter A–Z, each of F1–F12
' and each of the four arrow keys. Only the グシ set can be written through a key: 判定セットグシ文字列 picks
' the field for a Keys value, stores the text, then calls ノンシリ更新登録ホットリスト. リセットフル runs all six
' reset subs; each one assigns only its own fields and calls nothing else, so their order does not
' change the final state. Most slots reset to the empty string, and a few get fixed nonempty
' literals.
Partial Public Class 登録ホットキークラス


    ''' <summary>
    ''' Stores 文字列 into the グシ field chosen by 決定ボタン and reports whether the key was one of the 52
    ''' handled keys: 10 digits, 26 letters, 12 function keys and 4 arrows. The function is declared
    ''' As String, so the Boolean True or False it returns comes back in its text form.
    ''' </summary>
    Friend Function 判定セットグシ文字列(ByVal 決定ボタン As System.Windows.Forms.Keys, ByVal 文字列 As String) As String
        ' Select Case compares the whole Keys value, so a key combined with modifier flags matches
        ' no case and falls to Case Else. For example, Keys.A Or Keys.Control is not equal to
        ' Keys.A. Numeric-keypad digits such as Keys.NumPad0 are separate enum members and also
        ' fall through.
        Select Case 決定ボタン
            ' Every case follows the same two steps: store, then call ノンシリ更新登録ホットリスト. Because the
            ' call comes after the store, it always sees the new value. Example: Keys.D0 with 文字列
            ' "x" sets グシ0 to "x", makes the call and returns True.
            Case System.Windows.Forms.Keys.D0
                グシ0 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D1
                グシ1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D2
                グシ2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D3
                グシ3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D4
                グシ4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D5
                グシ5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D6
                グシ6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D7
                グシ7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D8
                グシ8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D9
                グシ9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Letter keys map one to one onto グシA–グシZ. Keys.D is the letter D and differs from
            ' Keys.D0–Keys.D9, so グシD is written only by Keys.D.
            Case System.Windows.Forms.Keys.A
                グシA = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.B
                グシB = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.C
                グシC = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D
                グシD = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.E
                グシE = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F
                グシF = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.G
                グシG = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.H
                グシH = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.I
                グシI = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.J
                グシJ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.K
                グシK = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.L
                グシL = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.M
                グシM = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.N
                グシN = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.O
                グシO = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.P
                グシP = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Q
                グシQ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.R
                グシR = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.S
                グシS = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.T
                グシT = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.U
                グシU = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.V
                グシV = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.W
                グシW = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.X
                グシX = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Y
                グシY = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Z
                グシZ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Only F1–F12 are handled; F13–F24 reach Case Else and change nothing.
            Case System.Windows.Forms.Keys.F1
                グシF1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F2
                グシF2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F3
                グシF3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F4
                グシF4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F5
                グシF5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F6
                グシF6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F7
                グシF7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F8
                グシF8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F9
                グシF9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F10
                グシF10 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F11
                グシF11 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F12
                グシF12 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True

            ' The arrow keys write to the fields ending in 矢上, 矢下, 矢左 and 矢右, which is a different
            ' spelling from the arrow fields of the キシ set.
            Case System.Windows.Forms.Keys.Up
                グシ矢上 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Down
                グシ矢下 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Left
                グシ矢左 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Right
                グシ矢右 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' An unmatched key assigns no field and skips ノンシリ更新登録ホットリスト, so a False result means
            ' the call had no effect at all.
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Resets all six sets by calling one sub per set. None of these subs reads another set's
    ''' fields, so the order shown is not required for correctness. No ノンシリ更新登録ホットリスト call happens
    ''' here, even though グシ is cleared. Afterward the slots hold empty strings, except for the
    ''' literals kept by リセットキー, リセットグロ and リセットグコ.
    ''' </summary>
    Friend Sub リセットフル()
        リセットキー()
        リセットグロ()
        リセットキコ()

        リセットグコ()
        リセットキシ()
        リセットグシ()
    End Sub

    ''' <summary>
    ''' Sets every キシ slot to the empty string, with no exceptions. The arrow slots in this set are
    ''' named 上, 下, 左 and 右 without the 矢 that the グシ and グコ sets use, so any edit that walks the
    ''' sets side by side must match both spellings.
    ''' </summary>
    Friend Sub リセットキシ()
        キシ0 = ""
        キシ1 = ""
        キシ2 = ""
        キシ3 = ""
        キシ4 = ""
        キシ5 = ""
        キシ6 = ""
        キシ7 = ""
        キシ8 = ""
        キシ9 = ""
        キシA = ""
        キシB = ""
        キシC = ""
        キシD = ""
        キシE = ""
        キシF = ""
        キシG = ""
        キシH = ""
        キシI = ""
        キシJ = ""
        キシK = ""
        キシL = ""
        キシM = ""
        キシN = ""
        キシO = ""
        キシP = ""
        キシQ = ""
        キシR = ""
        キシS = ""
        キシT = ""
        キシU = ""
        キシV = ""
        キシW = ""
        キシX = ""
        キシY = ""
        キシZ = ""

        キシF1 = ""
        キシF2 = ""
        キシF3 = ""
        キシF4 = ""
        キシF5 = ""
        キシF6 = ""
        キシF7 = ""
        キシF8 = ""
        キシF9 = ""
        キシF10 = ""
        キシF11 = ""
        キシF12 = ""

        キシ上 = ""
        キシ下 = ""
        キシ左 = ""
        キシ右 = ""

    End Sub

    ''' <summary>
    ''' Clears the same 52 グシ fields that 判定セットグシ文字列 writes. Unlike that setter, this sub does not
    ''' call ノンシリ更新登録ホットリスト after the fields change.
    ''' </summary>
    Friend Sub リセットグシ()
        グシ0 = ""
        グシ1 = ""
        グシ2 = ""
        グシ3 = ""
        グシ4 = ""
        グシ5 = ""
        グシ6 = ""
        グシ7 = ""
        グシ8 = ""
        グシ9 = ""
        グシA = ""
        グシB = ""
        グシC = ""
        グシD = ""
        グシE = ""
        グシF = ""
        グシG = ""
        グシH = ""
        グシI = ""
        グシJ = ""
        グシK = ""
        グシL = ""
        グシM = ""
        グシN = ""
        グシO = ""
        グシP = ""
        グシQ = ""
        グシR = ""
        グシS = ""
        グシT = ""
        グシU = ""
        グシV = ""
        グシW = ""
        グシX = ""
        グシY = ""
        グシZ = ""

        グシF1 = ""
        グシF2 = ""
        グシF3 = ""
        グシF4 = ""
        グシF5 = ""
        グシF6 = ""
        グシF7 = ""
        グシF8 = ""
        グシF9 = ""
        グシF10 = ""
        グシF11 = ""
        グシF12 = ""

        グシ矢上 = ""
        グシ矢下 = ""
        グシ矢左 = ""
        グシ矢右 = ""
    End Sub

    ''' <summary>
    ''' Sets every キコ slot to the empty string, with no exceptions. Its arrow slots use the short
    ''' 上/下/左/右 names, like the キシ set.
    ''' </summary>
    Friend Sub リセットキコ()
        キコ0 = ""
        キコ1 = ""
        キコ2 = ""
        キコ3 = ""
        キコ4 = ""
        キコ5 = ""
        キコ6 = ""
        キコ7 = ""
        キコ8 = ""
        キコ9 = ""
        キコA = ""
        キコB = ""
        キコC = ""
        キコD = ""
        キコE = ""
        キコF = ""
        キコG = ""
        キコH = ""
        キコI = ""
        キコJ = ""
        キコK = ""
        キコL = ""
        キコM = ""
        キコN = ""
        キコO = ""
        キコP = ""
        キコQ = ""
        キコR = ""
        キコS = ""
        キコT = ""
        キコU = ""
        キコV = ""
        キコW = ""
        キコX = ""
        キコY = ""
        キコZ = ""

        キコF1 = ""
        キコF2 = ""
        キコF3 = ""
        キコF4 = ""
        キコF5 = ""
        キコF6 = ""
        キコF7 = ""
        キコF8 = ""
        キコF9 = ""
        キコF10 = ""
        キコF11 = ""
        キコF12 = ""

        キコ上 = ""
        キコ下 = ""
        キコ左 = ""
        キコ右 = ""
    End Sub

    ''' <summary>
    ''' Clears the グコ slots to the empty string, except グコQ, which is set to the literal "502".
    ''' After a reset, グコQ is therefore the only nonempty slot in this set.
    ''' </summary>
    Friend Sub リセットグコ()
        グコ0 = ""
        グコ1 = ""
        グコ2 = ""
        グコ3 = ""
        グコ4 = ""
        グコ5 = ""
        グコ6 = ""
        グコ7 = ""
        グコ8 = ""
        グコ9 = ""
        グコA = ""
        グコB = ""
        グコC = ""
        グコD = ""
        グコE = ""
        グコF = ""
        グコG = ""
        グコH = ""
        グコI = ""
        グコJ = ""
        グコK = ""
        グコL = ""
        グコM = ""
        グコN = ""
        グコO = ""
        グコP = ""
        グコQ = "502"
        グコR = ""
        グコS = ""
        グコT = ""
        グコU = ""
        グコV = ""
        グコW = ""
        グコX = ""
        グコY = ""
        グコZ = ""

        グコF1 = ""
        グコF2 = ""
        グコF3 = ""
        グコF4 = ""
        グコF5 = ""
        グコF6 = ""
        グコF7 = ""
        グコF8 = ""
        グコF9 = ""
        グコF10 = ""
        グコF11 = ""
        グコF12 = ""

        グコ矢上 = ""
        グコ矢下 = ""
        グコ矢左 = ""
        グコ矢右 = ""
    End Sub

    ''' <summary>
    ''' Clears the キー slots, except three that get nonempty literals: キーD becomes "100", キーQ becomes
    ''' "200" and キーS becomes "300". リセットフル calls this sub first, and no later reset touches キー
    ''' fields, so these three values survive a full reset.
    ''' </summary>
    Friend Sub リセットキー()
        キー0 = ""
        キー1 = ""
        キー2 = ""
        キー3 = ""
        キー4 = ""
        キー5 = ""
        キー6 = ""
        キー7 = ""
        キー8 = ""
        キー9 = ""
        キーA = ""
        キーB = ""
        キーC = ""
        キーD = "100"
        キーE = ""
        キーF = ""
        キーG = ""
        キーH = ""
        キーI = ""
        キーJ = ""
        キーK = ""
        キーL = ""
        キーM = ""
        キーN = ""
        キーO = ""
        キーP = ""
        キーQ = "200"
        キーR = ""
        キーS = "300"
        キーT = ""
        キーU = ""
        キーV = ""
        キーW = ""
        キーX = ""
        キーY = ""
        キーZ = ""

        キーF1 = ""
        キーF2 = ""
        キーF3 = ""
        キーF4 = ""
        キーF5 = ""
        キーF6 = ""
        キーF7 = ""
        キーF8 = ""
        キーF9 = ""
        キーF10 = ""
        キーF11 = ""
        キーF12 = ""

        キー上 = ""
        キー下 = ""
        キー左 = ""
        キー右 = ""
    End Sub

    ''' <summary>
    ''' Clears the グロ slots, except グロA, which is set to "502". That is the same literal that リセットグコ
    ''' gives グコQ, but the two sets put it on different keys.
    ''' </summary>
    Friend Sub リセットグロ()
        グロ0 = ""
        グロ1 = ""
        グロ2 = ""
        グロ3 = ""
        グロ4 = ""
        グロ5 = ""
        グロ6 = ""
        グロ7 = ""
        グロ8 = ""
        グロ9 = ""
        グロA = "502"
        グロB = ""
        グロC = ""
        グロD = ""
        グロE = ""
        グロF = ""
        グロG = ""
        グロH = ""
        グロI = ""
        グロJ = ""
        グロK = ""
        グロL = ""
        グロM = ""
        グロN = ""
        グロO = ""
        グロP = ""
        グロQ = ""
        グロR = ""
        グロS = ""
        グロT = ""
        グロU = ""
        グロV = ""
        グロW = ""
        グロX = ""
        グロY = ""
        グロZ = ""

        グロF1 = ""
        グロF2 = ""
        グロF3 = ""
        グロF4 = ""
        グロF5 = ""
        グロF6 = ""
        グロF7 = ""
        グロF8 = ""
        グロF9 = ""
        グロF10 = ""
        グロF11 = ""
        グロF12 = ""

        グロ矢上 = ""
        グロ矢下 = ""
        グロ矢左 = ""
        グロ矢右 = ""
    End Sub
End Class
