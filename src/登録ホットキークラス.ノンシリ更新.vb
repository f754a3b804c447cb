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
            登録キーリスト.Add(New ボタンセットクラス(Keys.D0, キー0))
        End If
        ' Each block reads only its own setting, so a binding's position in the list depends on
        ' which earlier settings are filled. For example, with only キー1 and キーA set, D1 is at
        ' index 0 and A at index 1. Filling キー0 later moves them to 1 and 2.
        If キー1 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.D1, キー1))
        End If
        If キー2 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.D2, キー2))
        End If
        ' Because positions move this way, code that reaches a binding by list index rather than
        ' by its key gets a different binding whenever an earlier setting switches between blank
        ' and non-blank.
        If キー3 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.D3, キー3))
        End If
        If キー4 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.D4, キー4))
        End If
        ' Keys.D0 to Keys.D9 have the values 48 to 57, the same as the character codes of "0" to
        ' "9", so Keys.D4 here is 52.
        If キー5 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.D5, キー5))
        End If
        If キー6 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.D6, キー6))
        End If
        If キー7 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.D7, キー7))
        End If
        ' Filling キー8 has no effect on whether キー9 is bound, so the ten digit checks can add any
        ' number of entries from 0 to 10.
        If キー8 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.D8, キー8))
        End If
        If キー9 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.D9, キー9))
        End If
        ' Letter keys follow the digits. The Keys value passed here has no modifier flags combined
        ' into it.
        If キーA <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.A, キーA))
        End If
        ' Keys.A to Keys.Z have the values 65 to 90, matching the uppercase ASCII letters, so
        ' Keys.B here is 66 and Keys.Z below is 90.
        If キーB <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.B, キーB))
        End If
        If キーC <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.C, キーC))
        End If
        ' Keys.D in this block is the letter D key, value 68. It is a different member from
        ' Keys.D0 to Keys.D9 above, even though the names start with the same character.
        If キーD <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.D, キーD))
        End If
        If キーE <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.E, キーE))
        End If
        ' Keys.F here is the letter F, value 70, and has no link to the function keys Keys.F1 to
        ' Keys.F12, which are handled after the letters.
        If キーF <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F, キーF))
        End If
        If キーG <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.G, キーG))
        End If
        If キーH <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.H, キーH))
        End If
        If キーI <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.I, キーI))
        End If
        If キーJ <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.J, キーJ))
        End If
        ' Before this block runs, the list holds at most 20 bindings: the 10 digits plus the 10
        ' letters A to J.
        If キーK <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.K, キーK))
        End If
        If キーL <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.L, キーL))
        End If
        If キーM <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.M, キーM))
        End If
        If キーN <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.N, キーN))
        End If
        ' Keys.O is the letter O, value 79, while Keys.D0 is the digit zero, value 48. キーO feeds
        ' the first and キー0 the second, so they are two separate bindings.
        If キーO <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.O, キーO))
        End If
        If キーP <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.P, キーP))
        End If
        If キーQ <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.Q, キーQ))
        End If
        If キーR <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.R, キーR))
        End If
        If キーS <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.S, キーS))
        End If
        If キーT <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.T, キーT))
        End If
        If キーU <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.U, キーU))
        End If
        If キーV <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.V, キーV))
        End If
        If キーW <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.W, キーW))
        End If
        If キーX <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.X, キーX))
        End If
        If キーY <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.Y, キーY))
        End If
        ' Z is the last letter. Once this block runs, a list with every digit and letter setting
        ' filled holds 36 bindings before the function keys start.
        If キーZ <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.Z, キーZ))
        End If
        ' Function keys F1 to F12 follow the letters. They are the only function keys read, so F13
        ' and above can never be bound through this method.
        If キーF1 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F1, キーF1))
        End If
        If キーF2 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F2, キーF2))
        End If
        If キーF3 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F3, キーF3))
        End If
        ' Keys.F1 to Keys.F12 have the values 112 to 123, so Keys.F4 is 115. Each function key
        ' still has its own block instead of a loop over that range.
        If キーF4 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F4, キーF4))
        End If
        If キーF5 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F5, キーF5))
        End If
        If キーF6 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F6, キーF6))
        End If
        If キーF7 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F7, キーF7))
        End If
        If キーF8 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F8, キーF8))
        End If
        If キーF9 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F9, キーF9))
        End If
        If キーF10 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F10, キーF10))
        End If
        If キーF11 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F11, キーF11))
        End If
        ' F12 is the last function-key block. If every setting so far is filled, the list holds 48
        ' entries once it runs, and the four arrow blocks bring it to 52.
        If キーF12 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.F12, キーF12))
        End If
        ' The arrow keys come last. The order of the blocks sets the order of each list, and so
        ' the order in which 実行内容登録 runs and, for the first list, the order of the console output.
        If キー上 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.Up, キー上))
        End If
        ' In the Keys enum, Left, Up, Right and Down are 37, 38, 39 and 40. These blocks therefore
        ' add arrows in the value order 38, 40, 37, 39, not in ascending order.
        If キー下 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.Down, キー下))
        End If
        If キー左 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.Left, キー左))
        End If
        ' Right is the last block of the first list. When all 52 キー settings are filled it ends up
        ' at index 51, and when only キー右 is filled it is at index 0.
        If キー右 <> "" Then
            登録キーリスト.Add(New ボタンセットクラス(Keys.Right, キー右))
        End If

        登録キコリスト = New List(Of ボタンセットクラス)
        ' The second list repeats the same 52 checks against the キコ settings. It is a separate
        ' list object, so a key set in both 登録キーリスト and 登録キコリスト produces two independent bindings.
        If キコ0 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D0, キコ0))
        End If
        ' If a ボタンセットクラス constructor throws here, 登録キーリスト already holds its complete new list and
        ' 登録キコリスト holds a partly filled new one. The four later fields still refer to whatever
        ' they held before this call, and no 実行内容登録 call runs.
        If キコ1 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D1, キコ1))
        End If
        If キコ2 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D2, キコ2))
        End If
        If キコ3 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D3, キコ3))
        End If
        If キコ4 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D4, キコ4))
        End If
        If キコ5 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D5, キコ5))
        End If
        If キコ6 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D6, キコ6))
        End If
        ' The キコ blocks pass the same Keys members as the first list, so Keys.D7 can be in both
        ' lists at once, each entry carrying its own group's setting value.
        If キコ7 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D7, キコ7))
        End If
        If キコ8 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D8, キコ8))
        End If
        If キコ9 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D9, キコ9))
        End If
        If キコA <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.A, キコA))
        End If
        If キコB <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.B, キコB))
        End If
        If キコC <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.C, キコC))
        End If
        If キコD <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.D, キコD))
        End If
        If キコE <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.E, キコE))
        End If
        If キコF <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F, キコF))
        End If
        If キコG <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.G, キコG))
        End If
        If キコH <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.H, キコH))
        End If
        If キコI <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.I, キコI))
        End If
        If キコJ <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.J, キコJ))
        End If
        If キコK <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.K, キコK))
        End If
        If キコL <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.L, キコL))
        End If
        If キコM <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.M, キコM))
        End If
        ' Entries in this list keep the same key order as the first list: digits, A to Z, F1 to
        ' F12, then arrows. Index 0 holds Keys.D0 only when キコ0 is set.
        If キコN <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.N, キコN))
        End If
        If キコO <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.O, キコO))
        End If
        If キコP <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.P, キコP))
        End If
        If キコQ <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.Q, キコQ))
        End If
        If キコR <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.R, キコR))
        End If
        If キコS <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.S, キコS))
        End If
        If キコT <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.T, キコT))
        End If
        If キコU <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.U, キコU))
        End If
        If キコV <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.V, キコV))
        End If
        If キコW <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.W, キコW))
        End If
        If キコX <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.X, キコX))
        End If
        If キコY <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.Y, キコY))
        End If
        If キコZ <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.Z, キコZ))
        End If
        If キコF1 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F1, キコF1))
        End If
        If キコF2 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F2, キコF2))
        End If
        If キコF3 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F3, キコF3))
        End If
        ' If キコF4 is the only filled キコ setting, 登録キコリスト ends with one entry, Keys.F4, at index 0.
        If キコF4 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F4, キコF4))
        End If
        If キコF5 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F5, キコF5))
        End If
        If キコF6 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F6, キコF6))
        End If
        If キコF7 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F7, キコF7))
        End If
        If キコF8 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F8, キコF8))
        End If
        If キコF9 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F9, キコF9))
        End If
        If キコF10 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F10, キコF10))
        End If
        If キコF11 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F11, キコF11))
        End If
        If キコF12 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.F12, キコF12))
        End If
        ' This group's arrow fields follow the same name pattern as the first list, which differs
        ' from the 矢 names that the three グ groups use.
        If キコ上 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.Up, キコ上))
        End If
        If キコ下 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.Down, キコ下))
        End If
        If キコ左 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.Left, キコ左))
        End If
        ' If every キコ setting is blank, 登録キコリスト is still a new empty list rather than Nothing, and
        ' its loop below runs zero times. The same holds for each of the six lists.
        If キコ右 <> "" Then
            登録キコリスト.Add(New ボタンセットクラス(Keys.Right, キコ右))
        End If

        登録キシリスト = New List(Of ボタンセットクラス)
        ' Third list, built from the キシ settings with the same key set and order.
        If キシ0 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D0, キシ0))
        End If
        ' The checks for this list read only キシ fields. Filling a キー or キコ setting for the same
        ' key adds nothing here.
        If キシ1 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D1, キシ1))
        End If
        If キシ2 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D2, キシ2))
        End If
        If キシ3 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D3, キシ3))
        End If
        If キシ4 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D4, キシ4))
        End If
        If キシ5 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D5, キシ5))
        End If
        If キシ6 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D6, キシ6))
        End If
        If キシ7 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D7, キシ7))
        End If
        If キシ8 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D8, キシ8))
        End If
        If キシ9 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D9, キシ9))
        End If
        If キシA <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.A, キシA))
        End If
        If キシB <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.B, キシB))
        End If
        If キシC <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.C, キシC))
        End If
        ' Keys.D here is again the letter D, value 68, not a digit. Keys.D0 above is 48.
        If キシD <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.D, キシD))
        End If
        If キシE <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.E, キシE))
        End If
        If キシF <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F, キシF))
        End If
        If キシG <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.G, キシG))
        End If
        If キシH <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.H, キシH))
        End If
        ' Keys.I, value 73, and Keys.D1, value 49, are separate keys. キシI and キシ1 feed separate
        ' bindings.
        If キシI <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.I, キシI))
        End If
        If キシJ <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.J, キシJ))
        End If
        If キシK <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.K, キシK))
        End If
        If キシL <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.L, キシL))
        End If
        If キシM <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.M, キシM))
        End If
        If キシN <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.N, キシN))
        End If
        If キシO <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.O, キシO))
        End If
        If キシP <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.P, キシP))
        End If
        If キシQ <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.Q, キシQ))
        End If
        If キシR <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.R, キシR))
        End If
        If キシS <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.S, キシS))
        End If
        If キシT <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.T, キシT))
        End If
        ' U is the 21st letter. If every digit and letter setting of this group up to U is filled,
        ' this block adds the 31st entry, at index 30.
        If キシU <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.U, キシU))
        End If
        If キシV <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.V, キシV))
        End If
        If キシW <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.W, キシW))
        End If
        If キシX <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.X, キシX))
        End If
        If キシY <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.Y, キシY))
        End If
        If キシZ <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.Z, キシZ))
        End If
        If キシF1 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F1, キシF1))
        End If
        If キシF2 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F2, キシF2))
        End If
        If キシF3 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F3, キシF3))
        End If
        If キシF4 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F4, キシF4))
        End If
        If キシF5 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F5, キシF5))
        End If
        ' F6, value 117, is added only after every letter block has run, so any Keys.F6 entry in
        ' this list comes after all letter entries.
        If キシF6 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F6, キシF6))
        End If
        If キシF7 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F7, キシF7))
        End If
        If キシF8 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F8, キシF8))
        End If
        If キシF9 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F9, キシF9))
        End If
        If キシF10 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F10, キシF10))
        End If
        If キシF11 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F11, キシF11))
        End If
        If キシF12 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.F12, キシF12))
        End If
        If キシ上 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.Up, キシ上))
        End If
        If キシ下 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.Down, キシ下))
        End If
        If キシ左 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.Left, キシ左))
        End If
        ' This is the last block of the third list. At this point the first three lists together
        ' hold at most 156 bindings.
        If キシ右 <> "" Then
            登録キシリスト.Add(New ボタンセットクラス(Keys.Right, キシ右))
        End If

        登録グロリスト = New List(Of ボタンセットクラス)
        ' Fourth list, from the グロ settings. Its arrow-key fields use the グロ矢 names rather than
        ' the pattern of the first three lists, so any change to the setting names has to follow
        ' each group's own names.
        If グロ0 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D0, グロ0))
        End If
        ' For グロ, the digit, letter and function-key fields follow the same pattern as the earlier
        ' groups. Only the four arrow fields differ.
        If グロ1 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D1, グロ1))
        End If
        If グロ2 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D2, グロ2))
        End If
        If グロ3 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D3, グロ3))
        End If
        If グロ4 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D4, グロ4))
        End If
        If グロ5 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D5, グロ5))
        End If
        If グロ6 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D6, グロ6))
        End If
        If グロ7 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D7, グロ7))
        End If
        If グロ8 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D8, グロ8))
        End If
        If グロ9 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D9, グロ9))
        End If
        If グロA <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.A, グロA))
        End If
        If グロB <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.B, グロB))
        End If
        If グロC <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.C, グロC))
        End If
        If グロD <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.D, グロD))
        End If
        If グロE <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.E, グロE))
        End If
        ' Keys.F here is the letter F. グロF and グロF1 are separate settings that go to separate
        ' keys.
        If グロF <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F, グロF))
        End If
        If グロG <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.G, グロG))
        End If
        If グロH <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.H, グロH))
        End If
        If グロI <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.I, グロI))
        End If
        If グロJ <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.J, グロJ))
        End If
        If グロK <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.K, グロK))
        End If
        If グロL <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.L, グロL))
        End If
        If グロM <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.M, グロM))
        End If
        If グロN <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.N, グロN))
        End If
        If グロO <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.O, グロO))
        End If
        If グロP <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.P, グロP))
        End If
        If グロQ <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.Q, グロQ))
        End If
        If グロR <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.R, グロR))
        End If
        If グロS <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.S, グロS))
        End If
        If グロT <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.T, グロT))
        End If
        If グロU <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.U, グロU))
        End If
        If グロV <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.V, グロV))
        End If
        If グロW <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.W, グロW))
        End If
        If グロX <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.X, グロX))
        End If
        If グロY <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.Y, グロY))
        End If
        If グロZ <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.Z, グロZ))
        End If
        ' Keys.F1 is 112. In this list the グロF1 check is the 37th, coming right after グロZ.
        If グロF1 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F1, グロF1))
        End If
        If グロF2 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F2, グロF2))
        End If
        If グロF3 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F3, グロF3))
        End If
        If グロF4 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F4, グロF4))
        End If
        If グロF5 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F5, グロF5))
        End If
        If グロF6 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F6, グロF6))
        End If
        If グロF7 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F7, グロF7))
        End If
        If グロF8 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F8, グロF8))
        End If
        If グロF9 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F9, グロF9))
        End If
        If グロF10 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F10, グロF10))
        End If
        If グロF11 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F11, グロF11))
        End If
        If グロF12 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.F12, グロF12))
        End If
        If グロ矢上 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.Up, グロ矢上))
        End If
        If グロ矢下 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.Down, グロ矢下))
        End If
        If グロ矢左 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.Left, グロ矢左))
        End If
        ' After this block the fourth list is complete. Like every list it holds at most 52
        ' entries, so at most 208 exist across the first four.
        If グロ矢右 <> "" Then
            登録グロリスト.Add(New ボタンセットクラス(Keys.Right, グロ矢右))
        End If

        登録グコリスト = New List(Of ボタンセットクラス)
        ' Fifth list, from the グコ settings, with the same 52 keys in the same order.
        If グコ0 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D0, グコ0))
        End If
        ' If a constructor throws while this fifth list is being built, 登録グロリスト and the earlier
        ' fields already refer to new lists. 登録グシリスト still refers to what it held before the call.
        If グコ1 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D1, グコ1))
        End If
        If グコ2 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D2, グコ2))
        End If
        If グコ3 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D3, グコ3))
        End If
        If グコ4 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D4, グコ4))
        End If
        If グコ5 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D5, グコ5))
        End If
        If グコ6 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D6, グコ6))
        End If
        If グコ7 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D7, グコ7))
        End If
        If グコ8 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D8, グコ8))
        End If
        If グコ9 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D9, グコ9))
        End If
        If グコA <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.A, グコA))
        End If
        If グコB <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.B, グコB))
        End If
        If グコC <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.C, グコC))
        End If
        If グコD <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.D, グコD))
        End If
        If グコE <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.E, グコE))
        End If
        If グコF <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F, グコF))
        End If
        If グコG <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.G, グコG))
        End If
        If グコH <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.H, グコH))
        End If
        If グコI <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.I, グコI))
        End If
        If グコJ <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.J, グコJ))
        End If
        If グコK <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.K, グコK))
        End If
        If グコL <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.L, グコL))
        End If
        If グコM <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.M, グコM))
        End If
        If グコN <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.N, グコN))
        End If
        If グコO <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.O, グコO))
        End If
        ' Each constructor call receives its own group's value, so グコP and グロP can bind Keys.P to
        ' different values in the fifth and fourth lists.
        If グコP <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.P, グコP))
        End If
        If グコQ <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.Q, グコQ))
        End If
        If グコR <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.R, グコR))
        End If
        If グコS <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.S, グコS))
        End If
        If グコT <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.T, グコT))
        End If
        If グコU <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.U, グコU))
        End If
        If グコV <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.V, グコV))
        End If
        If グコW <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.W, グコW))
        End If
        If グコX <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.X, グコX))
        End If
        If グコY <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.Y, グコY))
        End If
        If グコZ <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.Z, グコZ))
        End If
        If グコF1 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F1, グコF1))
        End If
        If グコF2 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F2, グコF2))
        End If
        If グコF3 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F3, グコF3))
        End If
        If グコF4 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F4, グコF4))
        End If
        If グコF5 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F5, グコF5))
        End If
        If グコF6 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F6, グコF6))
        End If
        If グコF7 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F7, グコF7))
        End If
        If グコF8 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F8, グコF8))
        End If
        If グコF9 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F9, グコF9))
        End If
        If グコF10 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F10, グコF10))
        End If
        If グコF11 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F11, グコF11))
        End If
        If グコF12 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.F12, グコF12))
        End If
        ' Like the fourth list, this one reads its arrows from fields with 矢 in the name, so グコ矢上
        ' is what feeds Keys.Up.
        If グコ矢上 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.Up, グコ矢上))
        End If
        If グコ矢下 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.Down, グコ矢下))
        End If
        If グコ矢左 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.Left, グコ矢左))
        End If
        If グコ矢右 <> "" Then
            登録グコリスト.Add(New ボタンセットクラス(Keys.Right, グコ矢右))
        End If

        登録グシリスト = New List(Of ボタンセットクラス)
        ' Sixth list, from the グシ settings. After this assignment all six list fields refer to new
        ' lists, whatever happens in the loops below.
        If グシ0 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D0, グシ0))
        End If
        ' If a constructor throws in this list, all six fields already refer to new lists, this
        ' one is partly filled, and no 実行内容登録 call has run yet.
        If グシ1 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D1, グシ1))
        End If
        If グシ2 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D2, グシ2))
        End If
        If グシ3 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D3, グシ3))
        End If
        If グシ4 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D4, グシ4))
        End If
        If グシ5 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D5, グシ5))
        End If
        If グシ6 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D6, グシ6))
        End If
        If グシ7 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D7, グシ7))
        End If
        If グシ8 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D8, グシ8))
        End If
        If グシ9 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D9, グシ9))
        End If
        If グシA <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.A, グシA))
        End If
        If グシB <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.B, グシB))
        End If
        If グシC <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.C, グシC))
        End If
        If グシD <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.D, グシD))
        End If
        If グシE <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.E, グシE))
        End If
        If グシF <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F, グシF))
        End If
        ' G is the seventh letter. If every digit and every letter before it is filled, this entry
        ' goes to index 16.
        If グシG <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.G, グシG))
        End If
        If グシH <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.H, グシH))
        End If
        If グシI <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.I, グシI))
        End If
        If グシJ <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.J, グシJ))
        End If
        If グシK <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.K, グシK))
        End If
        If グシL <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.L, グシL))
        End If
        If グシM <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.M, グシM))
        End If
        If グシN <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.N, グシN))
        End If
        If グシO <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.O, グシO))
        End If
        If グシP <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.P, グシP))
        End If
        If グシQ <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.Q, グシQ))
        End If
        If グシR <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.R, グシR))
        End If
        If グシS <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.S, グシS))
        End If
        If グシT <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.T, グシT))
        End If
        If グシU <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.U, グシU))
        End If
        If グシV <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.V, グシV))
        End If
        If グシW <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.W, グシW))
        End If
        If グシX <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.X, グシX))
        End If
        If グシY <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.Y, グシY))
        End If
        If グシZ <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.Z, グシZ))
        End If
        If グシF1 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F1, グシF1))
        End If
        If グシF2 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F2, グシF2))
        End If
        If グシF3 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F3, グシF3))
        End If
        If グシF4 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F4, グシF4))
        End If
        If グシF5 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F5, グシF5))
        End If
        If グシF6 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F6, グシF6))
        End If
        If グシF7 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F7, グシF7))
        End If
        If グシF8 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F8, グシF8))
        End If
        If グシF9 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F9, グシF9))
        End If
        If グシF10 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F10, グシF10))
        End If
        If グシF11 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F11, グシF11))
        End If
        If グシF12 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.F12, グシF12))
        End If
        ' The sixth list also uses 矢 names for its arrows, like the fourth and fifth, so all three
        ' グ groups differ from the three キ groups on these four fields.
        If グシ矢上 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.Up, グシ矢上))
        End If
        If グシ矢下 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.Down, グシ矢下))
        End If
        If グシ矢左 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.Left, グシ矢左))
        End If
        ' This is the last block of the whole build. With all 312 settings filled, each of the six
        ' lists holds 52 entries, and the loops below make 312 calls to 実行内容登録.
        If グシ矢右 <> "" Then
            登録グシリスト.Add(New ボタンセットクラス(Keys.Right, グシ矢右))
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
            ' The key name and 実行文字列 come first in each four-line group. For a first list with
            ' three bindings, this loop writes 12 lines with no separator, so the output can be
            ' split by binding only by counting lines in fours.
            Console.WriteLine(キ.実行文字列)

            ' Console.WriteLine writes an empty line for a Nothing value, so a missing value shows
            ' as a blank line rather than an error, and the four-line group per binding stays
            ' aligned. In a Windows Forms process this output is seen only when a console is
            ' attached or standard output is redirected.
            Console.WriteLine(キ.文字列)
            ' コピペです is the last of the four values per binding. The next binding's key name
            ' follows it directly, or the キコ loop starts if this was the last entry.
            Console.WriteLine(キ.コピペです)

        Next

        ' Each remaining list is processed first to last, in the order it was built, with no
        ' console output.
        For Each キ As ボタンセットクラス In 登録キコリスト
            キ.実行内容登録()
        Next
        ' This third loop starts only after the second has finished every entry, so across lists
        ' the calls run in the order キー, キコ, キシ, グロ, グコ, グシ.
        For Each キ As ボタンセットクラス In 登録キシリスト
            キ.実行内容登録()
        Next
        ' A key bound in several lists gets one call per list. For example, Keys.A set in both キーA
        ' and グロA is prepared first in the first loop and again here in the fourth, as two
        ' separate objects.
        For Each キ As ボタンセットクラス In 登録グロリスト
            キ.実行内容登録()
        Next
        ' An exception thrown here leaves the first four lists fully processed and every binding
        ' of 登録グシリスト without its 実行内容登録 call.
        For Each キ As ボタンセットクラス In 登録グコリスト
            キ.実行内容登録()
        Next
        ' This last loop covers the sixth list. When it ends, the number of 実行内容登録 calls made by
        ' the method equals the sum of the six list counts, between 0 and 312.
        For Each キ As ボタンセットクラス In 登録グシリスト
            キ.実行内容登録()
        Next

    End Sub

End Class
