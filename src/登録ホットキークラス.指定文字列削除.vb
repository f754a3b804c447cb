Option Strict Off
Option Explicit On

Partial Class 登録ホットキークラス
    ''' <summary>
    ''' 指定された文字列を登録済みの各キー文字列から検索し存在すれば削除する
    ''' </summary>
    ''' <param name="文字列">文字列</param>
    Friend Function 指定文字列削除(ByVal 文字列 As String) As Boolean

        指定文字列削除 = False
        ' Every slot is tested on its own line and nothing exits early, so a combination held by
        ' several slots is cleared from all of them in one call. Stopping at the first match would
        ' leave later copies assigned while still reporting success.
        If 標準.判定_同じ文字列2018(キー0, 文字列) = True Then キー0 = "" : 指定文字列削除 = True
        ' In a single-line If, every statement after Then, including the one after the colon, runs
        ' only when the condition holds. A match therefore both empties the slot and raises the
        ' flag, and a non-match does neither. If a line is rewritten as a block If, both
        ' assignments must go inside the If...End If, or the flag would no longer depend on the
        ' match.
        If 標準.判定_同じ文字列2018(キー1, 文字列) = True Then キー1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キー2, 文字列) = True Then キー2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キー3, 文字列) = True Then キー3 = "" : 指定文字列削除 = True
        ' 文字列 is passed ByVal and is never assigned, so the caller's variable is left as it was.
        ' The only state this method changes is the slot fields of this instance, plus whatever
        ' the refresh call at the end updates.
        If 標準.判定_同じ文字列2018(キー4, 文字列) = True Then キー4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キー5, 文字列) = True Then キー5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キー6, 文字列) = True Then キー6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キー7, 文字列) = True Then キー7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キー8, 文字列) = True Then キー8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キー9, 文字列) = True Then キー9 = "" : 指定文字列削除 = True
        ' The letter slots start here, after the ten digit slots 0 to 9. That gives 10 + 26 = 36
        ' slots before the function keys. This is the same order as the Case arms in 判定セットキー文字列,
        ' which handles Keys.D0 to D9 before Keys.A to Z.
        If 標準.判定_同じ文字列2018(キーA, 文字列) = True Then キーA = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーB, 文字列) = True Then キーB = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーC, 文字列) = True Then キーC = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーD, 文字列) = True Then キーD = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーE, 文字列) = True Then キーE = "" : 指定文字列削除 = True
        ' キーF is the letter F and has its own field, separate from キーF1 to キーF12. A search or edit
        ' that matches the prefix キーF alone would also catch the twelve function-key fields.
        If 標準.判定_同じ文字列2018(キーF, 文字列) = True Then キーF = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーG, 文字列) = True Then キーG = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーH, 文字列) = True Then キーH = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーI, 文字列) = True Then キーI = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーJ, 文字列) = True Then キーJ = "" : 指定文字列削除 = True
        ' Whether a slot counts as a match is decided entirely by 標準.判定_同じ文字列2018. This method
        ' does not trim, change the case of, or check 文字列 before comparing. Any rule about case,
        ' spacing or empty values comes from that call, not from here.
        If 標準.判定_同じ文字列2018(キーK, 文字列) = True Then キーK = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーL, 文字列) = True Then キーL = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーM, 文字列) = True Then キーM = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーN, 文字列) = True Then キーN = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーO, 文字列) = True Then キーO = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーP, 文字列) = True Then キーP = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーQ, 文字列) = True Then キーQ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーR, 文字列) = True Then キーR = "" : 指定文字列削除 = True
        ' The Boolean result only tells whether at least one slot matched. It does not say which
        ' slot or how many. A caller that needs that detail has to read the fields itself before
        ' and after the call.
        If 標準.判定_同じ文字列2018(キーS, 文字列) = True Then キーS = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーT, 文字列) = True Then キーT = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーU, 文字列) = True Then キーU = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーV, 文字列) = True Then キーV = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーW, 文字列) = True Then キーW = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーX, 文字列) = True Then キーX = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーY, 文字列) = True Then キーY = "" : 指定文字列削除 = True
        ' キーZ closes the 26 letters. For example, a string that 判定セットキー文字列 stored for Keys.Z sits
        ' in this field, and this line is the one that empties it.
        If 標準.判定_同じ文字列2018(キーZ, 文字列) = True Then キーZ = "" : 指定文字列削除 = True
        ' Function keys F1 to F12 follow the letters in every group. Each one is a separate slot,
        ' so clearing F1 does not touch F10, F11 or F12.
        If 標準.判定_同じ文字列2018(キーF1, 文字列) = True Then キーF1 = "" : 指定文字列削除 = True
        ' Example: if the same string sits in both キーF2 and グコF2, this line empties キーF2 and the
        ' グコF2 line further down empties that one too. The function returns True once, because the
        ' flag is only ever set to True and is never reset to False after the first line.
        If 標準.判定_同じ文字列2018(キーF2, 文字列) = True Then キーF2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーF3, 文字列) = True Then キーF3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーF4, 文字列) = True Then キーF4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーF5, 文字列) = True Then キーF5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーF6, 文字列) = True Then キーF6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーF7, 文字列) = True Then キーF7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーF8, 文字列) = True Then キーF8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーF9, 文字列) = True Then キーF9 = "" : 指定文字列削除 = True
        ' A cleared slot holds the empty string. ホットキー登録文字列取得 returns an empty name for an empty
        ' ID and for any ID at or below zero, so a cleared binding reads as unregistered.
        If 標準.判定_同じ文字列2018(キーF10, 文字列) = True Then キーF10 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーF11, 文字列) = True Then キーF11 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キーF12, 文字列) = True Then キーF12 = "" : 指定文字列削除 = True
        ' In the キー, キコ and キシ groups the arrow slots are named 上, 下, 左 and 右. The グロ, グコ and グシ
        ' groups use 矢上, 矢下, 矢左 and 矢右 instead, so a copied line must be renamed to match its own
        ' group.
        If 標準.判定_同じ文字列2018(キー上, 文字列) = True Then キー上 = "" : 指定文字列削除 = True
        ' These four arrow slots close the キー group, giving 10 + 26 + 12 + 4 = 52 checks. They
        ' match the Keys.Up, Down, Left and Right arms of 判定セットキー文字列, in that order.
        If 標準.判定_同じ文字列2018(キー下, 文字列) = True Then キー下 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キー左, 文字列) = True Then キー左 = "" : 指定文字列削除 = True
        ' キー右 is the last field that 判定セットキー文字列 can write, because that method assigns only キー
        ' slots. The five groups below are emptied by this method but are not filled by that
        ' setter.
        If 標準.判定_同じ文字列2018(キー右, 文字列) = True Then キー右 = "" : 指定文字列削除 = True
        ' The キコ group uses the same 52-slot layout and the same clear-and-flag rule as the キー
        ' group above.
        If 標準.判定_同じ文字列2018(キコ0, 文字列) = True Then キコ0 = "" : 指定文字列削除 = True
        ' A match earlier in this call does not skip any later line. Setting the flag to True
        ' again has no effect, so each slot in every group is still compared exactly once per
        ' call.
        If 標準.判定_同じ文字列2018(キコ1, 文字列) = True Then キコ1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ2, 文字列) = True Then キコ2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ3, 文字列) = True Then キコ3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ4, 文字列) = True Then キコ4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ5, 文字列) = True Then キコ5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ6, 文字列) = True Then キコ6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ7, 文字列) = True Then キコ7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ8, 文字列) = True Then キコ8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ9, 文字列) = True Then キコ9 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコA, 文字列) = True Then キコA = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコB, 文字列) = True Then キコB = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコC, 文字列) = True Then キコC = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコD, 文字列) = True Then キコD = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコE, 文字列) = True Then キコE = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF, 文字列) = True Then キコF = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコG, 文字列) = True Then キコG = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコH, 文字列) = True Then キコH = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコI, 文字列) = True Then キコI = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコJ, 文字列) = True Then キコJ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコK, 文字列) = True Then キコK = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコL, 文字列) = True Then キコL = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコM, 文字列) = True Then キコM = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコN, 文字列) = True Then キコN = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコO, 文字列) = True Then キコO = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコP, 文字列) = True Then キコP = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコQ, 文字列) = True Then キコQ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコR, 文字列) = True Then キコR = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコS, 文字列) = True Then キコS = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコT, 文字列) = True Then キコT = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコU, 文字列) = True Then キコU = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコV, 文字列) = True Then キコV = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコW, 文字列) = True Then キコW = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコX, 文字列) = True Then キコX = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコY, 文字列) = True Then キコY = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコZ, 文字列) = True Then キコZ = "" : 指定文字列削除 = True
        ' All 312 comparisons run on every call, whether the binding is found early, late or not
        ' at all. The work done does not depend on where a match sits.
        If 標準.判定_同じ文字列2018(キコF1, 文字列) = True Then キコF1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF2, 文字列) = True Then キコF2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF3, 文字列) = True Then キコF3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF4, 文字列) = True Then キコF4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF5, 文字列) = True Then キコF5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF6, 文字列) = True Then キコF6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF7, 文字列) = True Then キコF7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF8, 文字列) = True Then キコF8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF9, 文字列) = True Then キコF9 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF10, 文字列) = True Then キコF10 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF11, 文字列) = True Then キコF11 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコF12, 文字列) = True Then キコF12 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ上, 文字列) = True Then キコ上 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ下, 文字列) = True Then キコ下 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ左, 文字列) = True Then キコ左 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キコ右, 文字列) = True Then キコ右 = "" : 指定文字列削除 = True
        ' The グロ group uses the same 52-slot layout. Its arrow slots near the end carry the 矢
        ' prefix.
        If 標準.判定_同じ文字列2018(グロ0, 文字列) = True Then グロ0 = "" : 指定文字列削除 = True
        ' グロ follows the same digit, letter, function-key and arrow order as the two groups before
        ' it. The line at a given position in each group therefore handles the same key name,
        ' apart from the 矢 prefix on the arrows.
        If 標準.判定_同じ文字列2018(グロ1, 文字列) = True Then グロ1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ2, 文字列) = True Then グロ2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ3, 文字列) = True Then グロ3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ4, 文字列) = True Then グロ4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ5, 文字列) = True Then グロ5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ6, 文字列) = True Then グロ6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ7, 文字列) = True Then グロ7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ8, 文字列) = True Then グロ8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ9, 文字列) = True Then グロ9 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロA, 文字列) = True Then グロA = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロB, 文字列) = True Then グロB = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロC, 文字列) = True Then グロC = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロD, 文字列) = True Then グロD = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロE, 文字列) = True Then グロE = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF, 文字列) = True Then グロF = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロG, 文字列) = True Then グロG = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロH, 文字列) = True Then グロH = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロI, 文字列) = True Then グロI = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロJ, 文字列) = True Then グロJ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロK, 文字列) = True Then グロK = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロL, 文字列) = True Then グロL = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロM, 文字列) = True Then グロM = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロN, 文字列) = True Then グロN = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロO, 文字列) = True Then グロO = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロP, 文字列) = True Then グロP = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロQ, 文字列) = True Then グロQ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロR, 文字列) = True Then グロR = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロS, 文字列) = True Then グロS = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロT, 文字列) = True Then グロT = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロU, 文字列) = True Then グロU = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロV, 文字列) = True Then グロV = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロW, 文字列) = True Then グロW = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロX, 文字列) = True Then グロX = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロY, 文字列) = True Then グロY = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロZ, 文字列) = True Then グロZ = "" : 指定文字列削除 = True
        ' Nothing limits how many slots may hold 文字列. For example, a string bound under F1 in all
        ' six groups is emptied six times, once by each group's F1 line, and the call still
        ' returns a single True.
        If 標準.判定_同じ文字列2018(グロF1, 文字列) = True Then グロF1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF2, 文字列) = True Then グロF2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF3, 文字列) = True Then グロF3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF4, 文字列) = True Then グロF4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF5, 文字列) = True Then グロF5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF6, 文字列) = True Then グロF6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF7, 文字列) = True Then グロF7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF8, 文字列) = True Then グロF8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF9, 文字列) = True Then グロF9 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF10, 文字列) = True Then グロF10 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF11, 文字列) = True Then グロF11 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロF12, 文字列) = True Then グロF12 = "" : 指定文字列削除 = True
        ' These four arrow slots close the グロ group. A match here is cleared and flagged exactly
        ' like the letter and function-key slots.
        If 標準.判定_同じ文字列2018(グロ矢上, 文字列) = True Then グロ矢上 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ矢下, 文字列) = True Then グロ矢下 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ矢左, 文字列) = True Then グロ矢左 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グロ矢右, 文字列) = True Then グロ矢右 = "" : 指定文字列削除 = True
        ' The グコ group is checked after グロ, with the same 52 slots and the same rule. Because the
        ' lines are independent, a combination found in both groups is cleared in both.
        If 標準.判定_同じ文字列2018(グコ0, 文字列) = True Then グコ0 = "" : 指定文字列削除 = True
        ' Each field is tested on its own and no line reads another slot. Changing the order of
        ' the group blocks would not change which slots end up empty or what value is returned.
        If 標準.判定_同じ文字列2018(グコ1, 文字列) = True Then グコ1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ2, 文字列) = True Then グコ2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ3, 文字列) = True Then グコ3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ4, 文字列) = True Then グコ4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ5, 文字列) = True Then グコ5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ6, 文字列) = True Then グコ6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ7, 文字列) = True Then グコ7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ8, 文字列) = True Then グコ8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ9, 文字列) = True Then グコ9 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコA, 文字列) = True Then グコA = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコB, 文字列) = True Then グコB = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコC, 文字列) = True Then グコC = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコD, 文字列) = True Then グコD = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコE, 文字列) = True Then グコE = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF, 文字列) = True Then グコF = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコG, 文字列) = True Then グコG = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコH, 文字列) = True Then グコH = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコI, 文字列) = True Then グコI = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコJ, 文字列) = True Then グコJ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコK, 文字列) = True Then グコK = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコL, 文字列) = True Then グコL = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコM, 文字列) = True Then グコM = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコN, 文字列) = True Then グコN = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコO, 文字列) = True Then グコO = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコP, 文字列) = True Then グコP = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコQ, 文字列) = True Then グコQ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコR, 文字列) = True Then グコR = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコS, 文字列) = True Then グコS = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコT, 文字列) = True Then グコT = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコU, 文字列) = True Then グコU = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコV, 文字列) = True Then グコV = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコW, 文字列) = True Then グコW = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコX, 文字列) = True Then グコX = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコY, 文字列) = True Then グコY = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコZ, 文字列) = True Then グコZ = "" : 指定文字列削除 = True
        ' Example: if 文字列 is held only by グコF5, every earlier line leaves the state as it was.
        ' This block empties グコF5, the グシ and キシ lines match nothing, and the function returns
        ' True after the refresh call at the end.
        If 標準.判定_同じ文字列2018(グコF1, 文字列) = True Then グコF1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF2, 文字列) = True Then グコF2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF3, 文字列) = True Then グコF3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF4, 文字列) = True Then グコF4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF5, 文字列) = True Then グコF5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF6, 文字列) = True Then グコF6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF7, 文字列) = True Then グコF7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF8, 文字列) = True Then グコF8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF9, 文字列) = True Then グコF9 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF10, 文字列) = True Then グコF10 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF11, 文字列) = True Then グコF11 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコF12, 文字列) = True Then グコF12 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ矢上, 文字列) = True Then グコ矢上 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ矢下, 文字列) = True Then グコ矢下 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ矢左, 文字列) = True Then グコ矢左 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グコ矢右, 文字列) = True Then グコ矢右 = "" : 指定文字列削除 = True
        ' The グシ group follows the same pattern, again with the 矢-prefixed arrow slots at its end.
        If 標準.判定_同じ文字列2018(グシ0, 文字列) = True Then グシ0 = "" : 指定文字列削除 = True
        ' グシ is the fifth of the six groups. Its 52 checks run after the グコ block and before the
        ' キシ block, with the same digit, letter, function-key and 矢-arrow order.
        If 標準.判定_同じ文字列2018(グシ1, 文字列) = True Then グシ1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ2, 文字列) = True Then グシ2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ3, 文字列) = True Then グシ3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ4, 文字列) = True Then グシ4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ5, 文字列) = True Then グシ5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ6, 文字列) = True Then グシ6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ7, 文字列) = True Then グシ7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ8, 文字列) = True Then グシ8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ9, 文字列) = True Then グシ9 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシA, 文字列) = True Then グシA = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシB, 文字列) = True Then グシB = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシC, 文字列) = True Then グシC = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシD, 文字列) = True Then グシD = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシE, 文字列) = True Then グシE = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF, 文字列) = True Then グシF = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシG, 文字列) = True Then グシG = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシH, 文字列) = True Then グシH = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシI, 文字列) = True Then グシI = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシJ, 文字列) = True Then グシJ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシK, 文字列) = True Then グシK = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシL, 文字列) = True Then グシL = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシM, 文字列) = True Then グシM = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシN, 文字列) = True Then グシN = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシO, 文字列) = True Then グシO = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシP, 文字列) = True Then グシP = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシQ, 文字列) = True Then グシQ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシR, 文字列) = True Then グシR = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシS, 文字列) = True Then グシS = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシT, 文字列) = True Then グシT = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシU, 文字列) = True Then グシU = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシV, 文字列) = True Then グシV = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシW, 文字列) = True Then グシW = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシX, 文字列) = True Then グシX = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシY, 文字列) = True Then グシY = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシZ, 文字列) = True Then グシZ = "" : 指定文字列削除 = True
        ' Clearing writes the empty string into the field and removes nothing, so the slot itself
        ' stays in place and can be filled again later with a new binding.
        If 標準.判定_同じ文字列2018(グシF1, 文字列) = True Then グシF1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF2, 文字列) = True Then グシF2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF3, 文字列) = True Then グシF3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF4, 文字列) = True Then グシF4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF5, 文字列) = True Then グシF5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF6, 文字列) = True Then グシF6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF7, 文字列) = True Then グシF7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF8, 文字列) = True Then グシF8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF9, 文字列) = True Then グシF9 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF10, 文字列) = True Then グシF10 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF11, 文字列) = True Then グシF11 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシF12, 文字列) = True Then グシF12 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ矢上, 文字列) = True Then グシ矢上 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ矢下, 文字列) = True Then グシ矢下 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ矢左, 文字列) = True Then グシ矢左 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(グシ矢右, 文字列) = True Then グシ矢右 = "" : 指定文字列削除 = True
        ' The キシ group is the last of the six. Its arrow slots use the plain 上, 下, 左 and 右 names,
        ' like キー and キコ.
        If 標準.判定_同じ文字列2018(キシ0, 文字列) = True Then キシ0 = "" : 指定文字列削除 = True
        ' キシ0 begins the final 52 checks. If no slot in any group matches, the function reaches
        ' its end with the False set at the start still in place, and no field has changed.
        If 標準.判定_同じ文字列2018(キシ1, 文字列) = True Then キシ1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシ2, 文字列) = True Then キシ2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシ3, 文字列) = True Then キシ3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシ4, 文字列) = True Then キシ4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシ5, 文字列) = True Then キシ5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシ6, 文字列) = True Then キシ6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシ7, 文字列) = True Then キシ7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシ8, 文字列) = True Then キシ8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシ9, 文字列) = True Then キシ9 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシA, 文字列) = True Then キシA = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシB, 文字列) = True Then キシB = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシC, 文字列) = True Then キシC = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシD, 文字列) = True Then キシD = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシE, 文字列) = True Then キシE = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF, 文字列) = True Then キシF = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシG, 文字列) = True Then キシG = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシH, 文字列) = True Then キシH = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシI, 文字列) = True Then キシI = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシJ, 文字列) = True Then キシJ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシK, 文字列) = True Then キシK = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシL, 文字列) = True Then キシL = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシM, 文字列) = True Then キシM = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシN, 文字列) = True Then キシN = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシO, 文字列) = True Then キシO = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシP, 文字列) = True Then キシP = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシQ, 文字列) = True Then キシQ = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシR, 文字列) = True Then キシR = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシS, 文字列) = True Then キシS = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシT, 文字列) = True Then キシT = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシU, 文字列) = True Then キシU = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシV, 文字列) = True Then キシV = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシW, 文字列) = True Then キシW = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシX, 文字列) = True Then キシX = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシY, 文字列) = True Then キシY = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシZ, 文字列) = True Then キシZ = "" : 指定文字列削除 = True
        ' This function returns a real Boolean, while 判定セットキー文字列 in the same class is declared As
        ' String and hands back the text "True" or "False". Code that uses both results must not
        ' compare them directly as the same type.
        If 標準.判定_同じ文字列2018(キシF1, 文字列) = True Then キシF1 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF2, 文字列) = True Then キシF2 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF3, 文字列) = True Then キシF3 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF4, 文字列) = True Then キシF4 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF5, 文字列) = True Then キシF5 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF6, 文字列) = True Then キシF6 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF7, 文字列) = True Then キシF7 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF8, 文字列) = True Then キシF8 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF9, 文字列) = True Then キシF9 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF10, 文字列) = True Then キシF10 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF11, 文字列) = True Then キシF11 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシF12, 文字列) = True Then キシF12 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシ上, 文字列) = True Then キシ上 = "" : 指定文字列削除 = True
        If 標準.判定_同じ文字列2018(キシ下, 文字列) = True Then キシ下 = "" : 指定文字列削除 = True
        ' After these last arrow lines, ノンシリ更新登録ホットリスト runs whether or not any slot matched. It is
        ' the same refresh that 判定セットキー文字列 calls after writing a slot and that the constructor
        ' calls after リセットフル, so it also runs when the result is False.
        If 標準.判定_同じ文字列2018(キシ左, 文字列) = True Then キシ左 = "" : 指定文字列削除 = True
        ' This is the final check. After it the function returns, and 指定文字列削除 is True if any of
        ' the 312 lines matched.
        If 標準.判定_同じ文字列2018(キシ右, 文字列) = True Then キシ右 = "" : 指定文字列削除 = True
        ノンシリ更新登録ホットリスト()
    End Function
End Class
