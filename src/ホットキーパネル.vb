''' <summary>
''' Shows the hotkey strings held by 宣言.モジュ親父.登録ホットキー in two ListViews: LVキー takes the ボタン, Ctrl and
''' Shift rows from the キー, キコ and キシ members, and LVグロ takes the Ctrl + Shift, Ctrl and Shift rows
''' from the グロ, グコ and グシ members. ホットキー表示更新 rebuilds both lists through リストセット. The delete buttons
''' send the selected row's Tag to 指定文字列削除 and drop that row. The menu items hand off to 宣言, and the
''' lists are refreshed only after a button is added.
''' </summary>
Public Class ホットキーパネル

    ''' <summary>
    ''' Set to True only by the clear-all menu item, just before Close. This class never reads it,
    ''' and it stays False for every other way the form closes.
    ''' </summary>
    Friend 強制終了する As Boolean = False
    ''' <summary>
    ''' The lists are filled here, after InitializeComponent, because LVキー and LVグロ do not exist
    ''' until the designer code creates them. A new panel therefore opens already showing the
    ''' current registrations.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ホットキー表示更新()


    End Sub


    ''' <summary>
    ''' Only closes the form; there is nothing pending to save here, because the delete and menu
    ''' handlers act on the shared store and settings at once.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub

    ''' <summary>
    ''' Can be called repeatedly. Both lists lose their rows and columns first, so a refresh after
    ''' 別のボタンを設定する rebuilds the two columns and one row per non-empty value instead of appending
    ''' duplicates.
    ''' </summary>
    Public Sub ホットキー表示更新()
        LVキー.Items.Clear()
        LVキー.Columns.Clear()
        LVキー.FullRowSelect = True
        LVキー.GridLines = True
        ' With ascending sorting, rows are ordered by their label text, not by the order of the
        ' リストセット calls below. The grouping seen in the code is therefore not the order shown on
        ' screen.
        LVキー.Sorting = SortOrder.Ascending
        LVキー.View = View.Details
        ' The column widths are in pixels: 120 for the key label and 300 for the registered text.
        LVキー.Columns.Add("キーボタン", 120, HorizontalAlignment.Left)
        LVキー.Columns.Add("登録文字列", 300, HorizontalAlignment.Left)

        ' LVグロ gets the same setup as LVキー, so both lists share the same two-column layout and
        ' sorting.
        LVグロ.Items.Clear()
        LVグロ.Columns.Clear()
        LVグロ.FullRowSelect = True
        LVグロ.GridLines = True
        LVグロ.Sorting = SortOrder.Ascending
        LVグロ.View = View.Details
        LVグロ.Columns.Add("キーボタン", 120, HorizontalAlignment.Left)
        LVグロ.Columns.Add("登録文字列", 300, HorizontalAlignment.Left)
        ' Each of the six groups below covers the same 52 keys: 0 to 9, A to Z, F1 to F12 and the
        ' four arrows. Each list gets three groups, so it holds at most 156 rows, fewer when
        ' members are empty. Supporting a new key means adding a line with its label to the
        ' matching group of each list.
        With 宣言.モジュ親父.登録ホットキー

            リストセット(LVキー, "ボタン 0", .キー0)
            リストセット(LVキー, "ボタン 1", .キー1)
            リストセット(LVキー, "ボタン 2", .キー2)
            リストセット(LVキー, "ボタン 3", .キー3)
            リストセット(LVキー, "ボタン 4", .キー4)
            リストセット(LVキー, "ボタン 5", .キー5)
            リストセット(LVキー, "ボタン 6", .キー6)
            リストセット(LVキー, "ボタン 7", .キー7)
            リストセット(LVキー, "ボタン 8", .キー8)
            リストセット(LVキー, "ボタン 9", .キー9)
            リストセット(LVキー, "ボタン A", .キーA)
            リストセット(LVキー, "ボタン B", .キーB)
            リストセット(LVキー, "ボタン C", .キーC)
            リストセット(LVキー, "ボタン D", .キーD)
            リストセット(LVキー, "ボタン E", .キーE)
            リストセット(LVキー, "ボタン F", .キーF)
            リストセット(LVキー, "ボタン G", .キーG)
            リストセット(LVキー, "ボタン H", .キーH)
            リストセット(LVキー, "ボタン I", .キーI)
            リストセット(LVキー, "ボタン J", .キーJ)
            リストセット(LVキー, "ボタン K", .キーK)
            リストセット(LVキー, "ボタン L", .キーL)
            リストセット(LVキー, "ボタン M", .キーM)
            リストセット(LVキー, "ボタン N", .キーN)
            リストセット(LVキー, "ボタン O", .キーO)
            リストセット(LVキー, "ボタン P", .キーP)
            リストセット(LVキー, "ボタン Q", .キーQ)
            リストセット(LVキー, "ボタン R", .キーR)
            リストセット(LVキー, "ボタン S", .キーS)
            リストセット(LVキー, "ボタン T", .キーT)
            リストセット(LVキー, "ボタン U", .キーU)
            リストセット(LVキー, "ボタン V", .キーV)
            リストセット(LVキー, "ボタン W", .キーW)
            リストセット(LVキー, "ボタン X", .キーX)
            リストセット(LVキー, "ボタン Y", .キーY)
            リストセット(LVキー, "ボタン Z", .キーZ)
            リストセット(LVキー, "ボタン F1", .キーF1)
            リストセット(LVキー, "ボタン F2", .キーF2)
            リストセット(LVキー, "ボタン F3", .キーF3)
            リストセット(LVキー, "ボタン F4", .キーF4)
            リストセット(LVキー, "ボタン F5", .キーF5)
            リストセット(LVキー, "ボタン F6", .キーF6)
            リストセット(LVキー, "ボタン F7", .キーF7)
            リストセット(LVキー, "ボタン F8", .キーF8)
            リストセット(LVキー, "ボタン F9", .キーF9)
            リストセット(LVキー, "ボタン F10", .キーF10)
            リストセット(LVキー, "ボタン F11", .キーF11)
            リストセット(LVキー, "ボタン F12", .キーF12)
            リストセット(LVキー, "ボタン↑上", .キー上)
            リストセット(LVキー, "ボタン↓下", .キー下)
            リストセット(LVキー, "ボタン←左", .キー左)
            リストセット(LVキー, "ボタン→右", .キー右)


            リストセット(LVグロ, "Ctrl + Shift + 0", .グロ0)
            リストセット(LVグロ, "Ctrl + Shift + 1", .グロ1)
            リストセット(LVグロ, "Ctrl + Shift + 2", .グロ2)
            リストセット(LVグロ, "Ctrl + Shift + 3", .グロ3)
            リストセット(LVグロ, "Ctrl + Shift + 4", .グロ4)
            リストセット(LVグロ, "Ctrl + Shift + 5", .グロ5)
            リストセット(LVグロ, "Ctrl + Shift + 6", .グロ6)
            リストセット(LVグロ, "Ctrl + Shift + 7", .グロ7)
            リストセット(LVグロ, "Ctrl + Shift + 8", .グロ8)
            リストセット(LVグロ, "Ctrl + Shift + 9", .グロ9)
            リストセット(LVグロ, "Ctrl + Shift + A", .グロA)
            リストセット(LVグロ, "Ctrl + Shift + B", .グロB)
            リストセット(LVグロ, "Ctrl + Shift + C", .グロC)
            リストセット(LVグロ, "Ctrl + Shift + D", .グロD)
            リストセット(LVグロ, "Ctrl + Shift + E", .グロE)
            リストセット(LVグロ, "Ctrl + Shift + F", .グロF)
            リストセット(LVグロ, "Ctrl + Shift + G", .グロG)
            リストセット(LVグロ, "Ctrl + Shift + H", .グロH)
            リストセット(LVグロ, "Ctrl + Shift + I", .グロI)
            リストセット(LVグロ, "Ctrl + Shift + J", .グロJ)
            リストセット(LVグロ, "Ctrl + Shift + K", .グロK)
            リストセット(LVグロ, "Ctrl + Shift + L", .グロL)
            リストセット(LVグロ, "Ctrl + Shift + M", .グロM)
            リストセット(LVグロ, "Ctrl + Shift + N", .グロN)
            リストセット(LVグロ, "Ctrl + Shift + O", .グロO)
            リストセット(LVグロ, "Ctrl + Shift + P", .グロP)
            リストセット(LVグロ, "Ctrl + Shift + Q", .グロQ)
            リストセット(LVグロ, "Ctrl + Shift + R", .グロR)
            リストセット(LVグロ, "Ctrl + Shift + S", .グロS)
            リストセット(LVグロ, "Ctrl + Shift + T", .グロT)
            リストセット(LVグロ, "Ctrl + Shift + U", .グロU)
            リストセット(LVグロ, "Ctrl + Shift + V", .グロV)
            リストセット(LVグロ, "Ctrl + Shift + W", .グロW)
            リストセット(LVグロ, "Ctrl + Shift + X", .グロX)
            リストセット(LVグロ, "Ctrl + Shift + Y", .グロY)
            リストセット(LVグロ, "Ctrl + Shift + Z", .グロZ)
            リストセット(LVグロ, "Ctrl + Shift + F1", .グロF1)
            リストセット(LVグロ, "Ctrl + Shift + F2", .グロF2)
            リストセット(LVグロ, "Ctrl + Shift + F3", .グロF3)
            リストセット(LVグロ, "Ctrl + Shift + F4", .グロF4)
            リストセット(LVグロ, "Ctrl + Shift + F5", .グロF5)
            リストセット(LVグロ, "Ctrl + Shift + F6", .グロF6)
            リストセット(LVグロ, "Ctrl + Shift + F7", .グロF7)
            リストセット(LVグロ, "Ctrl + Shift + F8", .グロF8)
            リストセット(LVグロ, "Ctrl + Shift + F9", .グロF9)
            リストセット(LVグロ, "Ctrl + Shift + F10", .グロF10)
            リストセット(LVグロ, "Ctrl + Shift + F11", .グロF11)
            リストセット(LVグロ, "Ctrl + Shift + F12", .グロF12)
            リストセット(LVグロ, "Ctrl + Shift + ↑　上", .グロ矢上)
            リストセット(LVグロ, "Ctrl + Shift + ↓　下", .グロ矢下)
            リストセット(LVグロ, "Ctrl + Shift + ←　左", .グロ矢左)
            リストセット(LVグロ, "Ctrl + Shift + →　右", .グロ矢右)

            リストセット(LVキー, "Ctrl + 0", .キコ0)
            リストセット(LVキー, "Ctrl + 1", .キコ1)
            リストセット(LVキー, "Ctrl + 2", .キコ2)
            リストセット(LVキー, "Ctrl + 3", .キコ3)
            リストセット(LVキー, "Ctrl + 4", .キコ4)
            リストセット(LVキー, "Ctrl + 5", .キコ5)
            リストセット(LVキー, "Ctrl + 6", .キコ6)
            リストセット(LVキー, "Ctrl + 7", .キコ7)
            リストセット(LVキー, "Ctrl + 8", .キコ8)
            リストセット(LVキー, "Ctrl + 9", .キコ9)
            リストセット(LVキー, "Ctrl + A", .キコA)
            リストセット(LVキー, "Ctrl + B", .キコB)
            リストセット(LVキー, "Ctrl + C", .キコC)
            リストセット(LVキー, "Ctrl + D", .キコD)
            リストセット(LVキー, "Ctrl + E", .キコE)
            リストセット(LVキー, "Ctrl + F", .キコF)
            リストセット(LVキー, "Ctrl + G", .キコG)
            リストセット(LVキー, "Ctrl + H", .キコH)
            リストセット(LVキー, "Ctrl + I", .キコI)
            リストセット(LVキー, "Ctrl + J", .キコJ)
            リストセット(LVキー, "Ctrl + K", .キコK)
            リストセット(LVキー, "Ctrl + L", .キコL)
            リストセット(LVキー, "Ctrl + M", .キコM)
            リストセット(LVキー, "Ctrl + N", .キコN)
            リストセット(LVキー, "Ctrl + O", .キコO)
            リストセット(LVキー, "Ctrl + P", .キコP)
            リストセット(LVキー, "Ctrl + Q", .キコQ)
            リストセット(LVキー, "Ctrl + R", .キコR)
            リストセット(LVキー, "Ctrl + S", .キコS)
            リストセット(LVキー, "Ctrl + T", .キコT)
            リストセット(LVキー, "Ctrl + U", .キコU)
            リストセット(LVキー, "Ctrl + V", .キコV)
            リストセット(LVキー, "Ctrl + W", .キコW)
            リストセット(LVキー, "Ctrl + X", .キコX)
            リストセット(LVキー, "Ctrl + Y", .キコY)
            リストセット(LVキー, "Ctrl + Z", .キコZ)
            リストセット(LVキー, "Ctrl + F1", .キコF1)
            リストセット(LVキー, "Ctrl + F2", .キコF2)
            リストセット(LVキー, "Ctrl + F3", .キコF3)
            リストセット(LVキー, "Ctrl + F4", .キコF4)
            リストセット(LVキー, "Ctrl + F5", .キコF5)
            リストセット(LVキー, "Ctrl + F6", .キコF6)
            リストセット(LVキー, "Ctrl + F7", .キコF7)
            リストセット(LVキー, "Ctrl + F8", .キコF8)
            リストセット(LVキー, "Ctrl + F9", .キコF9)
            リストセット(LVキー, "Ctrl + F10", .キコF10)
            リストセット(LVキー, "Ctrl + F11", .キコF11)
            リストセット(LVキー, "Ctrl + F12", .キコF12)
            リストセット(LVキー, "Ctrl + ↑　上", .キコ上)
            リストセット(LVキー, "Ctrl + ↓　下", .キコ下)
            リストセット(LVキー, "Ctrl + ←　左", .キコ左)
            リストセット(LVキー, "Ctrl + →　右", .キコ右)

            リストセット(LVグロ, "Ctrl + 0", .グコ0)
            リストセット(LVグロ, "Ctrl + 1", .グコ1)
            リストセット(LVグロ, "Ctrl + 2", .グコ2)
            リストセット(LVグロ, "Ctrl + 3", .グコ3)
            リストセット(LVグロ, "Ctrl + 4", .グコ4)
            リストセット(LVグロ, "Ctrl + 5", .グコ5)
            リストセット(LVグロ, "Ctrl + 6", .グコ6)
            リストセット(LVグロ, "Ctrl + 7", .グコ7)
            リストセット(LVグロ, "Ctrl + 8", .グコ8)
            リストセット(LVグロ, "Ctrl + 9", .グコ9)
            リストセット(LVグロ, "Ctrl + A", .グコA)
            リストセット(LVグロ, "Ctrl + B", .グコB)
            リストセット(LVグロ, "Ctrl + C", .グコC)
            リストセット(LVグロ, "Ctrl + D", .グコD)
            リストセット(LVグロ, "Ctrl + E", .グコE)
            リストセット(LVグロ, "Ctrl + F", .グコF)
            リストセット(LVグロ, "Ctrl + G", .グコG)
            リストセット(LVグロ, "Ctrl + H", .グコH)
            リストセット(LVグロ, "Ctrl + I", .グコI)
            リストセット(LVグロ, "Ctrl + J", .グコJ)
            リストセット(LVグロ, "Ctrl + K", .グコK)
            リストセット(LVグロ, "Ctrl + L", .グコL)
            リストセット(LVグロ, "Ctrl + M", .グコM)
            リストセット(LVグロ, "Ctrl + N", .グコN)
            リストセット(LVグロ, "Ctrl + O", .グコO)
            リストセット(LVグロ, "Ctrl + P", .グコP)
            リストセット(LVグロ, "Ctrl + Q", .グコQ)
            リストセット(LVグロ, "Ctrl + R", .グコR)
            リストセット(LVグロ, "Ctrl + S", .グコS)
            リストセット(LVグロ, "Ctrl + T", .グコT)
            リストセット(LVグロ, "Ctrl + U", .グコU)
            リストセット(LVグロ, "Ctrl + V", .グコV)
            リストセット(LVグロ, "Ctrl + W", .グコW)
            リストセット(LVグロ, "Ctrl + X", .グコX)
            リストセット(LVグロ, "Ctrl + Y", .グコY)
            リストセット(LVグロ, "Ctrl + Z", .グコZ)
            リストセット(LVグロ, "Ctrl + F1", .グコF1)
            リストセット(LVグロ, "Ctrl + F2", .グコF2)
            リストセット(LVグロ, "Ctrl + F3", .グコF3)
            リストセット(LVグロ, "Ctrl + F4", .グコF4)
            リストセット(LVグロ, "Ctrl + F5", .グコF5)
            リストセット(LVグロ, "Ctrl + F6", .グコF6)
            リストセット(LVグロ, "Ctrl + F7", .グコF7)
            リストセット(LVグロ, "Ctrl + F8", .グコF8)
            リストセット(LVグロ, "Ctrl + F9", .グコF9)
            リストセット(LVグロ, "Ctrl + F10", .グコF10)
            リストセット(LVグロ, "Ctrl + F11", .グコF11)
            リストセット(LVグロ, "Ctrl + F12", .グコF12)
            リストセット(LVグロ, "Ctrl + ↑　上", .グコ矢上)
            リストセット(LVグロ, "Ctrl + ↓　下", .グコ矢下)
            リストセット(LVグロ, "Ctrl + ←　左", .グコ矢左)
            リストセット(LVグロ, "Ctrl + →　右", .グコ矢右)

            リストセット(LVキー, "Shift + 0", .キシ0)
            リストセット(LVキー, "Shift + 1", .キシ1)
            リストセット(LVキー, "Shift + 2", .キシ2)
            リストセット(LVキー, "Shift + 3", .キシ3)
            リストセット(LVキー, "Shift + 4", .キシ4)
            リストセット(LVキー, "Shift + 5", .キシ5)
            リストセット(LVキー, "Shift + 6", .キシ6)
            リストセット(LVキー, "Shift + 7", .キシ7)
            リストセット(LVキー, "Shift + 8", .キシ8)
            リストセット(LVキー, "Shift + 9", .キシ9)
            リストセット(LVキー, "Shift + A", .キシA)
            リストセット(LVキー, "Shift + B", .キシB)
            リストセット(LVキー, "Shift + C", .キシC)
            リストセット(LVキー, "Shift + D", .キシD)
            リストセット(LVキー, "Shift + E", .キシE)
            リストセット(LVキー, "Shift + F", .キシF)
            リストセット(LVキー, "Shift + G", .キシG)
            リストセット(LVキー, "Shift + H", .キシH)
            リストセット(LVキー, "Shift + I", .キシI)
            リストセット(LVキー, "Shift + J", .キシJ)
            リストセット(LVキー, "Shift + K", .キシK)
            リストセット(LVキー, "Shift + L", .キシL)
            リストセット(LVキー, "Shift + M", .キシM)
            リストセット(LVキー, "Shift + N", .キシN)
            リストセット(LVキー, "Shift + O", .キシO)
            リストセット(LVキー, "Shift + P", .キシP)
            リストセット(LVキー, "Shift + Q", .キシQ)
            リストセット(LVキー, "Shift + R", .キシR)
            リストセット(LVキー, "Shift + S", .キシS)
            リストセット(LVキー, "Shift + T", .キシT)
            リストセット(LVキー, "Shift + U", .キシU)
            リストセット(LVキー, "Shift + V", .キシV)
            リストセット(LVキー, "Shift + W", .キシW)
            リストセット(LVキー, "Shift + X", .キシX)
            リストセット(LVキー, "Shift + Y", .キシY)
            リストセット(LVキー, "Shift + Z", .キシZ)
            リストセット(LVキー, "Shift + F1", .キシF1)
            リストセット(LVキー, "Shift + F2", .キシF2)
            リストセット(LVキー, "Shift + F3", .キシF3)
            リストセット(LVキー, "Shift + F4", .キシF4)
            リストセット(LVキー, "Shift + F5", .キシF5)
            リストセット(LVキー, "Shift + F6", .キシF6)
            リストセット(LVキー, "Shift + F7", .キシF7)
            リストセット(LVキー, "Shift + F8", .キシF8)
            リストセット(LVキー, "Shift + F9", .キシF9)
            リストセット(LVキー, "Shift + F10", .キシF10)
            リストセット(LVキー, "Shift + F11", .キシF11)
            リストセット(LVキー, "Shift + F12", .キシF12)
            リストセット(LVキー, "Shift + ↑　上", .キシ上)
            リストセット(LVキー, "Shift + ↓　下", .キシ下)
            リストセット(LVキー, "Shift + ←　左", .キシ左)
            リストセット(LVキー, "Shift + →　右", .キシ右)

            リストセット(LVグロ, "Shift + 0", .グシ0)
            リストセット(LVグロ, "Shift + 1", .グシ1)
            リストセット(LVグロ, "Shift + 2", .グシ2)
            リストセット(LVグロ, "Shift + 3", .グシ3)
            リストセット(LVグロ, "Shift + 4", .グシ4)
            リストセット(LVグロ, "Shift + 5", .グシ5)
            リストセット(LVグロ, "Shift + 6", .グシ6)
            リストセット(LVグロ, "Shift + 7", .グシ7)
            リストセット(LVグロ, "Shift + 8", .グシ8)
            リストセット(LVグロ, "Shift + 9", .グシ9)
            リストセット(LVグロ, "Shift + A", .グシA)
            リストセット(LVグロ, "Shift + B", .グシB)
            リストセット(LVグロ, "Shift + C", .グシC)
            リストセット(LVグロ, "Shift + D", .グシD)
            リストセット(LVグロ, "Shift + E", .グシE)
            リストセット(LVグロ, "Shift + F", .グシF)
            リストセット(LVグロ, "Shift + G", .グシG)
            リストセット(LVグロ, "Shift + H", .グシH)
            リストセット(LVグロ, "Shift + I", .グシI)
            リストセット(LVグロ, "Shift + J", .グシJ)
            リストセット(LVグロ, "Shift + K", .グシK)
            リストセット(LVグロ, "Shift + L", .グシL)
            リストセット(LVグロ, "Shift + M", .グシM)
            リストセット(LVグロ, "Shift + N", .グシN)
            リストセット(LVグロ, "Shift + O", .グシO)
            リストセット(LVグロ, "Shift + P", .グシP)
            リストセット(LVグロ, "Shift + Q", .グシQ)
            リストセット(LVグロ, "Shift + R", .グシR)
            リストセット(LVグロ, "Shift + S", .グシS)
            リストセット(LVグロ, "Shift + T", .グシT)
            リストセット(LVグロ, "Shift + U", .グシU)
            リストセット(LVグロ, "Shift + V", .グシV)
            リストセット(LVグロ, "Shift + W", .グシW)
            リストセット(LVグロ, "Shift + X", .グシX)
            リストセット(LVグロ, "Shift + Y", .グシY)
            リストセット(LVグロ, "Shift + Z", .グシZ)
            リストセット(LVグロ, "Shift + F1", .グシF1)
            リストセット(LVグロ, "Shift + F2", .グシF2)
            リストセット(LVグロ, "Shift + F3", .グシF3)
            リストセット(LVグロ, "Shift + F4", .グシF4)
            リストセット(LVグロ, "Shift + F5", .グシF5)
            リストセット(LVグロ, "Shift + F6", .グシF6)
            リストセット(LVグロ, "Shift + F7", .グシF7)
            リストセット(LVグロ, "Shift + F8", .グシF8)
            リストセット(LVグロ, "Shift + F9", .グシF9)
            リストセット(LVグロ, "Shift + F10", .グシF10)
            リストセット(LVグロ, "Shift + F11", .グシF11)
            リストセット(LVグロ, "Shift + F12", .グシF12)
            リストセット(LVグロ, "Shift + ↑　上", .グシ矢上)
            リストセット(LVグロ, "Shift + ↓　下", .グシ矢下)
            リストセット(LVグロ, "Shift + ←　左", .グシ矢左)
            リストセット(LVグロ, "Shift + →　右", .グシ矢右)



        End With

    End Sub

    ''' <summary>
    ''' Adds one row when 文字列 is non-empty. If the lookup finds no text, the row still appears, with
    ''' a placeholder, and its Tag still holds 文字列 so that the delete buttons can remove it.
    ''' </summary>
    Public Sub リストセット(LV As ListView, キー As String, 文字列 As String)
        ' Any exception, including one thrown by the lookup, skips only this row and prints the
        ' label and raw value to the console. The remaining リストセット calls of a refresh still run.
        Try
            ' Empty values add no row. VB treats Nothing as equal to "" in this comparison, so
            ' members that are Nothing are skipped the same way.
            If 文字列 <> "" Then
                Dim 文字列2 As String
                文字列2 = 宣言.モジュ親父.登録ホットキー.ホットキー登録文字列取得(文字列)
                ' The row keeps two different values: the raw value passed in, and the text that
                ' ホットキー登録文字列取得 returns for it, which is what the user reads.
                Dim lvi As ListViewItem = New ListViewItem()
                ' A non-empty lookup result fills both the second column and the tooltip. For
                ' example, a raw "12" whose text is "abc" becomes a row labelled with キー, showing
                ' "abc" beside it and as its tooltip.
                If 文字列2 <> "" Then
                    lvi.Text = キー
                    ' The delete buttons read this Tag to know which entry to remove.
                    lvi.Tag = 文字列
                    lvi.SubItems.Add(文字列2)
                    lvi.ToolTipText = 文字列2
                Else
                    ' This branch sets no tooltip, so such rows show only the fixed message in the
                    ' second column.
                    lvi.Text = キー
                    lvi.Tag = 文字列
                    lvi.SubItems.Add("文字列が見つかりませんでした")
                End If

                ' The row is added only after all its fields are set, so if anything above throws,
                ' nothing is added.
                LV.Items.Add(lvi)
            End If
        Catch ex As Exception
            Console.WriteLine("エラー")
            Console.WriteLine(キー)
            Console.WriteLine(文字列)

        End Try


    End Sub

    ''' <summary>
    ''' Deletes the selected LVキー row from the store and from the list. With no selection it does
    ''' nothing, and only SelectedItems(0) is handled even when more rows are selected.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If LVキー.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' The Tag must be numeric text. CLng turns it into a number and CStr turns it back, so a
        ' Tag of "007" is passed as "7". A non-numeric Tag throws here, before anything is
        ' deleted.
        Dim 番号 As Long
        番号 = CLng(LVキー.SelectedItems(0).Tag)
        宣言.モジュ親父.登録ホットキー.指定文字列削除(CStr(番号))

        ' The row is removed directly instead of calling ホットキー表示更新, so the other rows keep their
        ' place and no lookups are repeated.
        LVキー.Items.RemoveAt(LVキー.SelectedItems(0).Index)


    End Sub

    ''' <summary>
    ''' Same steps as Button1_Click, but for LVグロ. The numeric-Tag rule and single-row removal apply
    ''' here too.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If LVグロ.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' As in Button1_Click, the CLng and CStr round trip normalises the Tag; for example "0042"
        ' reaches 指定文字列削除 as "42".
        Dim 番号 As Long
        番号 = CLng(LVグロ.SelectedItems(0).Tag)
        宣言.モジュ親父.登録ホットキー.指定文字列削除(CStr(番号))

        ' The store entry is deleted before the row is removed, so if that call throws, the row
        ' stays visible.
        LVグロ.Items.RemoveAt(LVグロ.SelectedItems(0).Index)

    End Sub

    ''' <summary>
    ''' Flips the saved 判定ショートカット使う setting after a Yes/No confirmation; answering No leaves it
    ''' unchanged. The new value is saved at once, but nothing here registers or unregisters a
    ''' hotkey, which matches the message that the change takes effect after a restart.
    ''' </summary>
    Public Sub コマンド呼出ホットキー切替え()
        If My.Settings.判定ショートカット使う = True Then
            ' The prompt wording depends on the current value, so the user always confirms the
            ' direction of the switch.
            If MsgBox("現在、グローバルホットキーは有効です。" & vbCrLf & "無効に切り替えますか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
                My.Settings.判定ショートカット使う = False
                My.Settings.Save()

                MsgBox("呼出ホットキーの設定を変更しました。" & vbCrLf & "変更は再起動後に反映されます")
            End If
        Else

            If MsgBox("現在、グローバルホットキーは無効です。" & vbCrLf & "有効にしますか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then

                My.Settings.判定ショートカット使う = True
                My.Settings.Save()

                MsgBox("呼出ホットキーの設定を変更しました。" & vbCrLf & "変更は再起動後に反映されます")

            End If
        End If
    End Sub

    ''' <summary>
    ''' Delegates entirely to the store's 登録内容をテキストで表示新 and leaves both lists unchanged.
    ''' </summary>
    Private Sub ホットキーを一覧出力ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホットキーを一覧出力ToolStripMenuItem.Click
        宣言.モジュ親父.登録ホットキー.登録内容をテキストで表示新()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to ホットキーの有効無効ToolStripMenuItem; it only runs
    ''' コマンド呼出ホットキー切替え.
    ''' </summary>
    Private Sub Windowsホットキーの有効無効ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホットキーの有効無効ToolStripMenuItem.Click
        コマンド呼出ホットキー切替え()

    End Sub

    ''' <summary>
    ''' Clears everything through 宣言 and then closes instead of refreshing. 強制終了する is set first, so
    ''' it is already True when Close runs.
    ''' </summary>
    Private Sub 登録ホットキーを全部クリアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 登録ホットキーを全部クリアToolStripMenuItem.Click
        宣言.ホットキークリア()
        強制終了する = True
        ' Closing here means the emptied lists are never redrawn; a later panel rebuilds them in
        ' its constructor.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Registers another button through 宣言 with the fixed arguments "502", 100 and True, then
    ''' rebuilds both lists so the new entry appears. Within this class, only the constructor and
    ''' this handler rebuild the lists.
    ''' </summary>
    Private Sub 別のボタンを設定するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 別のボタンを設定するToolStripMenuItem.Click
        宣言.宣言コマンドホットボタン登録共通("502", 100, True)
        ホットキー表示更新()

    End Sub

    ''' <summary>
    ''' The four call-hotkey items each pass a fixed number to コマンド呼び出しホットキーセット: 1 here, 3 for
    ''' ShiftCtrlA, 2 for ToolStripMenuItem2 and 4 for ToolStripMenuItem1. None of them refreshes
    ''' the lists.
    ''' </summary>
    Private Sub CTRLQToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CTRLQToolStripMenuItem.Click
        宣言.コマンド呼び出しホットキーセット(1)
    End Sub

    ''' <summary>
    ''' Passes 3. Keep this mapping intact when renaming or reordering the menu items, since the
    ''' number, not the item, decides the choice.
    ''' </summary>
    Private Sub ShiftCtrlAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShiftCtrlAToolStripMenuItem.Click
        宣言.コマンド呼び出しホットキーセット(3)

    End Sub

    ''' <summary>
    ''' Passes 2; the item's generic name gives no hint of this, so the number here is the only
    ''' record of which choice it makes.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        宣言.コマンド呼び出しホットキーセット(2)
    End Sub

    ''' <summary>
    ''' Passes 4, the last of the four fixed choices. Like the others, it relies on 宣言 for any
    ''' confirmation or saving.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        宣言.コマンド呼び出しホットキーセット(4)
    End Sub
End Class
