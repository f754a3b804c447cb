Partial Public Class SCATMAIN
    Inherits Form

    ''' <summary>
    ''' Rebuilds the check lists from whichever shortcut entries exist. Only the two グロ lists are
    ''' replaced with new, empty lists here; the other lists are appended to as they stand. Each
    ''' entry is checked in a fixed order: digits 0 to 9, letters A to Z, F1 to F12, then the four
    ''' arrows. A full set is 52 entries per prefix.
    ''' </summary>
    Friend Sub ノンシリ更新グロリスト()

        チェックグロボタンリスト = New List(Of HotKey)
        チェックグロ文字列リスト = New List(Of String)

        ' Every block adds to the button list and the string list together, so item i of one
        ' always belongs with item i of the other. Any new block must add to both, in the same
        ' order, or every later pairing shifts by one.
        If IsNothing(HKN_0) = False Then
            チェックグロボタンリスト.Add(HKN_0)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ0)
        End If

        ' With HKN_0 present, HKN_1 lands at index 1; with HKN_0 Nothing, it lands at index 0. An
        ' entry's index is the count of non-Nothing entries added before it, not a fixed slot.
        ' Code that looks items up by position only gets the positions named in this method's
        ' comments when every entry of the prefix exists.
        If IsNothing(HKN_1) = False Then
            チェックグロボタンリスト.Add(HKN_1)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ1)
        End If
        ' The two グロ lists were swapped for new objects at the top of this method. Any code still
        ' holding a reference to the previous list objects keeps seeing the old contents; only the
        ' fields point at the rebuilt lists.
        If IsNothing(HKN_2) = False Then
            チェックグロボタンリスト.Add(HKN_2)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ2)
        End If
        ' If HKN_1 and HKN_2 are both Nothing, HKN_3 is added at index 1, right after HKN_0, and
        ' グロ3 also goes to index 1 of the string list. The pair stays matched even though both
        ' indexes have moved.
        If IsNothing(HKN_3) = False Then
            チェックグロボタンリスト.Add(HKN_3)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ3)
        End If
        ' The string is read from 宣言.モジュ親父.登録ホットキー at the moment this line runs. A later change to
        ' グロ4 there is not seen in チェックグロ文字列リスト until this method is called again.
        If IsNothing(HKN_4) = False Then
            チェックグロボタンリスト.Add(HKN_4)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ4)
        End If
        ' Only the HKN_ field is tested. The paired グロ string is added whatever its value,
        ' including an empty string or Nothing, so a present key with no registered text still
        ' takes a slot in both lists.
        If IsNothing(HKN_5) = False Then
            チェックグロボタンリスト.Add(HKN_5)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ5)
        End If
        ' Each block raises the Count of both lists by exactly one or by zero, so after any block
        ' the two Counts are equal.
        If IsNothing(HKN_6) = False Then
            チェックグロボタンリスト.Add(HKN_6)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ6)
        End If
        ' Digits are added before any letter, so every present digit entry has a lower index than
        ' every present letter entry.
        If IsNothing(HKN_7) = False Then
            チェックグロボタンリスト.Add(HKN_7)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ7)
        End If
        ' HKN_8 pairs with グロ8. When copying a block to add a key, change both the field name and
        ' the string member: a mismatch would still compile and would quietly pair the wrong
        ' string.
        If IsNothing(HKN_8) = False Then
            チェックグロボタンリスト.Add(HKN_8)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ8)
        End If
        ' HKN_9 closes the digit group. With every digit present, the digits fill indexes 0 to 9
        ' and the letter block begins at index 10.
        If IsNothing(HKN_9) = False Then
            チェックグロボタンリスト.Add(HKN_9)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ9)
        End If
        ' HKN_A takes index 10 in a full set, after the ten digits. If three digits are Nothing,
        ' it takes index 7 instead.
        If IsNothing(HKN_A) = False Then
            チェックグロボタンリスト.Add(HKN_A)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロA)
        End If
        If IsNothing(HKN_B) = False Then
            チェックグロボタンリスト.Add(HKN_B)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロB)
        End If
        If IsNothing(HKN_C) = False Then
            チェックグロボタンリスト.Add(HKN_C)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロC)
        End If
        If IsNothing(HKN_D) = False Then
            チェックグロボタンリスト.Add(HKN_D)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロD)
        End If
        If IsNothing(HKN_E) = False Then
            チェックグロボタンリスト.Add(HKN_E)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロE)
        End If
        ' HKN_F here is the letter F, separate from HKN_F1 to HKN_F12 further down. In a full set
        ' it sits at index 15 (10 digits plus 5 letters).
        If IsNothing(HKN_F) = False Then
            チェックグロボタンリスト.Add(HKN_F)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF)
        End If
        If IsNothing(HKN_G) = False Then
            チェックグロボタンリスト.Add(HKN_G)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロG)
        End If
        If IsNothing(HKN_H) = False Then
            チェックグロボタンリスト.Add(HKN_H)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロH)
        End If
        ' HKN_I sits at index 18 in a full set: 10 digits plus the 8 letters A to H before it.
        If IsNothing(HKN_I) = False Then
            チェックグロボタンリスト.Add(HKN_I)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロI)
        End If
        If IsNothing(HKN_J) = False Then
            チェックグロボタンリスト.Add(HKN_J)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロJ)
        End If
        If IsNothing(HKN_K) = False Then
            チェックグロボタンリスト.Add(HKN_K)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロK)
        End If
        If IsNothing(HKN_L) = False Then
            チェックグロボタンリスト.Add(HKN_L)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロL)
        End If
        ' HKN_M is the thirteenth letter, so it sits at index 22 in a full set.
        If IsNothing(HKN_M) = False Then
            チェックグロボタンリスト.Add(HKN_M)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロM)
        End If
        If IsNothing(HKN_N) = False Then
            チェックグロボタンリスト.Add(HKN_N)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロN)
        End If
        If IsNothing(HKN_O) = False Then
            チェックグロボタンリスト.Add(HKN_O)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロO)
        End If
        If IsNothing(HKN_P) = False Then
            チェックグロボタンリスト.Add(HKN_P)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロP)
        End If
        ' HKN_Q sits at index 26 in a full set (10 + 16).
        If IsNothing(HKN_Q) = False Then
            チェックグロボタンリスト.Add(HKN_Q)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロQ)
        End If
        If IsNothing(HKN_R) = False Then
            チェックグロボタンリスト.Add(HKN_R)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロR)
        End If
        If IsNothing(HKN_S) = False Then
            チェックグロボタンリスト.Add(HKN_S)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロS)
        End If
        If IsNothing(HKN_T) = False Then
            チェックグロボタンリスト.Add(HKN_T)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロT)
        End If
        ' HKN_U sits at index 30 in a full set (10 + 20).
        If IsNothing(HKN_U) = False Then
            チェックグロボタンリスト.Add(HKN_U)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロU)
        End If
        If IsNothing(HKN_V) = False Then
            チェックグロボタンリスト.Add(HKN_V)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロV)
        End If
        If IsNothing(HKN_W) = False Then
            チェックグロボタンリスト.Add(HKN_W)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロW)
        End If
        If IsNothing(HKN_X) = False Then
            チェックグロボタンリスト.Add(HKN_X)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロX)
        End If
        ' HKN_Y sits at index 34 in a full set. The blank line before the HKN_Z block changes
        ' nothing, because HKN_Z still follows directly at 35.
        If IsNothing(HKN_Y) = False Then
            チェックグロボタンリスト.Add(HKN_Y)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロY)
        End If

        ' HKN_Z ends the letters. With all digits and letters present, the lists hold 36 items
        ' after this block, which is why HKN_F1 comes next at index 36.
        If IsNothing(HKN_Z) = False Then
            チェックグロボタンリスト.Add(HKN_Z)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロZ)
        End If
        ' The function keys follow the letters. With all HKN_ entries present, HKN_F1 sits at
        ' index 36 (10 digits plus 26 letters).
        If IsNothing(HKN_F1) = False Then
            チェックグロボタンリスト.Add(HKN_F1)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF1)
        End If
        ' HKN_F2 sits at index 37 in a full set. Each function key's index there is 35 plus its
        ' number, so HKN_F7 is at 42.
        If IsNothing(HKN_F2) = False Then
            チェックグロボタンリスト.Add(HKN_F2)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF2)
        End If
        If IsNothing(HKN_F3) = False Then
            チェックグロボタンリスト.Add(HKN_F3)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF3)
        End If
        If IsNothing(HKN_F4) = False Then
            チェックグロボタンリスト.Add(HKN_F4)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF4)
        End If
        If IsNothing(HKN_F5) = False Then
            チェックグロボタンリスト.Add(HKN_F5)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF5)
        End If
        If IsNothing(HKN_F6) = False Then
            チェックグロボタンリスト.Add(HKN_F6)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF6)
        End If
        If IsNothing(HKN_F7) = False Then
            チェックグロボタンリスト.Add(HKN_F7)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF7)
        End If
        If IsNothing(HKN_F8) = False Then
            チェックグロボタンリスト.Add(HKN_F8)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF8)
        End If
        If IsNothing(HKN_F9) = False Then
            チェックグロボタンリスト.Add(HKN_F9)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF9)
        End If
        If IsNothing(HKN_F10) = False Then
            チェックグロボタンリスト.Add(HKN_F10)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF10)
        End If
        If IsNothing(HKN_F11) = False Then
            チェックグロボタンリスト.Add(HKN_F11)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF11)
        End If
        ' HKN_F12, at index 47 in a full set, is the last function key. That leaves 48 items ahead
        ' of the arrow blocks.
        If IsNothing(HKN_F12) = False Then
            チェックグロボタンリスト.Add(HKN_F12)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロF12)
        End If


        ' The arrow entries come last. With a full set, they take indexes 48 to 51 in this order:
        ' 上, 下, 左, 右.
        If IsNothing(HKN_上) = False Then
            チェックグロボタンリスト.Add(HKN_上)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ矢上)
        End If
        ' The arrow strings carry 矢 in their member names (グロ矢下) while the fields do not (HKN_下).
        ' A new arrow block must pair HKN_x with グロ矢x.
        If IsNothing(HKN_下) = False Then
            チェックグロボタンリスト.Add(HKN_下)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ矢下)
        End If
        ' HKN_左 sits at index 50 with a full set.
        If IsNothing(HKN_左) = False Then
            チェックグロボタンリスト.Add(HKN_左)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ矢左)
        End If
        ' After this last グロ block, the two lists hold 52 − k items each, where k is the number of
        ' HKN_ fields that were Nothing. For example, two missing entries leave 50.
        If IsNothing(HKN_右) = False Then
            チェックグロボタンリスト.Add(HKN_右)
            チェックグロ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グロ矢右)
        End If


        ' The HKC_ entries are added to the グコ lists and follow the same pairing and skip rules.
        ' They use the same order: digits, letters, F1 to F12, then the arrows.
        If IsNothing(HKC_0) = False Then
            チェックグコボタンリスト.Add(HKC_0)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ0)
        End If

        ' The グコ lists are not recreated in this method, so indexes here are offset by what they
        ' already held. If they held n items, HKC_0 goes to n and HKC_1 to n + 1 when both are
        ' present.
        If IsNothing(HKC_1) = False Then
            チェックグコボタンリスト.Add(HKC_1)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ1)
        End If
        ' The three list pairs are filled independently. A Nothing among the HKN_ fields shifts
        ' only the グロ lists and has no effect on where HKC_ entries land in the グコ lists.
        If IsNothing(HKC_2) = False Then
            チェックグコボタンリスト.Add(HKC_2)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ2)
        End If
        If IsNothing(HKC_3) = False Then
            チェックグコボタンリスト.Add(HKC_3)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ3)
        End If
        If IsNothing(HKC_4) = False Then
            チェックグコボタンリスト.Add(HKC_4)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ4)
        End If
        ' HKC_5 pairs with グコ5. As in the グロ section, only the HKC_ field is tested, and the グコ
        ' string is added as it stands.
        If IsNothing(HKC_5) = False Then
            チェックグコボタンリスト.Add(HKC_5)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ5)
        End If
        If IsNothing(HKC_6) = False Then
            チェックグコボタンリスト.Add(HKC_6)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ6)
        End If
        If IsNothing(HKC_7) = False Then
            チェックグコボタンリスト.Add(HKC_7)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ7)
        End If
        If IsNothing(HKC_8) = False Then
            チェックグコボタンリスト.Add(HKC_8)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ8)
        End If
        If IsNothing(HKC_9) = False Then
            チェックグコボタンリスト.Add(HKC_9)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ9)
        End If
        ' HKC_A follows the ten digit entries. It sits at n + 10 when the グコ lists started with n
        ' items and no HKC_ digit was Nothing.
        If IsNothing(HKC_A) = False Then
            チェックグコボタンリスト.Add(HKC_A)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコA)
        End If
        If IsNothing(HKC_B) = False Then
            チェックグコボタンリスト.Add(HKC_B)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコB)
        End If
        If IsNothing(HKC_C) = False Then
            チェックグコボタンリスト.Add(HKC_C)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコC)
        End If
        If IsNothing(HKC_D) = False Then
            チェックグコボタンリスト.Add(HKC_D)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコD)
        End If
        If IsNothing(HKC_E) = False Then
            チェックグコボタンリスト.Add(HKC_E)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコE)
        End If
        ' HKC_F is the letter F. In a full run it sits at n + 15, well before HKC_F1 at n + 36.
        If IsNothing(HKC_F) = False Then
            チェックグコボタンリスト.Add(HKC_F)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF)
        End If
        If IsNothing(HKC_G) = False Then
            チェックグコボタンリスト.Add(HKC_G)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコG)
        End If
        If IsNothing(HKC_H) = False Then
            チェックグコボタンリスト.Add(HKC_H)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコH)
        End If
        If IsNothing(HKC_I) = False Then
            チェックグコボタンリスト.Add(HKC_I)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコI)
        End If
        If IsNothing(HKC_J) = False Then
            チェックグコボタンリスト.Add(HKC_J)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコJ)
        End If
        If IsNothing(HKC_K) = False Then
            チェックグコボタンリスト.Add(HKC_K)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコK)
        End If
        If IsNothing(HKC_L) = False Then
            チェックグコボタンリスト.Add(HKC_L)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコL)
        End If
        If IsNothing(HKC_M) = False Then
            チェックグコボタンリスト.Add(HKC_M)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコM)
        End If
        If IsNothing(HKC_N) = False Then
            チェックグコボタンリスト.Add(HKC_N)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコN)
        End If
        If IsNothing(HKC_O) = False Then
            チェックグコボタンリスト.Add(HKC_O)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコO)
        End If
        If IsNothing(HKC_P) = False Then
            チェックグコボタンリスト.Add(HKC_P)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコP)
        End If
        If IsNothing(HKC_Q) = False Then
            チェックグコボタンリスト.Add(HKC_Q)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコQ)
        End If
        If IsNothing(HKC_R) = False Then
            チェックグコボタンリスト.Add(HKC_R)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコR)
        End If
        If IsNothing(HKC_S) = False Then
            チェックグコボタンリスト.Add(HKC_S)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコS)
        End If
        If IsNothing(HKC_T) = False Then
            チェックグコボタンリスト.Add(HKC_T)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコT)
        End If
        If IsNothing(HKC_U) = False Then
            チェックグコボタンリスト.Add(HKC_U)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコU)
        End If
        If IsNothing(HKC_V) = False Then
            チェックグコボタンリスト.Add(HKC_V)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコV)
        End If
        If IsNothing(HKC_W) = False Then
            チェックグコボタンリスト.Add(HKC_W)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコW)
        End If
        If IsNothing(HKC_X) = False Then
            チェックグコボタンリスト.Add(HKC_X)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコX)
        End If
        If IsNothing(HKC_Y) = False Then
            チェックグコボタンリスト.Add(HKC_Y)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコY)
        End If

        ' HKC_Z is the last letter, at n + 35 in a full run.
        If IsNothing(HKC_Z) = False Then
            チェックグコボタンリスト.Add(HKC_Z)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコZ)
        End If
        ' HKC_F1 starts the function keys at n + 36 in a full run, matching HKN_F1's index 36 when
        ' n is 0.
        If IsNothing(HKC_F1) = False Then
            チェックグコボタンリスト.Add(HKC_F1)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF1)
        End If
        If IsNothing(HKC_F2) = False Then
            チェックグコボタンリスト.Add(HKC_F2)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF2)
        End If
        If IsNothing(HKC_F3) = False Then
            チェックグコボタンリスト.Add(HKC_F3)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF3)
        End If
        If IsNothing(HKC_F4) = False Then
            チェックグコボタンリスト.Add(HKC_F4)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF4)
        End If
        If IsNothing(HKC_F5) = False Then
            チェックグコボタンリスト.Add(HKC_F5)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF5)
        End If
        If IsNothing(HKC_F6) = False Then
            チェックグコボタンリスト.Add(HKC_F6)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF6)
        End If
        If IsNothing(HKC_F7) = False Then
            チェックグコボタンリスト.Add(HKC_F7)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF7)
        End If
        If IsNothing(HKC_F8) = False Then
            チェックグコボタンリスト.Add(HKC_F8)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF8)
        End If
        If IsNothing(HKC_F9) = False Then
            チェックグコボタンリスト.Add(HKC_F9)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF9)
        End If
        If IsNothing(HKC_F10) = False Then
            チェックグコボタンリスト.Add(HKC_F10)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF10)
        End If
        If IsNothing(HKC_F11) = False Then
            チェックグコボタンリスト.Add(HKC_F11)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF11)
        End If
        ' HKC_F12 sits at n + 47 in a full run, the last index before the arrow blocks.
        If IsNothing(HKC_F12) = False Then
            チェックグコボタンリスト.Add(HKC_F12)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコF12)
        End If


        ' The HKC_ arrow blocks fill n + 48 to n + 51 in the order 上, 下, 左, 右. Their strings are
        ' again read from the 矢 members.
        If IsNothing(HKC_上) = False Then
            チェックグコボタンリスト.Add(HKC_上)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ矢上)
        End If
        If IsNothing(HKC_下) = False Then
            チェックグコボタンリスト.Add(HKC_下)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ矢下)
        End If
        If IsNothing(HKC_左) = False Then
            チェックグコボタンリスト.Add(HKC_左)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ矢左)
        End If
        ' After this block, the グコ lists have grown by 52 minus the number of HKC_ fields that
        ' were Nothing. Because they are not emptied first, their total Count also includes the n
        ' items they held before.
        If IsNothing(HKC_右) = False Then
            チェックグコボタンリスト.Add(HKC_右)
            チェックグコ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グコ矢右)
        End If


        ' The HKS_ entries are added to the グシ lists and follow the same pairing and skip rules.
        ' They use the same order: digits, letters, F1 to F12, then the arrows.
        If IsNothing(HKS_0) = False Then
            チェックグシボタンリスト.Add(HKS_0)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ0)
        End If

        ' The グシ lists, like the グコ lists, are not replaced here. HKS_0 goes at the current end of
        ' チェックグシボタンリスト, and HKS_1 goes just after it when both are present.
        If IsNothing(HKS_1) = False Then
            チェックグシボタンリスト.Add(HKS_1)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ1)
        End If
        If IsNothing(HKS_2) = False Then
            チェックグシボタンリスト.Add(HKS_2)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ2)
        End If
        If IsNothing(HKS_3) = False Then
            チェックグシボタンリスト.Add(HKS_3)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ3)
        End If
        If IsNothing(HKS_4) = False Then
            チェックグシボタンリスト.Add(HKS_4)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ4)
        End If
        ' A missing HKS_ entry shifts only later グシ items. With HKS_2 Nothing and m items already
        ' present, HKS_5 lands at m + 4 rather than m + 5.
        If IsNothing(HKS_5) = False Then
            チェックグシボタンリスト.Add(HKS_5)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ5)
        End If
        If IsNothing(HKS_6) = False Then
            チェックグシボタンリスト.Add(HKS_6)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ6)
        End If
        If IsNothing(HKS_7) = False Then
            チェックグシボタンリスト.Add(HKS_7)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ7)
        End If
        If IsNothing(HKS_8) = False Then
            チェックグシボタンリスト.Add(HKS_8)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ8)
        End If
        If IsNothing(HKS_9) = False Then
            チェックグシボタンリスト.Add(HKS_9)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ9)
        End If
        ' HKS_A sits at m + 10 when all ten HKS_ digits were present and the lists started with m
        ' items.
        If IsNothing(HKS_A) = False Then
            チェックグシボタンリスト.Add(HKS_A)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシA)
        End If
        If IsNothing(HKS_B) = False Then
            チェックグシボタンリスト.Add(HKS_B)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシB)
        End If
        If IsNothing(HKS_C) = False Then
            チェックグシボタンリスト.Add(HKS_C)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシC)
        End If
        If IsNothing(HKS_D) = False Then
            チェックグシボタンリスト.Add(HKS_D)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシD)
        End If
        If IsNothing(HKS_E) = False Then
            チェックグシボタンリスト.Add(HKS_E)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシE)
        End If
        If IsNothing(HKS_F) = False Then
            チェックグシボタンリスト.Add(HKS_F)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF)
        End If
        If IsNothing(HKS_G) = False Then
            チェックグシボタンリスト.Add(HKS_G)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシG)
        End If
        If IsNothing(HKS_H) = False Then
            チェックグシボタンリスト.Add(HKS_H)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシH)
        End If
        If IsNothing(HKS_I) = False Then
            チェックグシボタンリスト.Add(HKS_I)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシI)
        End If
        If IsNothing(HKS_J) = False Then
            チェックグシボタンリスト.Add(HKS_J)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシJ)
        End If
        If IsNothing(HKS_K) = False Then
            チェックグシボタンリスト.Add(HKS_K)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシK)
        End If
        If IsNothing(HKS_L) = False Then
            チェックグシボタンリスト.Add(HKS_L)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシL)
        End If
        If IsNothing(HKS_M) = False Then
            チェックグシボタンリスト.Add(HKS_M)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシM)
        End If
        If IsNothing(HKS_N) = False Then
            チェックグシボタンリスト.Add(HKS_N)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシN)
        End If
        If IsNothing(HKS_O) = False Then
            チェックグシボタンリスト.Add(HKS_O)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシO)
        End If
        If IsNothing(HKS_P) = False Then
            チェックグシボタンリスト.Add(HKS_P)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシP)
        End If
        If IsNothing(HKS_Q) = False Then
            チェックグシボタンリスト.Add(HKS_Q)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシQ)
        End If
        If IsNothing(HKS_R) = False Then
            チェックグシボタンリスト.Add(HKS_R)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシR)
        End If
        If IsNothing(HKS_S) = False Then
            チェックグシボタンリスト.Add(HKS_S)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシS)
        End If
        If IsNothing(HKS_T) = False Then
            チェックグシボタンリスト.Add(HKS_T)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシT)
        End If
        If IsNothing(HKS_U) = False Then
            チェックグシボタンリスト.Add(HKS_U)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシU)
        End If
        If IsNothing(HKS_V) = False Then
            チェックグシボタンリスト.Add(HKS_V)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシV)
        End If
        If IsNothing(HKS_W) = False Then
            チェックグシボタンリスト.Add(HKS_W)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシW)
        End If
        If IsNothing(HKS_X) = False Then
            チェックグシボタンリスト.Add(HKS_X)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシX)
        End If
        If IsNothing(HKS_Y) = False Then
            チェックグシボタンリスト.Add(HKS_Y)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシY)
        End If

        ' HKS_Z, the last letter, sits at m + 35 in a full run.
        If IsNothing(HKS_Z) = False Then
            チェックグシボタンリスト.Add(HKS_Z)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシZ)
        End If
        ' HKS_F1 starts the function keys at m + 36 in a full run.
        If IsNothing(HKS_F1) = False Then
            チェックグシボタンリスト.Add(HKS_F1)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF1)
        End If
        If IsNothing(HKS_F2) = False Then
            チェックグシボタンリスト.Add(HKS_F2)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF2)
        End If
        If IsNothing(HKS_F3) = False Then
            チェックグシボタンリスト.Add(HKS_F3)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF3)
        End If
        If IsNothing(HKS_F4) = False Then
            チェックグシボタンリスト.Add(HKS_F4)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF4)
        End If
        If IsNothing(HKS_F5) = False Then
            チェックグシボタンリスト.Add(HKS_F5)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF5)
        End If
        If IsNothing(HKS_F6) = False Then
            チェックグシボタンリスト.Add(HKS_F6)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF6)
        End If
        If IsNothing(HKS_F7) = False Then
            チェックグシボタンリスト.Add(HKS_F7)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF7)
        End If
        If IsNothing(HKS_F8) = False Then
            チェックグシボタンリスト.Add(HKS_F8)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF8)
        End If
        If IsNothing(HKS_F9) = False Then
            チェックグシボタンリスト.Add(HKS_F9)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF9)
        End If
        If IsNothing(HKS_F10) = False Then
            チェックグシボタンリスト.Add(HKS_F10)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF10)
        End If
        If IsNothing(HKS_F11) = False Then
            チェックグシボタンリスト.Add(HKS_F11)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF11)
        End If
        ' HKS_F12 sits at m + 47 in a full run.
        If IsNothing(HKS_F12) = False Then
            チェックグシボタンリスト.Add(HKS_F12)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシF12)
        End If


        ' The HKS_ arrows take m + 48 to m + 51 in a full run, pairing with the グシ矢 members.
        If IsNothing(HKS_上) = False Then
            チェックグシボタンリスト.Add(HKS_上)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ矢上)
        End If
        If IsNothing(HKS_下) = False Then
            チェックグシボタンリスト.Add(HKS_下)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ矢下)
        End If
        If IsNothing(HKS_左) = False Then
            チェックグシボタンリスト.Add(HKS_左)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ矢左)
        End If
        ' HKS_右 is the last entry added by this method. With every HKS_ field present, the グシ
        ' lists end 52 items longer than when the method began.
        If IsNothing(HKS_右) = False Then
            チェックグシボタンリスト.Add(HKS_右)
            チェックグシ文字列リスト.Add(宣言.モジュ親父.登録ホットキー.グシ矢右)
        End If

    End Sub

End Class
