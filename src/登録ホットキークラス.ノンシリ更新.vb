Partial Public Class 登録ホットキークラス

    ''' <summary>
    ''' Rebuilds all six binding lists from the current setting fields, then calls 実行内容登録 on every
    ''' binding. Each list field gets a new list, so bindings from an earlier call are dropped
    ''' rather than merged. Calling this twice with unchanged settings leaves the same contents as
    ''' calling it once. Every list is fully built before the first 実行内容登録 call runs, so code
    ''' reached from that call that reads these fields already sees the new lists. A list holds at
    ''' most 52 bindings: 10 digit keys, 26 letters, 12 function keys and 4 arrow keys, or 312
    ''' across the six lists. Each key is checked once per list, so this method never puts two
    ''' bindings for the same key in one list. The same key may still be bound in several lists.
    ''' </summary>
    Friend Sub ノンシリ更新登録ホットリスト()

        登録キーリスト = New List(Of ボタンセットクラス)

        ' An empty setting leaves the key unbound in this group, and no binding is created for it.
        ' In Visual Basic, comparing a string with "" treats Nothing as equal to "", so a setting
        ' that was never assigned is skipped the same way and never reaches the constructor. A
        ' value of only spaces is not equal to "" and does produce a binding.
        If キー0 <> "" Then
            ' Keys.D0 through Keys.D9 are the digit keys on the main row of the keyboard. The
            ' numeric keypad has separate Keys values such as NumPad0, which none of these lists
            ' uses.
            Dim I = New ボタンセットクラス(Keys.D0, キー0)
            登録キーリスト.Add(I)
        End If
        If キー1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D1, キー1)
            登録キーリスト.Add(I)
        End If
        If キー2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D2, キー2)
            登録キーリスト.Add(I)
        End If
        If キー3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D3, キー3)
            登録キーリスト.Add(I)
        End If
        If キー4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D4, キー4)
            登録キーリスト.Add(I)
        End If
        If キー5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D5, キー5)
            登録キーリスト.Add(I)
        End If
        If キー6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D6, キー6)
            登録キーリスト.Add(I)
        End If
        If キー7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D7, キー7)
            登録キーリスト.Add(I)
        End If
        If キー8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D8, キー8)
            登録キーリスト.Add(I)
        End If
        If キー9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D9, キー9)
            登録キーリスト.Add(I)
        End If
        ' Letter keys follow the digits. The Keys value passed here has no modifier flags combined
        ' into it.
        If キーA <> "" Then
            Dim I = New ボタンセットクラス(Keys.A, キーA)
            登録キーリスト.Add(I)
        End If
        If キーB <> "" Then
            Dim I = New ボタンセットクラス(Keys.B, キーB)
            登録キーリスト.Add(I)
        End If
        If キーC <> "" Then
            Dim I = New ボタンセットクラス(Keys.C, キーC)
            登録キーリスト.Add(I)
        End If
        If キーD <> "" Then
            Dim I = New ボタンセットクラス(Keys.D, キーD)
            登録キーリスト.Add(I)
        End If
        If キーE <> "" Then
            Dim I = New ボタンセットクラス(Keys.E, キーE)
            登録キーリスト.Add(I)
        End If
        If キーF <> "" Then
            Dim I = New ボタンセットクラス(Keys.F, キーF)
            登録キーリスト.Add(I)
        End If
        If キーG <> "" Then
            Dim I = New ボタンセットクラス(Keys.G, キーG)
            登録キーリスト.Add(I)
        End If
        If キーH <> "" Then
            Dim I = New ボタンセットクラス(Keys.H, キーH)
            登録キーリスト.Add(I)
        End If
        If キーI <> "" Then
            Dim I = New ボタンセットクラス(Keys.I, キーI)
            登録キーリスト.Add(I)
        End If
        If キーJ <> "" Then
            Dim I = New ボタンセットクラス(Keys.J, キーJ)
            登録キーリスト.Add(I)
        End If
        If キーK <> "" Then
            Dim I = New ボタンセットクラス(Keys.K, キーK)
            登録キーリスト.Add(I)
        End If
        If キーL <> "" Then
            Dim I = New ボタンセットクラス(Keys.L, キーL)
            登録キーリスト.Add(I)
        End If
        If キーM <> "" Then
            Dim I = New ボタンセットクラス(Keys.M, キーM)
            登録キーリスト.Add(I)
        End If
        If キーN <> "" Then
            Dim I = New ボタンセットクラス(Keys.N, キーN)
            登録キーリスト.Add(I)
        End If
        If キーO <> "" Then
            Dim I = New ボタンセットクラス(Keys.O, キーO)
            登録キーリスト.Add(I)
        End If
        If キーP <> "" Then
            Dim I = New ボタンセットクラス(Keys.P, キーP)
            登録キーリスト.Add(I)
        End If
        If キーQ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Q, キーQ)
            登録キーリスト.Add(I)
        End If
        If キーR <> "" Then
            Dim I = New ボタンセットクラス(Keys.R, キーR)
            登録キーリスト.Add(I)
        End If
        If キーS <> "" Then
            Dim I = New ボタンセットクラス(Keys.S, キーS)
            登録キーリスト.Add(I)
        End If
        If キーT <> "" Then
            Dim I = New ボタンセットクラス(Keys.T, キーT)
            登録キーリスト.Add(I)
        End If
        If キーU <> "" Then
            Dim I = New ボタンセットクラス(Keys.U, キーU)
            登録キーリスト.Add(I)
        End If
        If キーV <> "" Then
            Dim I = New ボタンセットクラス(Keys.V, キーV)
            登録キーリスト.Add(I)
        End If
        If キーW <> "" Then
            Dim I = New ボタンセットクラス(Keys.W, キーW)
            登録キーリスト.Add(I)
        End If
        If キーX <> "" Then
            Dim I = New ボタンセットクラス(Keys.X, キーX)
            登録キーリスト.Add(I)
        End If
        If キーY <> "" Then
            Dim I = New ボタンセットクラス(Keys.Y, キーY)
            登録キーリスト.Add(I)
        End If
        If キーZ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Z, キーZ)
            登録キーリスト.Add(I)
        End If
        ' Function keys F1 to F12 follow the letters. They are the only function keys read, so F13
        ' and above can never be bound through this method.
        If キーF1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F1, キーF1)
            登録キーリスト.Add(I)
        End If
        If キーF2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F2, キーF2)
            登録キーリスト.Add(I)
        End If
        If キーF3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F3, キーF3)
            登録キーリスト.Add(I)
        End If
        If キーF4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F4, キーF4)
            登録キーリスト.Add(I)
        End If
        If キーF5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F5, キーF5)
            登録キーリスト.Add(I)
        End If
        If キーF6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F6, キーF6)
            登録キーリスト.Add(I)
        End If
        If キーF7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F7, キーF7)
            登録キーリスト.Add(I)
        End If
        If キーF8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F8, キーF8)
            登録キーリスト.Add(I)
        End If
        If キーF9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F9, キーF9)
            登録キーリスト.Add(I)
        End If
        If キーF10 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F10, キーF10)
            登録キーリスト.Add(I)
        End If
        If キーF11 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F11, キーF11)
            登録キーリスト.Add(I)
        End If
        If キーF12 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F12, キーF12)
            登録キーリスト.Add(I)
        End If
        ' The arrow keys come last. The order of the blocks sets the order of each list, and so
        ' the order in which 実行内容登録 runs and, for the first list, the order of the console output.
        If キー上 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Up, キー上)
            登録キーリスト.Add(I)
        End If
        If キー下 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Down, キー下)
            登録キーリスト.Add(I)
        End If
        If キー左 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Left, キー左)
            登録キーリスト.Add(I)
        End If
        If キー右 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Right, キー右)
            登録キーリスト.Add(I)
        End If

        登録キコリスト = New List(Of ボタンセットクラス)
        ' The second list repeats the same 52 checks against the キコ settings. It is a separate
        ' list object, so a key set in both 登録キーリスト and 登録キコリスト produces two independent bindings.
        If キコ0 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D0, キコ0)
            登録キコリスト.Add(I)
        End If
        If キコ1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D1, キコ1)
            登録キコリスト.Add(I)
        End If
        If キコ2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D2, キコ2)
            登録キコリスト.Add(I)
        End If
        If キコ3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D3, キコ3)
            登録キコリスト.Add(I)
        End If
        If キコ4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D4, キコ4)
            登録キコリスト.Add(I)
        End If
        If キコ5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D5, キコ5)
            登録キコリスト.Add(I)
        End If
        If キコ6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D6, キコ6)
            登録キコリスト.Add(I)
        End If
        If キコ7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D7, キコ7)
            登録キコリスト.Add(I)
        End If
        If キコ8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D8, キコ8)
            登録キコリスト.Add(I)
        End If
        If キコ9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D9, キコ9)
            登録キコリスト.Add(I)
        End If
        If キコA <> "" Then
            Dim I = New ボタンセットクラス(Keys.A, キコA)
            登録キコリスト.Add(I)
        End If
        If キコB <> "" Then
            Dim I = New ボタンセットクラス(Keys.B, キコB)
            登録キコリスト.Add(I)
        End If
        If キコC <> "" Then
            Dim I = New ボタンセットクラス(Keys.C, キコC)
            登録キコリスト.Add(I)
        End If
        If キコD <> "" Then
            Dim I = New ボタンセットクラス(Keys.D, キコD)
            登録キコリスト.Add(I)
        End If
        If キコE <> "" Then
            Dim I = New ボタンセットクラス(Keys.E, キコE)
            登録キコリスト.Add(I)
        End If
        If キコF <> "" Then
            Dim I = New ボタンセットクラス(Keys.F, キコF)
            登録キコリスト.Add(I)
        End If
        If キコG <> "" Then
            Dim I = New ボタンセットクラス(Keys.G, キコG)
            登録キコリスト.Add(I)
        End If
        If キコH <> "" Then
            Dim I = New ボタンセットクラス(Keys.H, キコH)
            登録キコリスト.Add(I)
        End If
        If キコI <> "" Then
            Dim I = New ボタンセットクラス(Keys.I, キコI)
            登録キコリスト.Add(I)
        End If
        If キコJ <> "" Then
            Dim I = New ボタンセットクラス(Keys.J, キコJ)
            登録キコリスト.Add(I)
        End If
        If キコK <> "" Then
            Dim I = New ボタンセットクラス(Keys.K, キコK)
            登録キコリスト.Add(I)
        End If
        If キコL <> "" Then
            Dim I = New ボタンセットクラス(Keys.L, キコL)
            登録キコリスト.Add(I)
        End If
        If キコM <> "" Then
            Dim I = New ボタンセットクラス(Keys.M, キコM)
            登録キコリスト.Add(I)
        End If
        If キコN <> "" Then
            Dim I = New ボタンセットクラス(Keys.N, キコN)
            登録キコリスト.Add(I)
        End If
        If キコO <> "" Then
            Dim I = New ボタンセットクラス(Keys.O, キコO)
            登録キコリスト.Add(I)
        End If
        If キコP <> "" Then
            Dim I = New ボタンセットクラス(Keys.P, キコP)
            登録キコリスト.Add(I)
        End If
        If キコQ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Q, キコQ)
            登録キコリスト.Add(I)
        End If
        If キコR <> "" Then
            Dim I = New ボタンセットクラス(Keys.R, キコR)
            登録キコリスト.Add(I)
        End If
        If キコS <> "" Then
            Dim I = New ボタンセットクラス(Keys.S, キコS)
            登録キコリスト.Add(I)
        End If
        If キコT <> "" Then
            Dim I = New ボタンセットクラス(Keys.T, キコT)
            登録キコリスト.Add(I)
        End If
        If キコU <> "" Then
            Dim I = New ボタンセットクラス(Keys.U, キコU)
            登録キコリスト.Add(I)
        End If
        If キコV <> "" Then
            Dim I = New ボタンセットクラス(Keys.V, キコV)
            登録キコリスト.Add(I)
        End If
        If キコW <> "" Then
            Dim I = New ボタンセットクラス(Keys.W, キコW)
            登録キコリスト.Add(I)
        End If
        If キコX <> "" Then
            Dim I = New ボタンセットクラス(Keys.X, キコX)
            登録キコリスト.Add(I)
        End If
        If キコY <> "" Then
            Dim I = New ボタンセットクラス(Keys.Y, キコY)
            登録キコリスト.Add(I)
        End If
        If キコZ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Z, キコZ)
            登録キコリスト.Add(I)
        End If
        If キコF1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F1, キコF1)
            登録キコリスト.Add(I)
        End If
        If キコF2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F2, キコF2)
            登録キコリスト.Add(I)
        End If
        If キコF3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F3, キコF3)
            登録キコリスト.Add(I)
        End If
        If キコF4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F4, キコF4)
            登録キコリスト.Add(I)
        End If
        If キコF5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F5, キコF5)
            登録キコリスト.Add(I)
        End If
        If キコF6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F6, キコF6)
            登録キコリスト.Add(I)
        End If
        If キコF7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F7, キコF7)
            登録キコリスト.Add(I)
        End If
        If キコF8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F8, キコF8)
            登録キコリスト.Add(I)
        End If
        If キコF9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F9, キコF9)
            登録キコリスト.Add(I)
        End If
        If キコF10 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F10, キコF10)
            登録キコリスト.Add(I)
        End If
        If キコF11 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F11, キコF11)
            登録キコリスト.Add(I)
        End If
        If キコF12 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F12, キコF12)
            登録キコリスト.Add(I)
        End If
        If キコ上 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Up, キコ上)
            登録キコリスト.Add(I)
        End If
        If キコ下 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Down, キコ下)
            登録キコリスト.Add(I)
        End If
        If キコ左 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Left, キコ左)
            登録キコリスト.Add(I)
        End If
        If キコ右 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Right, キコ右)
            登録キコリスト.Add(I)
        End If

        登録キシリスト = New List(Of ボタンセットクラス)
        ' Third list, built from the キシ settings with the same key set and order.
        If キシ0 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D0, キシ0)
            登録キシリスト.Add(I)
        End If
        If キシ1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D1, キシ1)
            登録キシリスト.Add(I)
        End If
        If キシ2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D2, キシ2)
            登録キシリスト.Add(I)
        End If
        If キシ3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D3, キシ3)
            登録キシリスト.Add(I)
        End If
        If キシ4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D4, キシ4)
            登録キシリスト.Add(I)
        End If
        If キシ5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D5, キシ5)
            登録キシリスト.Add(I)
        End If
        If キシ6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D6, キシ6)
            登録キシリスト.Add(I)
        End If
        If キシ7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D7, キシ7)
            登録キシリスト.Add(I)
        End If
        If キシ8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D8, キシ8)
            登録キシリスト.Add(I)
        End If
        If キシ9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D9, キシ9)
            登録キシリスト.Add(I)
        End If
        If キシA <> "" Then
            Dim I = New ボタンセットクラス(Keys.A, キシA)
            登録キシリスト.Add(I)
        End If
        If キシB <> "" Then
            Dim I = New ボタンセットクラス(Keys.B, キシB)
            登録キシリスト.Add(I)
        End If
        If キシC <> "" Then
            Dim I = New ボタンセットクラス(Keys.C, キシC)
            登録キシリスト.Add(I)
        End If
        If キシD <> "" Then
            Dim I = New ボタンセットクラス(Keys.D, キシD)
            登録キシリスト.Add(I)
        End If
        If キシE <> "" Then
            Dim I = New ボタンセットクラス(Keys.E, キシE)
            登録キシリスト.Add(I)
        End If
        If キシF <> "" Then
            Dim I = New ボタンセットクラス(Keys.F, キシF)
            登録キシリスト.Add(I)
        End If
        If キシG <> "" Then
            Dim I = New ボタンセットクラス(Keys.G, キシG)
            登録キシリスト.Add(I)
        End If
        If キシH <> "" Then
            Dim I = New ボタンセットクラス(Keys.H, キシH)
            登録キシリスト.Add(I)
        End If
        If キシI <> "" Then
            Dim I = New ボタンセットクラス(Keys.I, キシI)
            登録キシリスト.Add(I)
        End If
        If キシJ <> "" Then
            Dim I = New ボタンセットクラス(Keys.J, キシJ)
            登録キシリスト.Add(I)
        End If
        If キシK <> "" Then
            Dim I = New ボタンセットクラス(Keys.K, キシK)
            登録キシリスト.Add(I)
        End If
        If キシL <> "" Then
            Dim I = New ボタンセットクラス(Keys.L, キシL)
            登録キシリスト.Add(I)
        End If
        If キシM <> "" Then
            Dim I = New ボタンセットクラス(Keys.M, キシM)
            登録キシリスト.Add(I)
        End If
        If キシN <> "" Then
            Dim I = New ボタンセットクラス(Keys.N, キシN)
            登録キシリスト.Add(I)
        End If
        If キシO <> "" Then
            Dim I = New ボタンセットクラス(Keys.O, キシO)
            登録キシリスト.Add(I)
        End If
        If キシP <> "" Then
            Dim I = New ボタンセットクラス(Keys.P, キシP)
            登録キシリスト.Add(I)
        End If
        If キシQ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Q, キシQ)
            登録キシリスト.Add(I)
        End If
        If キシR <> "" Then
            Dim I = New ボタンセットクラス(Keys.R, キシR)
            登録キシリスト.Add(I)
        End If
        If キシS <> "" Then
            Dim I = New ボタンセットクラス(Keys.S, キシS)
            登録キシリスト.Add(I)
        End If
        If キシT <> "" Then
            Dim I = New ボタンセットクラス(Keys.T, キシT)
            登録キシリスト.Add(I)
        End If
        If キシU <> "" Then
            Dim I = New ボタンセットクラス(Keys.U, キシU)
            登録キシリスト.Add(I)
        End If
        If キシV <> "" Then
            Dim I = New ボタンセットクラス(Keys.V, キシV)
            登録キシリスト.Add(I)
        End If
        If キシW <> "" Then
            Dim I = New ボタンセットクラス(Keys.W, キシW)
            登録キシリスト.Add(I)
        End If
        If キシX <> "" Then
            Dim I = New ボタンセットクラス(Keys.X, キシX)
            登録キシリスト.Add(I)
        End If
        If キシY <> "" Then
            Dim I = New ボタンセットクラス(Keys.Y, キシY)
            登録キシリスト.Add(I)
        End If
        If キシZ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Z, キシZ)
            登録キシリスト.Add(I)
        End If
        If キシF1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F1, キシF1)
            登録キシリスト.Add(I)
        End If
        If キシF2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F2, キシF2)
            登録キシリスト.Add(I)
        End If
        If キシF3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F3, キシF3)
            登録キシリスト.Add(I)
        End If
        If キシF4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F4, キシF4)
            登録キシリスト.Add(I)
        End If
        If キシF5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F5, キシF5)
            登録キシリスト.Add(I)
        End If
        If キシF6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F6, キシF6)
            登録キシリスト.Add(I)
        End If
        If キシF7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F7, キシF7)
            登録キシリスト.Add(I)
        End If
        If キシF8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F8, キシF8)
            登録キシリスト.Add(I)
        End If
        If キシF9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F9, キシF9)
            登録キシリスト.Add(I)
        End If
        If キシF10 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F10, キシF10)
            登録キシリスト.Add(I)
        End If
        If キシF11 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F11, キシF11)
            登録キシリスト.Add(I)
        End If
        If キシF12 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F12, キシF12)
            登録キシリスト.Add(I)
        End If
        If キシ上 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Up, キシ上)
            登録キシリスト.Add(I)
        End If
        If キシ下 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Down, キシ下)
            登録キシリスト.Add(I)
        End If
        If キシ左 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Left, キシ左)
            登録キシリスト.Add(I)
        End If
        If キシ右 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Right, キシ右)
            登録キシリスト.Add(I)
        End If

        登録グロリスト = New List(Of ボタンセットクラス)
        ' Fourth list, from the グロ settings. Its arrow-key fields use the グロ矢 names rather than
        ' the pattern of the first three lists, so any change to the setting names has to follow
        ' each group's own names.
        If グロ0 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D0, グロ0)
            登録グロリスト.Add(I)
        End If
        If グロ1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D1, グロ1)
            登録グロリスト.Add(I)
        End If
        If グロ2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D2, グロ2)
            登録グロリスト.Add(I)
        End If
        If グロ3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D3, グロ3)
            登録グロリスト.Add(I)
        End If
        If グロ4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D4, グロ4)
            登録グロリスト.Add(I)
        End If
        If グロ5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D5, グロ5)
            登録グロリスト.Add(I)
        End If
        If グロ6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D6, グロ6)
            登録グロリスト.Add(I)
        End If
        If グロ7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D7, グロ7)
            登録グロリスト.Add(I)
        End If
        If グロ8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D8, グロ8)
            登録グロリスト.Add(I)
        End If
        If グロ9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D9, グロ9)
            登録グロリスト.Add(I)
        End If
        If グロA <> "" Then
            Dim I = New ボタンセットクラス(Keys.A, グロA)
            登録グロリスト.Add(I)
        End If
        If グロB <> "" Then
            Dim I = New ボタンセットクラス(Keys.B, グロB)
            登録グロリスト.Add(I)
        End If
        If グロC <> "" Then
            Dim I = New ボタンセットクラス(Keys.C, グロC)
            登録グロリスト.Add(I)
        End If
        If グロD <> "" Then
            Dim I = New ボタンセットクラス(Keys.D, グロD)
            登録グロリスト.Add(I)
        End If
        If グロE <> "" Then
            Dim I = New ボタンセットクラス(Keys.E, グロE)
            登録グロリスト.Add(I)
        End If
        If グロF <> "" Then
            Dim I = New ボタンセットクラス(Keys.F, グロF)
            登録グロリスト.Add(I)
        End If
        If グロG <> "" Then
            Dim I = New ボタンセットクラス(Keys.G, グロG)
            登録グロリスト.Add(I)
        End If
        If グロH <> "" Then
            Dim I = New ボタンセットクラス(Keys.H, グロH)
            登録グロリスト.Add(I)
        End If
        If グロI <> "" Then
            Dim I = New ボタンセットクラス(Keys.I, グロI)
            登録グロリスト.Add(I)
        End If
        If グロJ <> "" Then
            Dim I = New ボタンセットクラス(Keys.J, グロJ)
            登録グロリスト.Add(I)
        End If
        If グロK <> "" Then
            Dim I = New ボタンセットクラス(Keys.K, グロK)
            登録グロリスト.Add(I)
        End If
        If グロL <> "" Then
            Dim I = New ボタンセットクラス(Keys.L, グロL)
            登録グロリスト.Add(I)
        End If
        If グロM <> "" Then
            Dim I = New ボタンセットクラス(Keys.M, グロM)
            登録グロリスト.Add(I)
        End If
        If グロN <> "" Then
            Dim I = New ボタンセットクラス(Keys.N, グロN)
            登録グロリスト.Add(I)
        End If
        If グロO <> "" Then
            Dim I = New ボタンセットクラス(Keys.O, グロO)
            登録グロリスト.Add(I)
        End If
        If グロP <> "" Then
            Dim I = New ボタンセットクラス(Keys.P, グロP)
            登録グロリスト.Add(I)
        End If
        If グロQ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Q, グロQ)
            登録グロリスト.Add(I)
        End If
        If グロR <> "" Then
            Dim I = New ボタンセットクラス(Keys.R, グロR)
            登録グロリスト.Add(I)
        End If
        If グロS <> "" Then
            Dim I = New ボタンセットクラス(Keys.S, グロS)
            登録グロリスト.Add(I)
        End If
        If グロT <> "" Then
            Dim I = New ボタンセットクラス(Keys.T, グロT)
            登録グロリスト.Add(I)
        End If
        If グロU <> "" Then
            Dim I = New ボタンセットクラス(Keys.U, グロU)
            登録グロリスト.Add(I)
        End If
        If グロV <> "" Then
            Dim I = New ボタンセットクラス(Keys.V, グロV)
            登録グロリスト.Add(I)
        End If
        If グロW <> "" Then
            Dim I = New ボタンセットクラス(Keys.W, グロW)
            登録グロリスト.Add(I)
        End If
        If グロX <> "" Then
            Dim I = New ボタンセットクラス(Keys.X, グロX)
            登録グロリスト.Add(I)
        End If
        If グロY <> "" Then
            Dim I = New ボタンセットクラス(Keys.Y, グロY)
            登録グロリスト.Add(I)
        End If
        If グロZ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Z, グロZ)
            登録グロリスト.Add(I)
        End If
        If グロF1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F1, グロF1)
            登録グロリスト.Add(I)
        End If
        If グロF2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F2, グロF2)
            登録グロリスト.Add(I)
        End If
        If グロF3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F3, グロF3)
            登録グロリスト.Add(I)
        End If
        If グロF4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F4, グロF4)
            登録グロリスト.Add(I)
        End If
        If グロF5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F5, グロF5)
            登録グロリスト.Add(I)
        End If
        If グロF6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F6, グロF6)
            登録グロリスト.Add(I)
        End If
        If グロF7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F7, グロF7)
            登録グロリスト.Add(I)
        End If
        If グロF8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F8, グロF8)
            登録グロリスト.Add(I)
        End If
        If グロF9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F9, グロF9)
            登録グロリスト.Add(I)
        End If
        If グロF10 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F10, グロF10)
            登録グロリスト.Add(I)
        End If
        If グロF11 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F11, グロF11)
            登録グロリスト.Add(I)
        End If
        If グロF12 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F12, グロF12)
            登録グロリスト.Add(I)
        End If
        If グロ矢上 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Up, グロ矢上)
            登録グロリスト.Add(I)
        End If
        If グロ矢下 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Down, グロ矢下)
            登録グロリスト.Add(I)
        End If
        If グロ矢左 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Left, グロ矢左)
            登録グロリスト.Add(I)
        End If
        If グロ矢右 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Right, グロ矢右)
            登録グロリスト.Add(I)
        End If

        登録グコリスト = New List(Of ボタンセットクラス)
        ' Fifth list, from the グコ settings, with the same 52 keys in the same order.
        If グコ0 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D0, グコ0)
            登録グコリスト.Add(I)
        End If
        If グコ1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D1, グコ1)
            登録グコリスト.Add(I)
        End If
        If グコ2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D2, グコ2)
            登録グコリスト.Add(I)
        End If
        If グコ3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D3, グコ3)
            登録グコリスト.Add(I)
        End If
        If グコ4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D4, グコ4)
            登録グコリスト.Add(I)
        End If
        If グコ5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D5, グコ5)
            登録グコリスト.Add(I)
        End If
        If グコ6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D6, グコ6)
            登録グコリスト.Add(I)
        End If
        If グコ7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D7, グコ7)
            登録グコリスト.Add(I)
        End If
        If グコ8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D8, グコ8)
            登録グコリスト.Add(I)
        End If
        If グコ9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D9, グコ9)
            登録グコリスト.Add(I)
        End If
        If グコA <> "" Then
            Dim I = New ボタンセットクラス(Keys.A, グコA)
            登録グコリスト.Add(I)
        End If
        If グコB <> "" Then
            Dim I = New ボタンセットクラス(Keys.B, グコB)
            登録グコリスト.Add(I)
        End If
        If グコC <> "" Then
            Dim I = New ボタンセットクラス(Keys.C, グコC)
            登録グコリスト.Add(I)
        End If
        If グコD <> "" Then
            Dim I = New ボタンセットクラス(Keys.D, グコD)
            登録グコリスト.Add(I)
        End If
        If グコE <> "" Then
            Dim I = New ボタンセットクラス(Keys.E, グコE)
            登録グコリスト.Add(I)
        End If
        If グコF <> "" Then
            Dim I = New ボタンセットクラス(Keys.F, グコF)
            登録グコリスト.Add(I)
        End If
        If グコG <> "" Then
            Dim I = New ボタンセットクラス(Keys.G, グコG)
            登録グコリスト.Add(I)
        End If
        If グコH <> "" Then
            Dim I = New ボタンセットクラス(Keys.H, グコH)
            登録グコリスト.Add(I)
        End If
        If グコI <> "" Then
            Dim I = New ボタンセットクラス(Keys.I, グコI)
            登録グコリスト.Add(I)
        End If
        If グコJ <> "" Then
            Dim I = New ボタンセットクラス(Keys.J, グコJ)
            登録グコリスト.Add(I)
        End If
        If グコK <> "" Then
            Dim I = New ボタンセットクラス(Keys.K, グコK)
            登録グコリスト.Add(I)
        End If
        If グコL <> "" Then
            Dim I = New ボタンセットクラス(Keys.L, グコL)
            登録グコリスト.Add(I)
        End If
        If グコM <> "" Then
            Dim I = New ボタンセットクラス(Keys.M, グコM)
            登録グコリスト.Add(I)
        End If
        If グコN <> "" Then
            Dim I = New ボタンセットクラス(Keys.N, グコN)
            登録グコリスト.Add(I)
        End If
        If グコO <> "" Then
            Dim I = New ボタンセットクラス(Keys.O, グコO)
            登録グコリスト.Add(I)
        End If
        If グコP <> "" Then
            Dim I = New ボタンセットクラス(Keys.P, グコP)
            登録グコリスト.Add(I)
        End If
        If グコQ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Q, グコQ)
            登録グコリスト.Add(I)
        End If
        If グコR <> "" Then
            Dim I = New ボタンセットクラス(Keys.R, グコR)
            登録グコリスト.Add(I)
        End If
        If グコS <> "" Then
            Dim I = New ボタンセットクラス(Keys.S, グコS)
            登録グコリスト.Add(I)
        End If
        If グコT <> "" Then
            Dim I = New ボタンセットクラス(Keys.T, グコT)
            登録グコリスト.Add(I)
        End If
        If グコU <> "" Then
            Dim I = New ボタンセットクラス(Keys.U, グコU)
            登録グコリスト.Add(I)
        End If
        If グコV <> "" Then
            Dim I = New ボタンセットクラス(Keys.V, グコV)
            登録グコリスト.Add(I)
        End If
        If グコW <> "" Then
            Dim I = New ボタンセットクラス(Keys.W, グコW)
            登録グコリスト.Add(I)
        End If
        If グコX <> "" Then
            Dim I = New ボタンセットクラス(Keys.X, グコX)
            登録グコリスト.Add(I)
        End If
        If グコY <> "" Then
            Dim I = New ボタンセットクラス(Keys.Y, グコY)
            登録グコリスト.Add(I)
        End If
        If グコZ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Z, グコZ)
            登録グコリスト.Add(I)
        End If
        If グコF1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F1, グコF1)
            登録グコリスト.Add(I)
        End If
        If グコF2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F2, グコF2)
            登録グコリスト.Add(I)
        End If
        If グコF3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F3, グコF3)
            登録グコリスト.Add(I)
        End If
        If グコF4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F4, グコF4)
            登録グコリスト.Add(I)
        End If
        If グコF5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F5, グコF5)
            登録グコリスト.Add(I)
        End If
        If グコF6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F6, グコF6)
            登録グコリスト.Add(I)
        End If
        If グコF7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F7, グコF7)
            登録グコリスト.Add(I)
        End If
        If グコF8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F8, グコF8)
            登録グコリスト.Add(I)
        End If
        If グコF9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F9, グコF9)
            登録グコリスト.Add(I)
        End If
        If グコF10 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F10, グコF10)
            登録グコリスト.Add(I)
        End If
        If グコF11 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F11, グコF11)
            登録グコリスト.Add(I)
        End If
        If グコF12 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F12, グコF12)
            登録グコリスト.Add(I)
        End If
        If グコ矢上 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Up, グコ矢上)
            登録グコリスト.Add(I)
        End If
        If グコ矢下 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Down, グコ矢下)
            登録グコリスト.Add(I)
        End If
        If グコ矢左 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Left, グコ矢左)
            登録グコリスト.Add(I)
        End If
        If グコ矢右 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Right, グコ矢右)
            登録グコリスト.Add(I)
        End If

        登録グシリスト = New List(Of ボタンセットクラス)
        ' Sixth list, from the グシ settings. After this assignment all six list fields refer to new
        ' lists, whatever happens in the loops below.
        If グシ0 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D0, グシ0)
            登録グシリスト.Add(I)
        End If
        If グシ1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D1, グシ1)
            登録グシリスト.Add(I)
        End If
        If グシ2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D2, グシ2)
            登録グシリスト.Add(I)
        End If
        If グシ3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D3, グシ3)
            登録グシリスト.Add(I)
        End If
        If グシ4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D4, グシ4)
            登録グシリスト.Add(I)
        End If
        If グシ5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D5, グシ5)
            登録グシリスト.Add(I)
        End If
        If グシ6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D6, グシ6)
            登録グシリスト.Add(I)
        End If
        If グシ7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D7, グシ7)
            登録グシリスト.Add(I)
        End If
        If グシ8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D8, グシ8)
            登録グシリスト.Add(I)
        End If
        If グシ9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.D9, グシ9)
            登録グシリスト.Add(I)
        End If
        If グシA <> "" Then
            Dim I = New ボタンセットクラス(Keys.A, グシA)
            登録グシリスト.Add(I)
        End If
        If グシB <> "" Then
            Dim I = New ボタンセットクラス(Keys.B, グシB)
            登録グシリスト.Add(I)
        End If
        If グシC <> "" Then
            Dim I = New ボタンセットクラス(Keys.C, グシC)
            登録グシリスト.Add(I)
        End If
        If グシD <> "" Then
            Dim I = New ボタンセットクラス(Keys.D, グシD)
            登録グシリスト.Add(I)
        End If
        If グシE <> "" Then
            Dim I = New ボタンセットクラス(Keys.E, グシE)
            登録グシリスト.Add(I)
        End If
        If グシF <> "" Then
            Dim I = New ボタンセットクラス(Keys.F, グシF)
            登録グシリスト.Add(I)
        End If
        If グシG <> "" Then
            Dim I = New ボタンセットクラス(Keys.G, グシG)
            登録グシリスト.Add(I)
        End If
        If グシH <> "" Then
            Dim I = New ボタンセットクラス(Keys.H, グシH)
            登録グシリスト.Add(I)
        End If
        If グシI <> "" Then
            Dim I = New ボタンセットクラス(Keys.I, グシI)
            登録グシリスト.Add(I)
        End If
        If グシJ <> "" Then
            Dim I = New ボタンセットクラス(Keys.J, グシJ)
            登録グシリスト.Add(I)
        End If
        If グシK <> "" Then
            Dim I = New ボタンセットクラス(Keys.K, グシK)
            登録グシリスト.Add(I)
        End If
        If グシL <> "" Then
            Dim I = New ボタンセットクラス(Keys.L, グシL)
            登録グシリスト.Add(I)
        End If
        If グシM <> "" Then
            Dim I = New ボタンセットクラス(Keys.M, グシM)
            登録グシリスト.Add(I)
        End If
        If グシN <> "" Then
            Dim I = New ボタンセットクラス(Keys.N, グシN)
            登録グシリスト.Add(I)
        End If
        If グシO <> "" Then
            Dim I = New ボタンセットクラス(Keys.O, グシO)
            登録グシリスト.Add(I)
        End If
        If グシP <> "" Then
            Dim I = New ボタンセットクラス(Keys.P, グシP)
            登録グシリスト.Add(I)
        End If
        If グシQ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Q, グシQ)
            登録グシリスト.Add(I)
        End If
        If グシR <> "" Then
            Dim I = New ボタンセットクラス(Keys.R, グシR)
            登録グシリスト.Add(I)
        End If
        If グシS <> "" Then
            Dim I = New ボタンセットクラス(Keys.S, グシS)
            登録グシリスト.Add(I)
        End If
        If グシT <> "" Then
            Dim I = New ボタンセットクラス(Keys.T, グシT)
            登録グシリスト.Add(I)
        End If
        If グシU <> "" Then
            Dim I = New ボタンセットクラス(Keys.U, グシU)
            登録グシリスト.Add(I)
        End If
        If グシV <> "" Then
            Dim I = New ボタンセットクラス(Keys.V, グシV)
            登録グシリスト.Add(I)
        End If
        If グシW <> "" Then
            Dim I = New ボタンセットクラス(Keys.W, グシW)
            登録グシリスト.Add(I)
        End If
        If グシX <> "" Then
            Dim I = New ボタンセットクラス(Keys.X, グシX)
            登録グシリスト.Add(I)
        End If
        If グシY <> "" Then
            Dim I = New ボタンセットクラス(Keys.Y, グシY)
            登録グシリスト.Add(I)
        End If
        If グシZ <> "" Then
            Dim I = New ボタンセットクラス(Keys.Z, グシZ)
            登録グシリスト.Add(I)
        End If
        If グシF1 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F1, グシF1)
            登録グシリスト.Add(I)
        End If
        If グシF2 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F2, グシF2)
            登録グシリスト.Add(I)
        End If
        If グシF3 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F3, グシF3)
            登録グシリスト.Add(I)
        End If
        If グシF4 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F4, グシF4)
            登録グシリスト.Add(I)
        End If
        If グシF5 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F5, グシF5)
            登録グシリスト.Add(I)
        End If
        If グシF6 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F6, グシF6)
            登録グシリスト.Add(I)
        End If
        If グシF7 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F7, グシF7)
            登録グシリスト.Add(I)
        End If
        If グシF8 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F8, グシF8)
            登録グシリスト.Add(I)
        End If
        If グシF9 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F9, グシF9)
            登録グシリスト.Add(I)
        End If
        If グシF10 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F10, グシF10)
            登録グシリスト.Add(I)
        End If
        If グシF11 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F11, グシF11)
            登録グシリスト.Add(I)
        End If
        If グシF12 <> "" Then
            Dim I = New ボタンセットクラス(Keys.F12, グシF12)
            登録グシリスト.Add(I)
        End If
        If グシ矢上 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Up, グシ矢上)
            登録グシリスト.Add(I)
        End If
        If グシ矢下 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Down, グシ矢下)
            登録グシリスト.Add(I)
        End If
        If グシ矢左 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Left, グシ矢左)
            登録グシリスト.Add(I)
        End If
        If グシ矢右 <> "" Then
            Dim I = New ボタンセットクラス(Keys.Right, グシ矢右)
            登録グシリスト.Add(I)
        End If

        ' Bindings are prepared only after every list exists. If 実行内容登録 throws for one binding,
        ' this loop stops there. The remaining bindings in this list and every binding in the five
        ' lists below never get that call, while the six new lists stay assigned.
        For Each キ As ボタンセットクラス In 登録キーリスト
            キ.実行内容登録()
            ' These four lines run after 実行内容登録 for the same binding, so they show its values as
            ' they stand after that call. Only the first list is written out; the other five loops
            ' call 実行内容登録 alone. Keys.ToString gives the enum name, for example "D0" for the 0 key
            ' and "F12" for the last function key.
            Console.WriteLine(キ.キーボタン.ToString)
            Console.WriteLine(キ.実行文字列)

            ' Console.WriteLine writes an empty line for a Nothing value, so a missing value shows
            ' as a blank line rather than an error, and the four-line group per binding stays
            ' aligned. In a Windows Forms process this output is seen only when a console is
            ' attached or standard output is redirected.
            Console.WriteLine(キ.文字列)
            Console.WriteLine(キ.コピペです)

        Next

        ' Each remaining list is processed first to last, in the order it was built, with no
        ' console output.
        For Each キ As ボタンセットクラス In 登録キコリスト
            キ.実行内容登録()
        Next
        For Each キ As ボタンセットクラス In 登録キシリスト
            キ.実行内容登録()
        Next
        For Each キ As ボタンセットクラス In 登録グロリスト
            キ.実行内容登録()
        Next
        For Each キ As ボタンセットクラス In 登録グコリスト
            キ.実行内容登録()
        Next
        For Each キ As ボタンセットクラス In 登録グシリスト
            キ.実行内容登録()
        Next

    End Sub

End Class
