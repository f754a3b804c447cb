' Finds which registered key carries a given string and formats a report line for it. It also
' turns identifier strings into readable text, builds a text listing of every binding and opens
' it, and assigns strings to per-key fields. Six lists are read: three local ones (plain key,
' Ctrl, Shift) and three global ones (Ctrl+Shift, Ctrl, Shift), each entry pairing a キーボタン key
' code with a 文字列 identifier. The listing runs every identifier through ホットキー登録文字列取得, which tries
' fixed codes first and then three group lookups on モジュ親父. Every field assignment in 判定セットキー文字列 is
' followed by ノンシリ更新登録ホットリスト, the same call the constructor makes after リセットフル.
Imports System.Text


Partial Public Class 登録ホットキークラス


    '登録ホットキークラス

    'Windowsホットキーを探索

    'Windowsホットグループを探索
    ' 機能　：ローカルの登録グローバルキーの中から、該当するキーを見つけて表示
    ' 返す値：該当キーを見つけたら文字列を返す（報告書示）
    Friend Function 探索ホットグロ(引文字列 As String) As String
        ' The first entry whose 文字列 equals the argument wins, so if two keys carry the same string
        ' only the earlier one is reported; the same first-match rule holds in the five searches
        ' below.
        For Each Me個別 In 登録グロリスト
            If Me個別.文字列 = 引文字列 Then
                ' The prefix records the list's modifiers, here Ctrl+Shift, followed by whatever
                ' 取得文字列キーを文字で表現 produces for the entry's key code.
                Return "■［Windowsホットキー］Ctrl+Shift+" & 取得文字列キーを文字で表現(Me個別.キーボタン) & vbCrLf
            End If
        Next
        ' An empty string rather than Nothing means an unmatched search adds nothing when its
        ' result is concatenated into a report.
        Return ""
    End Function

    'Windowsホットグループを探索
    ' 機能　：ローカルの登録グローバルキーの中から、該当するキーを見つけて表示
    ' 返す値：該当キーを見つけたら文字列を返す（報告書示）
    Friend Function 探索ホットグコ(引文字列 As String) As String
        For Each Me個別 In 登録グコリスト
            If Me個別.文字列 = 引文字列 Then
                ' Same search over 登録グコリスト; only the prefix differs, here Ctrl alone.
                Return "■［Windowsホットキー］Ctrl+" & 取得文字列キーを文字で表現(Me個別.キーボタン) & vbCrLf
            End If
        Next
        Return ""
    End Function

    'Windowsホットグループを探索
    ' 機能　：ローカルの登録グローバルキーの中から、該当するキーを見つけて表示
    ' 返す値：該当キーを見つけたら文字列を返す（報告書示）
    Friend Function 探索ホットグシ(引文字列 As String) As String
        For Each Me個別 In 登録グシリスト
            If Me個別.文字列 = 引文字列 Then
                ' Shift alone is written for entries of 登録グシリスト.
                Return "■［Windowsホットキー］Shift+" & 取得文字列キーを文字で表現(Me個別.キーボタン) & vbCrLf
            End If
        Next
        Return ""
    End Function

    'Appホットキーを探索

    'Appホットグループを探索
    ' 機能　：ローカルの登録キーの中から、該当するキーを見つけて表示
    ' 返す値：該当キーを見つけたら文字列を返す（報告書示）
    Friend Function 探索ホットキー(引文字列 As String) As String
        For Each Me個別 In 登録キーリスト
            If Me個別.文字列 = 引文字列 Then
                ' The plain local list gets no modifier in its prefix, only the key text itself.
                Return "■［Appホットキー］" & 取得文字列キーを文字で表現(Me個別.キーボタン) & vbCrLf
            End If
        Next
        Return ""
    End Function

    'Appホットグループを探索
    ' 機能　：ローカルの登録キーの中から、該当するキーを見つけて表示
    ' 返す値：該当キーを見つけたら文字列を返す（報告書示）
    Friend Function 探索ホットキコ(引文字列 As String) As String
        For Each Me個別 In 登録キコリスト
            If Me個別.文字列 = 引文字列 Then
                Return "■［Appホットキー］Ctrl+" & 取得文字列キーを文字で表現(Me個別.キーボタン) & vbCrLf
            End If
        Next
        Return ""
    End Function

    'Appホットグループを探索
    ' 機能　：ローカルの登録キーの中から、該当するキーを見つけて表示
    ' 返す値：該当キーを見つけたら文字列を返す（報告書示）
    Friend Function 探索ホットキシ(引文字列 As String) As String
        For Each Me個別 In 登録キシリスト
            If Me個別.文字列 = 引文字列 Then
                Return "■［Appホットキー］Shift+" & 取得文字列キーを文字で表現(Me個別.キーボタン) & vbCrLf
            End If
        Next
        Return ""
    End Function


    ''' <summary>
    ''' A new instance calls リセットフル and then ノンシリ更新登録ホットリスト, the same call 判定セットキー文字列 makes after
    ''' each field change.
    ''' </summary>
    Public Sub New()
        リセットフル()
        ノンシリ更新登録ホットリスト()
    End Sub

    'ホットキーに登録された文字列を取得する
    Friend Function ホットキー登録文字列取得(識別文字列 As String) As String
        ' Fixed codes are answered here without touching any group: "300" gives "スキャナーフォルダ" and
        ' "501" gives "日付文字列取得". Any other string, including "", falls through Case Else to the
        ' checks below.
        Select Case 識別文字列
            'ミクロ
            Case "100"
                Return "ダウンロードフォルダ"
            Case "200"
                Return "今日の作業フォルダ"
            Case "300"
                Return "スキャナーフォルダ"
                'マクロ
            Case "501"
                Return "日付文字列取得"
            Case "502"
                Return "★アプリの呼び出し"
            Case "503"
                Return "画面スキャン（いますぐスキャン）"
            Case Else
                '処理群は「続く」
        End Select

        Try
            '念のため
            If 識別文字列 = "" Then
                ' Empty identifiers stop here, before CLng would throw on them.
                Return ""
            End If
            '番号チェック
            Dim ID番号 As Long = CLng(識別文字列)
            '"ゼロ"ならば、まだ未登録
            If ID番号 <= 0 Then
                ' Zero or negative values such as "0" or "-5" count as unassigned and yield "".
                Return ""
            End If
            '取得をためす
            Dim 変換文字列 As String = モジュ親父.シリ窓グループ.取得文字列識別番号から全項目(識別文字列)
            '取得できれば終わり
            If 変換文字列 <> "" Then
                Return 変換文字列
            End If

            変換文字列 = モジュ親父.コピペグループ.取得文字列識別番号から全項目(識別文字列)
            If 変換文字列 <> "" Then
                Return 変換文字列
            End If

            変換文字列 = モジュ親父.メルアドグループ.取得文字列識別番号から全項目(識別文字列)
            If 変換文字列 <> "" Then
                Return 変換文字列
            End If
            Return ""
        Catch ex As Exception
            ' Any exception, whether from the conversion above or from inside a group lookup, is
            ' written to the console with the identifier and turned into "", so callers never see
            ' it.
            Console.WriteLine("●エラー検知●" & 識別文字列)
            Return ""
        End Try
    End Function
#Region "登録ホットキーを登録するためのクラス"
    'リストの中身を確認しキーコードを応えるための関数
    Friend Function 判定キー文字列(e As System.Windows.Forms.KeyEventArgs) As String
        ' Only e.KeyCode is compared, which holds the key without modifier flags, so pressing
        ' Ctrl+A or A matches the same entry for A. Which of the three lists is searched depends
        ' on which of these three functions the caller picks. Returns the first match's 文字列, or ""
        ' when the list is empty or nothing matches.
        If 登録キーリスト.Count > 0 Then
            For Each btn In 登録キーリスト
                If e.KeyCode = btn.キーボタン Then
                    Return btn.文字列
                End If
            Next
        End If
        Return ""
    End Function
    'リストの中身を確認しキーコードを応えるための関数
    Friend Function 判定キコ文字列(e As System.Windows.Forms.KeyEventArgs) As String
        ' Same lookup over the Ctrl list, with the same first-match and empty-string behaviour.
        If 登録キコリスト.Count > 0 Then
            For Each btn In 登録キコリスト
                If e.KeyCode = btn.キーボタン Then
                    Return btn.文字列
                End If
            Next
        End If
        Return ""
    End Function
    'リストの中身を確認しキーコードを応えるための関数
    Friend Function 判定キシ文字列(e As System.Windows.Forms.KeyEventArgs) As String
        If 登録キシリスト.Count > 0 Then
            For Each btn In 登録キシリスト
                If e.KeyCode = btn.キーボタン Then
                    Return btn.文字列
                End If
            Next
        End If
        Return ""
    End Function

    '登録してある
    Friend Function ホットキー登録内容文字列新() As String
        ' The text has a fixed order: a header, the local section with plain, Ctrl and Shift
        ' entries, then the global section with Ctrl+Shift, Ctrl and Shift entries. Each entry
        ' takes two lines, the key line and its resolved text; an identifier that cannot be
        ' resolved leaves a blank second line.
        Dim buf As String = ""
        buf = buf & vbCrLf
        buf = buf & vbCrLf
        buf = buf & "登録ホットキーの一覧です。" & vbCrLf
        buf = buf & "このファイルはそのまま閉じても問題ありません。" & vbCrLf
        buf = buf & vbCrLf
        buf = buf & vbCrLf
        buf = buf & "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & vbCrLf
        buf = buf & "ローカルホットキー" & vbCrLf
        buf = buf & "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & vbCrLf
        ' Entries appear in list order, and an empty list adds nothing under its heading.
        For Each btn In 登録キーリスト
            buf = buf & "● ボタン　" & 取得文字列キーを文字で表現(btn.キーボタン) & vbCrLf
            buf = buf & ホットキー登録文字列取得(btn.文字列) & vbCrLf
        Next
        For Each btn In 登録キコリスト
            buf = buf & "● Ctrl + " & 取得文字列キーを文字で表現(btn.キーボタン) & vbCrLf
            buf = buf & ホットキー登録文字列取得(btn.文字列) & vbCrLf
        Next
        For Each btn In 登録キシリスト
            buf = buf & "● Shift + " & 取得文字列キーを文字で表現(btn.キーボタン) & vbCrLf
            buf = buf & ホットキー登録文字列取得(btn.文字列) & vbCrLf
        Next
        buf = buf & vbCrLf
        buf = buf & vbCrLf
        buf = buf & "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & vbCrLf
        buf = buf & "グローバルホットキー" & vbCrLf
        buf = buf & "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & vbCrLf
        ' Global entries all carry the "●ボタン" label, while in the local section only the plain
        ' list uses "ボタン".
        For Each btn In 登録グロリスト
            buf = buf & "●ボタン Ctrl + Shift + " & 取得文字列キーを文字で表現(btn.キーボタン) & vbCrLf
            buf = buf & ホットキー登録文字列取得(btn.文字列) & vbCrLf
        Next
        For Each btn In 登録グコリスト
            buf = buf & "●ボタン Ctrl + " & 取得文字列キーを文字で表現(btn.キーボタン) & vbCrLf
            buf = buf & ホットキー登録文字列取得(btn.文字列) & vbCrLf
        Next
        For Each btn In 登録グシリスト
            buf = buf & "●ボタン Shift + " & 取得文字列キーを文字で表現(btn.キーボタン) & vbCrLf
            buf = buf & ホットキー登録文字列取得(btn.文字列) & vbCrLf
        Next
        Return buf
    End Function
    '登録してある
    Friend Sub 登録内容をテキストで表示新()
        ' The listing is built in full before any file work starts, so an exception here leaves
        ' any earlier file untouched.
        Dim s As String = ホットキー登録内容文字列新()

        Dim ファイル名 As String = "ホットキー登録内容新.txt"
        Dim openDir As String = パス_フォルダ_マイドキュ内アプリ()


        '拡張セーブ
        Dim filePath As String = System.IO.Path.Combine(openDir, ファイル名)
        Dim writer As System.IO.StreamWriter
        ' Written as Shift_JIS rather than the StreamWriter default of UTF-8.
        writer = New System.IO.StreamWriter(filePath, False, System.Text.Encoding.GetEncoding("shift_jis"))
        writer.Write(s)
        ' Closing before Process.Start flushes the text to disk, so whatever opens the file sees
        ' all of it.
        writer.Close()
        Process.Start(filePath)
    End Sub

    ''' <summary>
    ''' Stores 文字列 in the field for 決定ボタン and then calls ノンシリ更新登録ホットリスト. The 52 handled keys are
    ''' D0–D9 (the digit row, not the numeric keypad), A–Z, F1–F12 and the four arrows. Because the
    ''' function is declared As String, Return True and Return False reach the caller as the text
    ''' "True" and "False".
    ''' </summary>
    Friend Function 判定セットキー文字列(決定ボタン As Keys, 文字列 As String) As String
        Select Case 決定ボタン
            ' Each case assigns first and calls ノンシリ更新登録ホットリスト second, so that call always sees
            ' the new value; an empty 文字列 is stored as it is.
            Case System.Windows.Forms.Keys.D0
                キー0 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D1
                キー1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D2
                キー2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D3
                キー3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D4
                キー4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D5
                キー5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D6
                キー6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D7
                キー7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D8
                キー8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.D9
                キー9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.A
                キーA = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.B
                キーB = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.C
                キーC = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Keys.D here is the letter D, a separate case from the digit key D0 above.
            Case System.Windows.Forms.Keys.D
                キーD = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.E
                キーE = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F
                キーF = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.G
                キーG = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.H
                キーH = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.I
                キーI = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.J
                キーJ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.K
                キーK = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.L
                キーL = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.M
                キーM = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.N
                キーN = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.O
                キーO = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.P
                キーP = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Q
                キーQ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.R
                キーR = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.S
                キーS = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.T
                キーT = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.U
                キーU = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.V
                キーV = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.W
                キーW = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.X
                キーX = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Y
                キーY = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Z
                キーZ = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Function keys F1 to F12 map one-to-one onto キーF1 to キーF12.
            Case System.Windows.Forms.Keys.F1
                キーF1 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F2
                キーF2 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F3
                キーF3 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F4
                キーF4 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F5
                キーF5 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F6
                キーF6 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F7
                キーF7 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F8
                キーF8 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F9
                キーF9 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F10
                キーF10 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F11
                キーF11 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.F12
                キーF12 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' The arrow keys are stored in キー上, キー下, キー左 and キー右.
            Case System.Windows.Forms.Keys.Up
                キー上 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Down
                キー下 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Left
                キー左 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            Case System.Windows.Forms.Keys.Right
                キー右 = 文字列
                ノンシリ更新登録ホットリスト()
                Return True
            ' Any other key, such as a keypad digit or Space, changes no field and skips the call,
            ' so the result is "False".
            Case Else

        End Select
        Return False
    End Function
#End Region

End Class
