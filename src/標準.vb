' Gathers general helpers: path string handling and existence checks, substring and newline
' utilities, email detection, key-to-text mapping, text measurement, tree node traversal, keeping
' a control on screen, common dialogs, binary serialization to files, icon thumbnails and
' date-based names. Most members stand alone, but a few chain together. 文字列フォルダ名 calls 文字列円を削る,
' which calls 文字列取得_削る文末. SaveToBinaryFile prepares its folder through 文字列フォルダパス取得_ファイルパスから_円有り
' and FSOフォルダ作成_例外処理後. Shared state is limited to module-level values read here (計測用g, 計測用sf,
' 共有.g, モジュ日本, モジュランダム, モジュソフト名) and the setting パス今日のフォルダルート新.
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Reflection

Module 標準
    ''' <summary>
    ''' Returns a three-state answer: True or False for a drive-letter path, True for a path
    ''' starting with two backslashes, and Nothing when the path is not rooted, is rooted some other
    ''' way (such as "\folder"), or when any step throws.
    ''' </summary>
    Friend Function 判定ネットワークパスです(p As String) As Boolean?
        Try
            If System.IO.Path.IsPathRooted(p) Then
                ' Like "[a-zA-Z]*" only tests that the first character is a letter; DriveInfo then
                ' decides by the drive type of the root, so "Z:\x" gives True only when Z: is a
                ' mapped network drive.
                If p Like "[a-zA-Z]*" Then
                    Dim root As String = System.IO.Path.GetPathRoot(p)
                    Dim dinfo As New System.IO.DriveInfo(root)
                    Return dinfo.DriveType = IO.DriveType.Network
                ElseIf p Like "\\*" Then
                    Return True
                End If
            End If
        Catch
        End Try
        ' Reached for every case the branches above do not return from, including exceptions
        ' swallowed by the empty Catch.
        Return Nothing
    End Function
    ''' <summary>
    ''' DoubleBuffered is a protected property of Control, so it is set through reflection with
    ''' NonPublic and SetProperty flags instead of a direct assignment.
    ''' </summary>
    Public Sub ダブルバッファを強制オン(control As Control)
        control.[GetType]().InvokeMember("DoubleBuffered", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.SetProperty, Nothing, control, New Object() {True})
    End Sub
    ''' <summary>
    ''' Appends exactly one "\" when missing and never doubles it; "C:\a" and "C:\a\" both give
    ''' "C:\a\".
    ''' </summary>
    Public Function 文字列パス円付(パス As String) As String
        If パス.EndsWith("\") = False Then
            パス += "\"
        End If
        Return パス
    End Function

    ''' <summary>
    ''' Shows long text by writing it to a fixed file name and opening that file, so each call
    ''' overwrites the text of the previous one.
    ''' </summary>
    Friend Sub テキストMSGBOX(ByVal 文字列 As String)
        Dim file As String = "メッセージテキスト.txt"
        Dim dest As String = パス_フォルダ_マイドキュ内アプリ()
        Dim filePath As String = System.IO.Path.Combine(dest, file)
        ' Append is False, so the file is truncated each time; the text is written in Shift_JIS.
        Dim sw = New System.IO.StreamWriter(filePath, False, System.Text.Encoding.GetEncoding("shift_jis"))
        sw.Write(文字列)
        sw.Close()
        ' Process.Start on a file path opens it with whatever program the system associates with
        ' .txt files.
        System.Diagnostics.Process.Start(filePath)
    End Sub
    Public Function 判定メルアドです(ByVal strIn As String) As Boolean
        Return Regex.IsMatch(strIn,
            "^(?("")("".+?""@)|(([0-9a-zA-Z]((\.)|[-!#\$%&'\*\+/=\?\^`\{\}\|~\w])*)(?<=[0-9a-zA-Z.-_])@))(?(\[)(\[(\d{1,3}\.){3}\d{1,3}\])|(([0-9a-zA-Z][-.\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,6}))$")
    End Function
    ''' <summary>
    ''' Looser than 判定メルアドです: it looks for an address anywhere inside the text rather than requiring
    ''' the whole string to be one.
    ''' </summary>
    Friend Function 判定メルアド含む(str As String) As Boolean
        Dim meladress As String = "\b[A-Z0-9._%+-]+@[A-Z0-9.-]+\.[A-Z]{2,4}\b"
        Dim reg As New System.Text.RegularExpressions.Regex(meladress, Text.RegularExpressions.RegexOptions.IgnoreCase)
        Dim m As System.Text.RegularExpressions.MatchCollection = reg.Matches(str)
        Dim meladresslist As New List(Of String)
        Dim meladresstext As String = ""
        ' Returns True as soon as the first match is enumerated; an empty collection skips the
        ' loop and falls through to False.
        For Each match As System.Text.RegularExpressions.Match In m
            Return True
        Next match
        Return False
    End Function
    ''' <summary>
    ''' Expands the node and then each ancestor in turn, so the node becomes visible even when its
    ''' parents were collapsed.
    ''' </summary>
    Public Sub 指定ノードまで展開(ByVal 引ノード As TreeNode)
        '指定ノードまで展開
        引ノード.Expand()   '引ノードを展開
        '親が引ノードではない場合、引ノードの親の展開を行う
        Dim 自ノード親 As TreeNode = 引ノード.Parent    '自ノード親
        ' The root has no Parent, which ends the recursion.
        If IsNothing(自ノード親) = True Then
            Exit Sub    '自ノード親が取得できなかった場合は処理を抜ける
        End If
        '指定ノードまで展開
        指定ノードまで展開(自ノード親)    '自ノード親に対して再起呼び出し
    End Sub
    ''' <summary>
    ''' Collects every address found in the text into one string, separated by ";" plus a line
    ''' break. Returns "" when none are found.
    ''' </summary>
    Friend Function メルアド取得(str As String) As String
        Dim meladress As String = "\b[A-Z0-9._%+-]+@[A-Z0-9.-]+\.[A-Z]{2,4}\b"
        Dim reg As New System.Text.RegularExpressions.Regex(meladress, Text.RegularExpressions.RegexOptions.IgnoreCase)
        Dim m As System.Text.RegularExpressions.MatchCollection = reg.Matches(str)
        Dim meladresslist As New List(Of String)
        Dim meladresstext As String = ""
        For Each match As System.Text.RegularExpressions.Match In m
            meladresslist.Add(match.Value)
            If meladresstext = "" Then
                meladresstext = match.Value
            Else
                meladresstext += ";" & vbCrLf & match.Value
            End If
        Next match
        Return meladresstext
    End Function
    ''' <summary>
    ''' True when the string contains a carriage return or a line feed anywhere; a CRLF pair is
    ''' already caught by the first test.
    ''' </summary>
    Friend Function 判定改行含む(ByVal 文字列 As String) As Boolean
        If InStr(文字列, vbCr) > 0 Then
            Return True
        ElseIf InStr(文字列, vbLf) > 0 Then
            Return True
        ElseIf InStr(文字列, vbCrLf) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Friend Function 取得文字列キーを文字で表現(キー As System.Windows.Forms.Keys) As String
        ' Select Case compares the whole Keys value, so a key combined with modifier flags (Keys.A
        ' Or Keys.Control) matches no case and yields "".
        Select Case キー
            Case Windows.Forms.Keys.D0
                Return "0"
            Case Windows.Forms.Keys.D1
                Return "1"
            Case Windows.Forms.Keys.D2
                Return "2"
            Case Windows.Forms.Keys.D3
                Return "3"
            Case Windows.Forms.Keys.D4
                Return "4"
            Case Windows.Forms.Keys.D5
                Return "5"
            Case Windows.Forms.Keys.D6
                Return "6"
            Case Windows.Forms.Keys.D7
                Return "7"
            Case Windows.Forms.Keys.D8
                Return "8"
            Case Windows.Forms.Keys.D9
                Return "9"
            Case Windows.Forms.Keys.A
                Return "A"
            Case Windows.Forms.Keys.B
                Return "B"
            Case Windows.Forms.Keys.C
                Return "C"
            Case Windows.Forms.Keys.D
                Return "D"
            Case Windows.Forms.Keys.E
                Return "E"
            Case Windows.Forms.Keys.F
                Return "F"
            Case Windows.Forms.Keys.G
                Return "G"
            Case Windows.Forms.Keys.H
                Return "H"
            Case Windows.Forms.Keys.I
                Return "I"
            Case Windows.Forms.Keys.J
                Return "J"
            Case Windows.Forms.Keys.K
                Return "K"
            Case Windows.Forms.Keys.L
                Return "L"
            Case Windows.Forms.Keys.M
                Return "M"
            Case Windows.Forms.Keys.N
                Return "N"
            Case Windows.Forms.Keys.O
                Return "O"
            Case Windows.Forms.Keys.P
                Return "P"
            Case Windows.Forms.Keys.Q
                Return "Q"
            Case Windows.Forms.Keys.R
                Return "R"
            Case Windows.Forms.Keys.S
                Return "S"
            Case Windows.Forms.Keys.T
                Return "T"
            Case Windows.Forms.Keys.U
                Return "U"
            Case Windows.Forms.Keys.V
                Return "V"
            Case Windows.Forms.Keys.W
                Return "W"
            Case Windows.Forms.Keys.X
                Return "X"
            Case Windows.Forms.Keys.Y
                Return "Y"
            Case Windows.Forms.Keys.Z
                Return "Z"
            Case Keys.F1
                Return "F1"
            Case Keys.F2
                Return "F2"
            Case Keys.F3
                Return "F3"
            Case Keys.F4
                Return "F4"
            Case Keys.F5
                Return "F5"
            Case Keys.F6
                Return "F6"
            Case Keys.F7
                Return "F7"
            Case Keys.F8
                Return "F8"
            Case Keys.F9
                Return "F9"
            Case Keys.F10
                Return "F10"
            Case Keys.F11
                Return "F11"
            Case Keys.F12
                Return "F12"
            ' Any key outside digits, letters and F1 to F12 maps to an empty string, which callers
            ' can treat as "no text".
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Finds how many full-width characters it takes to exceed a given pixel width, measured with
    ''' TextRenderer against 共有.g.
    ''' </summary>
    Public Function 取得文字数幅指定(幅 As Integer, fnt As System.Drawing.Font) As Integer
        Dim ret As Integer
        Dim サイズ As System.Drawing.Size
        Dim 判定 As String = "ああ"
        ' At each pass the test string holds i characters. Example: with each character 12 px wide
        ' and 幅 = 30, i = 2 measures 24 and i = 3 measures 36, so 3 is returned.
        For i As Integer = 2 To 100
            サイズ = System.Windows.Forms.TextRenderer.MeasureText(共有.g, 判定, fnt)
            If サイズ.Width > 幅 Then
                ret = i
                Exit For
            End If
            判定 &= "あ"

        Next
        ' Stays 0 when even 100 characters fit within 幅.
        Return ret
    End Function

    ''' <summary>
    ''' Same reflection call as ダブルバッファを強制オン.
    ''' </summary>
    Public Sub EnableDoubleBuffering(control As Control)
        control.GetType().InvokeMember("DoubleBuffered", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.SetProperty, Nothing, control, New Object() {True})
    End Sub
    ''' <summary>
    ''' Depth-first walk that puts each node before its own descendants, so the list follows the
    ''' visual top-to-bottom order of a fully expanded tree.
    ''' </summary>
    Friend Function GetAllNodes(ByVal Nodes As TreeNodeCollection) As List(Of TreeNode)
        '戻り値用List
        Dim list As New List(Of TreeNode)
        Dim 自 As TreeNode

        'コレクションすべてのノードに対して繰り返す
        For Each 自 In Nodes
            'ノードを追加する
            list.Add(自)
            '子ノードがあるときは、再帰的に呼び出す
            If 自.GetNodeCount(False) > 0 Then
                ' Recursing on 自.Nodes appends the whole subtree right after 自, before its next
                ' sibling.
                list.AddRange(GetAllNodes(自.Nodes))
            End If
        Next
        Return list
    End Function
#Region "フォルダの存在を判定"
    Public Function 判定_フォルダは存在します(フォルダフルパス As String) As Boolean
        If IO.Directory.Exists(フォルダフルパス) Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region
    ''' <summary>
    ''' Pads to at least three digits: 7 gives "007", 1234 stays "1234", -5 gives "-005".
    ''' </summary>
    Friend Function 文字列取得_書式を指定して数値を文字列に変換する(数字 As Integer) As String
        Return 数字.ToString("000")
    End Function
    ''' <summary>
    ''' The trailing "\" is removed first because GetFileName returns "" for a path ending in a
    ''' separator; "C:\a\b\" becomes "C:\a\b" and yields "b". Only one trailing backslash is
    ''' removed.
    ''' </summary>
    Friend Function 文字列フォルダ名(引フォルダパス As String) As String
        引フォルダパス = 文字列円を削る(引フォルダパス)
        Return System.IO.Path.GetFileName(引フォルダパス)
    End Function
    Friend Function 文字列ファイル名拡張子なし(引ファイルパス As String) As String
        Return System.IO.Path.GetFileNameWithoutExtension(引ファイルパス)
    End Function

    Friend Function 文字列ファイル名拡張子あり(引ファイルパス As String) As String
        Return System.IO.Path.GetFileName(引ファイルパス)
    End Function

    Friend Function 文字列親フォルダパス(引フォルダパス As String) As String
        Return System.IO.Path.GetDirectoryName(引フォルダパス)
    End Function
    Friend Function 文字列親ドライブパス(引ファイルパス As String) As String
        Return System.IO.Path.GetPathRoot(引ファイルパス)
    End Function

    ''' <summary>
    ''' Measures with the module-level 計測用g and 計測用sf and a layout width of 1000, so text longer
    ''' than that wraps and the height grows; CInt rounds the fractional result.
    ''' </summary>
    Friend Function 取得サイズ文字列高(v As String, ft As System.Drawing.Font) As Integer
        Return CInt(計測用g.MeasureString(v, ft, 1000, 計測用sf).Height)
    End Function
    ''' <summary>
    ''' The order of the three Replace calls matters. CRLF is first collapsed to LF so its CR is not
    ''' converted again, then lone CR becomes LF, then every LF becomes CRLF. Example: "a" CR "b"
    ''' CRLF "c" LF "d" ends as "a", "b", "c", "d" joined by CRLF.
    ''' </summary>
    Public Function 取得文字列改行統一(str As String) As String
        str = str.Replace(vbCrLf, vbLf)
        str = str.Replace(vbCr, vbLf)
        str = str.Replace(vbLf, vbCrLf)
        Return str
    End Function

    Public Function パス取得_所属フォルダのパス(引ファイルフルパス As String) As String
        パス取得_所属フォルダのパス = System.IO.Path.GetDirectoryName(引ファイルフルパス)
    End Function
    Public Function パス取得_所属ドライブのパス(引ファイルフルパス As String) As String
        パス取得_所属ドライブのパス = System.IO.Path.GetPathRoot(引ファイルフルパス)
    End Function

    Friend Function バージョン文字列() As String
        Dim 実行アセンブリ As Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim 変番 As Version = 実行アセンブリ.GetName.Version
        Dim 変数文字 As String = "VER" & 変番.ToString()
        Return モジュソフト名 & 変数文字
    End Function
    Friend Function 取得サイズ文字列幅(s As String, ft As System.Drawing.Font) As Integer
        Return CInt(計測用g.MeasureString(s, ft, 1000, 計測用sf).Width)
    End Function

    Friend Function 文字列拡張子(引ファイルパス As String) As String
        Return System.IO.Path.GetExtension(引ファイルパス)
    End Function
    ''' <summary>
    ''' Cursor.Position is in screen coordinates, so the control lands at the cursor only when its
    ''' Location is also screen-based, as for a top-level form. 画面内に戻す then pulls it back inside the
    ''' working area.
    ''' </summary>
    Public Sub マウス近くに寄せる(ByRef コントロール As Control)
        If IsNothing(コントロール) Then Return

        Dim カーソル座標 As Point = System.Windows.Forms.Cursor.Position
        コントロール.Location = カーソル座標
        画面内に戻す(コントロール)
    End Sub
    Public Sub 画面内に戻す(ByRef コントロール As Control)
        ' コントロール右 is the right edge and コントロール底 the bottom edge, both taken before any move.
        ' Example: Left 1900, Width 100 and working-area Right 1920 give a right edge of 2000, so
        ' the control shifts 80 to Left 1820.
        Dim コントロール右 As Integer = コントロール.Left + コントロール.Width
        Dim コントロール底 As Integer = コントロール.Top + コントロール.Height
        Dim 現在の作業領域 As System.Windows.Forms.Screen = System.Windows.Forms.Screen.FromControl(コントロール)
        Dim 作業領域 As Rectangle = System.Windows.Forms.Screen.GetWorkingArea(コントロール)
        Dim 高さ As Integer = 作業領域.Height
        Dim 幅 As Integer = 作業領域.Width
        Dim 上 As Integer = 作業領域.Top
        Dim 左 As Integer = 作業領域.Left
        Dim 右 As Integer = 作業領域.Right
        Dim 下 As Integer = 作業領域.Bottom
        ' Left and top clamps run before the right and bottom shifts; those shifts use edges
        ' captured before any move.
        If コントロール.Left < 左 Then
            コントロール.Left = 左
        End If
        If コントロール.Top < 上 Then
            コントロール.Top = 上
        End If
        ' For a control narrower than the working area, shifting by the overflow puts its right
        ' edge exactly on the area's Right.
        If コントロール右 > 右 Then
            Dim 量 As Integer = コントロール右 - 右
            コントロール.Left -= 量
        End If
        If コントロール底 > 下 Then
            Dim 量 As Integer = コントロール底 - 下
            コントロール.Top -= 量
        End If
    End Sub
#Region "ファイルの存在を判定"
    ''' <summary>
    ''' ファイル・フォルダにアクセスする為の権限が不足してる場合例外が発生します。
    ''' </summary>
    ''' <param name="ファイルフルパス"></param>
    ''' <returns></returns>
    Public Function 判定_ファイルは存在します(ファイルフルパス As String) As Boolean
        If IO.File.Exists(ファイルフルパス) Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

    Public Function 文字列_拡張子有りファイル名(引ファイルフルパス As String) As String
        Return System.IO.Path.GetFileName(引ファイルフルパス)
    End Function
    ''' <summary>
    ''' Shows a font dialog limited to fixed-pitch fonts of 5 to 30 points without color or effects,
    ''' and returns the choice or Nothing on cancel, so callers must check for Nothing.
    ''' </summary>
    Friend Function 取得フォント() As Font
        'FontDialog の作成
        Dim fd As New System.Windows.Forms.FontDialog()
        '選択できる最大のポイント数
        fd.MaxSize = 30
        '最小のポイント数
        fd.MinSize = 5
        '存在しないフォントやスタイルを指定されたときに警告するか
        fd.FontMustExist = True
        '垂直フォントを含めないようにする
        fd.AllowVerticalFonts = False
        '色を表示しない
        fd.ShowColor = False
        '取り消し線や下線などのオプションを表示しない
        fd.ShowEffects = False
        '固定ピッチフォントのみを表示する
        fd.FixedPitchOnly = True
        'ベクタフォントを選択できるようにする
        fd.AllowVectorFonts = True
        'ダイアログを表示する
        If fd.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
            Return fd.Font
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Returns Color.Transparent when the dialog is not confirmed with OK, which callers can use as
    ''' the no-selection value.
    ''' </summary>
    Friend Function 取得色() As System.Drawing.Color
        Dim cd As New ColorDialog
        If cd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Return cd.Color
        End If
        Return Color.Transparent
    End Function
#Region "ファイルiフォルダの存在を判定（ファイル判定が先）"
    ''' <summary>
    ''' ファイルiフォルダの存在を判定
    ''' </summary>
    ''' <param name="strPathName">確認したいファイル・フォルダのパス</param>
    ''' <returns>1:ファイル存在 0:フォルダ存在 -1:存在無し</returns>
    Friend Function 判定存在(strPathName As String) As Integer
        ' The file test comes first, so a path is reported as a file before the folder test is
        ' tried; the Integer result holds an e存在 value.
        If System.IO.File.Exists(strPathName) Then
            Return e存在.ファイル
        End If
        If System.IO.Directory.Exists(strPathName) Then
            Return e存在.あり
        End If
        Return e存在.なし
    End Function
    ''' <summary>判定存在の戻り値</summary>
    Friend Enum e存在 As Integer
        なし = -1
        あり = 0
        ファイル = 1
    End Enum
#End Region
#Region "指定されたパスのファイル（ファイル、フォルダ）が存在するか調べる"

    Friend Function 判定存在ファイル(strPathName As String) As Boolean
        Return System.IO.File.Exists(strPathName)
    End Function
#End Region
    Friend Function 判定存在フォルダ(strPathName As String) As Boolean
        Return System.IO.Directory.Exists(strPathName)
    End Function
    ''' <summary>
    ''' The stream is opened before the Try, so a missing or locked file throws from the
    ''' constructor. Once opened, it is closed in Finally even when deserialization fails.
    ''' </summary>
    Friend Function LoadFromBinaryFile(path As String) As Object
        Dim fs As New System.IO.FileStream(
            path, System.IO.FileMode.Open,
            System.IO.FileAccess.Read)
        Dim bf As New System.Runtime.Serialization.Formatters.
            Binary.BinaryFormatter()

        Dim obj As Object = Nothing
        Try
            obj = bf.Deserialize(fs)
        Finally
            fs.Close()
            fs.Dispose()
        End Try

        Return obj
    End Function

    Friend Function SaveToBinaryFile(obj As Object, path As String) As Boolean
        ' The containing folder is derived with a trailing "\" and created when missing, so saving
        ' into a new folder does not fail on the missing directory.
        Dim パス As String = 文字列フォルダパス取得_ファイルパスから_円有り(path)
        If 判定存在フォルダ(パス) Then

        Else
            ' FSOフォルダ作成_例外処理後 returns error text instead of throwing, so a folder that cannot be
            ' created shows up as an exception from the FileStream below.
            FSOフォルダ作成_例外処理後(パス)
        End If

        ' FileMode.Create overwrites any existing file at this path.
        Dim fs As New System.IO.FileStream(
            path, System.IO.FileMode.Create,
            System.IO.FileAccess.Write)
        Dim bf As New System.Runtime.Serialization.Formatters.
            Binary.BinaryFormatter()

        Try
            bf.Serialize(fs, obj)
        Finally
            fs.Close()
            fs.Dispose()
        End Try

        ' True is the only return value; failures surface as exceptions from the stream or
        ' serializer.
        Return True
    End Function
    ''' <summary>
    ''' Returns "" for an empty path; otherwise the parent folder always ends in "\", e.g.
    ''' "C:\a\b.txt" gives "C:\a\".
    ''' </summary>
    Friend Function 文字列フォルダパス取得_ファイルパスから_円有り(ByVal 引fileフルパス As String) As String
        If 引fileフルパス = "" Then Return ""
        Dim folderPath As String = System.IO.Path.GetDirectoryName(引fileフルパス)
        Dim di As New System.IO.DirectoryInfo(folderPath)

        'ディレクトリを終端が円記号の状態に変換
        If folderPath.EndsWith("\") = False Then
            folderPath = folderPath & "\"
        End If
        Return folderPath
    End Function
    ''' <summary>
    ''' Returns a status as a string: "0" when the folder already exists, "1" after creating it, or
    ''' the exception text on failure. CreateDirectory also creates any missing parent folders.
    ''' </summary>
    Friend Function FSOフォルダ作成_例外処理後(ByVal フォルダフルパス As String) As String
        Try
            If 判定存在フォルダ(フォルダフルパス) Then
                Return 0
            End If
            'ディレクトリを作成する
            Dim di As System.IO.DirectoryInfo =
                System.IO.Directory.CreateDirectory(フォルダフルパス)
            Return 1

        Catch ep As Exception
            Return ep.ToString
        End Try
    End Function
    ''' <summary>
    ''' Subtracts 日前 days from now, so a negative value gives a future date; the weekday
    ''' abbreviation follows the current culture.
    ''' </summary>
    Friend Function 取得日付文字列指定日数前曜日付き(日前 As Integer) As Object
        Dim 今 As DateTime = DateTime.Now
        今 = 今.AddDays(日前 * -1)
        Return 今.ToString("yyyy年MM月dd日(ddd)")
    End Function
    ''' <summary>
    ''' Twelve digits, two per field from year to second, usable as a sortable timestamp in names.
    ''' </summary>
    Friend Function 今の日時_数字() As String
        Return Now().ToString("yyMMddHHmmss")
    End Function
    ''' <summary>
    ''' Uppercasing after adding the separator gives a normalized form for case-insensitive path
    ''' comparison.
    ''' </summary>
    Friend Function 文字列パス大文字円付(パス As String) As String
        If パス.EndsWith("\") = False Then
            パス += "\"
        End If
        Return パス.ToUpper
    End Function
    Friend Function 文字列円をつける(パス As String) As String
        If パス.EndsWith("\") = False Then
            パス += "\"
        End If
        Return パス
    End Function
    ''' <summary>
    ''' Removes a single trailing "\" by cutting one character off the end; the rest of the path is
    ''' left untouched.
    ''' </summary>
    Friend Function 文字列円を削る(パス As String) As String
        If パス.EndsWith("\") = True Then
            パス = 文字列取得_削る文末(パス, 1, False)
        End If
        Return パス
    End Function

    ''' <summary>
    ''' Keeps the source order and any duplicates within the source, dropping only items found in
    ''' the comparison list; Contains uses exact, case-sensitive string equality.
    ''' </summary>
    Public Function 取得文字列リスト_指定リストとの重複除外(引元の文字列リスト As List(Of String), 引比較文字列リスト As List(Of String)) As List(Of String)
        Dim ret As New List(Of String)
        For Each item In 引元の文字列リスト
            If Not 引比較文字列リスト.Contains(item) Then
                ret.Add(item)
            End If
        Next
        Return ret
    End Function
    ''' <summary>
    ''' Keeps the first occurrence of each string in original order; Contains on the growing result
    ''' makes this quadratic in the list length.
    ''' </summary>
    Public Function 取得文字列リスト重複なし(引文字列リスト As List(Of String)) As List(Of String)
        Dim ret As New List(Of String)
        For Each item In 引文字列リスト
            If Not ret.Contains(item) Then
                ret.Add(item)
            End If
        Next
        Return ret
    End Function


    Public Function 今の時間文字列() As String
        Return DateTime.Now.ToString("HH時mm分ss秒")
    End Function
    ''' <summary>
    ''' Builds the name of a dated folder, "●" plus yyyy-MM-dd for the day 日前 days back, under the
    ''' configured root; 日前 = 0 gives the same path as パス取得今日の保存先フォルダ. The folder is not created
    ''' here.
    ''' </summary>
    Public Function パス取得日前の保存先フォルダ(ByVal 日前 As Integer) As String
        Dim td As DateTime = DateTime.Now
        td = td.AddDays(日前 * -1)

        Dim saki = "●" & td.ToString("yyyy-MM-dd")
        Return Path.Combine(My.Settings.パス今日のフォルダルート新, saki)
    End Function
    Public Function パス取得今日の保存先フォルダ() As String
        Dim td As DateTime = DateTime.Now
        Dim saki = "●" & td.ToString("yyyy-MM-dd")
        Return Path.Combine(My.Settings.パス今日のフォルダルート新, saki)
    End Function
    Friend Function 取得フォルダ名() As String
        'FolderBrowserDialogクラスのインスタンスを作成
        Dim fbd As New FolderBrowserDialog()

        '上部に表示する説明テキストを指定する
        fbd.Description = "フォルダを指定してください。"
        'ルートフォルダを指定する
        'デフォルトでDesktop
        fbd.RootFolder = System.Environment.SpecialFolder.Desktop
        'ユーザーが新しいフォルダを作成できるようにする
        'デフォルトでTrue
        fbd.ShowNewFolderButton = True
        'ダイアログを表示する
        If fbd.ShowDialog() = DialogResult.OK Then
            Return fbd.SelectedPath
        End If
        ' An empty string means the user cancelled the dialog.
        Return ""
    End Function

    ''' <summary>
    ''' Trimming happens before the cut, so the count applies to the trimmed text: "  abc " with 1
    ''' gives "bc". A count larger than the length makes Substring throw.
    ''' </summary>
    Public Function 文字列取得_削る文頭(引文字列 As String, 文字数 As Integer, 両端トリムする As Boolean) As String
        If 両端トリムする Then
            引文字列 = 引文字列.Trim()
        End If
        Return 引文字列.Substring(文字数)
    End Function
    Public Function 文字列取得_削る文末(引文字列 As String, 文字数 As Integer, 両端トリムする As Boolean) As String
        If 両端トリムする Then
            引文字列 = 引文字列.Trim()
        End If
        ' Left takes all but the last 文字数 characters: "C:\a\" with 1 gives "C:\a".
        Return (Left(引文字列, (Len(引文字列) - 文字数)))
    End Function

    Public Function 文字列取得左から(s As String, 文字数 As Integer, トリムする As Boolean) As String
        Dim 文字列改 As String = s
        If トリムする = True Then
            文字列改 = s.Trim()
        End If
        ' When the string is no longer than the requested count, the whole string is returned;
        ' "abc" with 5 gives "abc".
        If 文字列改.Length <= 文字数 Then
            文字列取得左から = 文字列改.Substring(0, 文字列改.Length)
        Else
            Return 文字列改.Substring(0, 文字数)
        End If
    End Function
    ''' <summary>
    ''' Produces the same text as 取得文字列キーを文字で表現 for the same set of keys, and "" for all others,
    ''' including keys combined with modifiers.
    ''' </summary>
    Friend Function 文字列キー文字列(キー As System.Windows.Forms.Keys) As String
        Dim キー改 As String = ""
        Select Case キー
            Case Keys.F1
                キー改 = "F1"
            Case Keys.F2
                キー改 = "F2"
            Case Keys.F3
                キー改 = "F3"
            Case Keys.F4
                キー改 = "F4"
            Case Keys.F5
                キー改 = "F5"
            Case Keys.F6
                キー改 = "F6"
            Case Keys.F7
                キー改 = "F7"
            Case Keys.F8
                キー改 = "F8"
            Case Keys.F9
                キー改 = "F9"
            Case Keys.F10
                キー改 = "F10"
            Case Keys.F11
                キー改 = "F11"
            Case Keys.F12
                キー改 = "F12"
            Case Keys.D1
                キー改 = "1"
            Case Keys.D2
                キー改 = "2"
            Case Keys.D3
                キー改 = "3"
            Case Keys.D4
                キー改 = "4"
            Case Keys.D5
                キー改 = "5"
            Case Keys.D6
                キー改 = "6"
            Case Keys.D7
                キー改 = "7"
            Case Keys.D8
                キー改 = "8"
            Case Keys.D9
                キー改 = "9"
            Case Keys.D0
                キー改 = "0"
            Case Keys.A
                キー改 = "A"
            Case Keys.B
                キー改 = "B"
            Case Keys.C
                キー改 = "C"
            Case Keys.D
                キー改 = "D"
            Case Keys.E
                キー改 = "E"
            Case Keys.F
                キー改 = "F"
            Case Keys.G
                キー改 = "G"
            Case Keys.H
                キー改 = "H"
            Case Keys.I
                キー改 = "I"
            Case Keys.J
                キー改 = "J"
            Case Keys.K
                キー改 = "K"
            Case Keys.L
                キー改 = "L"
            Case Keys.M
                キー改 = "M"
            Case Keys.N
                キー改 = "N"
            Case Keys.O
                キー改 = "O"
            Case Keys.P
                キー改 = "P"
            Case Keys.Q
                キー改 = "Q"
            Case Keys.R
                キー改 = "R"
            Case Keys.S
                キー改 = "S"
            Case Keys.T
                キー改 = "T"
            Case Keys.U
                キー改 = "U"
            Case Keys.V
                キー改 = "V"
            Case Keys.W
                キー改 = "W"
            Case Keys.X
                キー改 = "X"
            Case Keys.Y
                キー改 = "Y"
            Case Keys.Z
                キー改 = "Z"
        End Select
        Return キー改
    End Function

    ''' <summary>
    ''' Takes the single character at a 1-based position: "abc" with 2 gives "b". Position 0 or
    ''' beyond the length makes Substring throw.
    ''' </summary>
    Public Function 文字列取得左から何文字目(s As String, 文字数idxではない As Integer, トリムする As Boolean) As String
        Dim 文字列改 As String = s
        If トリムする = True Then
            文字列改 = s.Trim()
        End If
        Return 文字列改.Substring(文字数idxではない - 1, 1)
    End Function

    Public Function 文字列取得_左から何文字以降全部(s As String, 開始位置 As Integer, トリムする As Boolean) As String
        Dim 文字列改 As String = s
        ' Only negative starts are caught here; the start is 1-based, so callers need to pass at
        ' least 1.
        If 開始位置 < 0 Then Return ""
        If トリムする = True Then
            文字列改 = s.Trim()
        End If
        ' A start one past the end returns "", and a start equal to the length returns the last
        ' character.
        If 開始位置 > 文字列改.Length Then
            Return ""
        Else
            ' Example: "abcdef" with start 3 gives "cdef", the length being reduced by the same
            ' offset so the slice runs to the end.
            Return 文字列改.Substring(開始位置 - 1, 文字列改.Length - (開始位置 - 1))
        End If
    End Function
    ''' <summary>
    ''' 1-based start with a character count: "abcdef", 2, 3 gives "bcd". A range past the end makes
    ''' Substring throw.
    ''' </summary>
    Public Function 文字列取得左から何文字目から何文字(s As String, 開始位置 As Integer, 文字数 As Integer, トリムする As Boolean) As String
        Dim 文字列改 As String = s
        If トリムする = True Then
            文字列改 = s.Trim()
        End If
        Return 文字列改.Substring(開始位置 - 1, 文字数)
    End Function
    Public Function 判定_指定文字列を含む2018(文字列 As String, 検索ワード As String) As Boolean
        ' Nothing or empty text on either side counts as no match rather than an error.
        If IsNothing(文字列) Or IsNothing(検索ワード) Then
            Return False
        End If
        If 文字列 = "" Or 検索ワード = "" Then
            Return False
        End If
        検索ワード = 検索ワード.Trim
        文字列 = 文字列.ToUpper
        検索ワード = 検索ワード.ToUpper
        ' Only the search word is trimmed and both are uppercased, so "Hello World" with " world "
        ' gives True.
        If 文字列.Contains(検索ワード) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Compares after trimming and uppercasing both sides, so " abc" equals "ABC ". Two empty
    ''' strings give False because empty input is rejected before the comparison.
    ''' </summary>
    Public Function 判定_同じ文字列2018(A As String, B As String) As Boolean
        If IsNothing(A) Or IsNothing(B) Then
            Return False
        End If
        If A = "" Or B = "" Then
            Return False
        End If
        A = A.Trim
        B = B.Trim
        A = A.ToUpper
        B = B.ToUpper
        If StrComp(A, B, CompareMethod.Binary) = 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Scales the image to 16×16 and overlays the shortcut mark 8×8 in the lower-left quarter. The
    ''' passed image is disposed, so callers must not use it afterwards; the returned bitmap belongs
    ''' to the caller.
    ''' </summary>
    Friend Function アイコン縮小画像取得(イメージ As System.Drawing.Image) As Image
        '16×16ピクセルのImageオブジェクトを作成する
        Dim canvas As New Bitmap(16, 16)
        'ImageオブジェクトのGraphicsオブジェクトを作成する
        Dim g As Graphics = Graphics.FromImage(canvas)
        '補間方法として最近傍補間を指定する
        g.InterpolationMode = InterpolationMode.NearestNeighbor
        '画像を縮小して描画する
        g.DrawImage(イメージ, 0, 0, 16, 16)
        '左下にマークを描画
        g.DrawImage(My.Resources.ショートカットマーク, 0, 8, 8, 8)
        'リソースを解放する
        イメージ.Dispose()
        g.Dispose()

        '縮小された画像を返す
        Return canvas
    End Function
    ''' <summary>
    ''' Same as the 16×16 version at 32×32; the 13×13 mark placed at y = 19 ends exactly at the
    ''' bottom edge.
    ''' </summary>
    Friend Function アイコン大縮小画像取得(イメージ As System.Drawing.Image) As Image
        '32×32ピクセルのImageオブジェクトを作成する
        Dim canvas As New Bitmap(32, 32)
        'ImageオブジェクトのGraphicsオブジェクトを作成する
        Dim g As Graphics = Graphics.FromImage(canvas)
        '補間方法として最近傍補間を指定する
        g.InterpolationMode = InterpolationMode.NearestNeighbor
        '画像を縮小して描画する
        g.DrawImage(イメージ, 0, 0, 32, 32)
        '左下にマークを描画
        g.DrawImage(My.Resources.ショートカットマーク大, 0, 19, 13, 13)
        'リソースを解放する
        イメージ.Dispose()
        g.Dispose()

        '縮小された画像を返す
        Return canvas
    End Function

    ''' <summary>
    ''' Maps a format code from 101 to 118 to text based on the current time; any other code gives
    ''' "".
    ''' </summary>
    Friend Function 日付文字列取得(番号 As Integer) As String

        '表示するタイトル名の基となる日付情報を取得
        Dim dt As DateTime = DateTime.Now
        Dim 日付部 As String
        Select Case 番号
            Case 101
                日付部 = dt.ToString("M月d日")
            Case 102
                日付部 = dt.ToString("M月d日（ddd）")
            Case 103
                日付部 = dt.ToString("yyyy年M月d日")
            Case 104
                日付部 = dt.ToString("yyyy年M月d日（ddd）")
            Case 105
                日付部 = dt.ToString("yyyy年M月d日H時m分")
            ' Codes 106 to 108 format with モジュ日本 so that "gg" prints an era name and "y" the year
            ' within that era.
            Case 106
                日付部 = dt.ToString("ggy年M月d日", モジュ日本)
            Case 107
                日付部 = dt.ToString("ggy年M月d日（ddd）", モジュ日本)
            Case 108
                日付部 = dt.ToString("ggy年M月d日（ddd）H時m分", モジュ日本)
            Case 109
                日付部 = dt.ToString("yyyy年MM月dd日")
            Case 110
                日付部 = dt.ToString("yyyy-MM-dd")
            Case 111
                日付部 = dt.ToString("yyyyMMdd")
            Case 112
                日付部 = dt.ToString("yyMMdd")
            Case 113
                日付部 = dt.ToString("yyyy年MM月dd日HH時mm分ss秒")
            Case 114
                日付部 = dt.ToString("yyyy-MM-dd-HH-mm-ss")
            Case 115
                日付部 = dt.ToString("yyyyMMddHHmmss")
            ' Codes 116 to 118 return random numbers of exactly 4, 6 and 9 digits, because the
            ' upper bound of Next is exclusive; the Integer is converted to a string on
            ' assignment.
            Case 116
                日付部 = モジュランダム.Next(1000, 10000)
            Case 117
                日付部 = モジュランダム.Next(100000, 1000000)
            Case 118
                日付部 = モジュランダム.Next(100000000, 1000000000)
            Case Else
                日付部 = ""
        End Select
        Return 日付部
    End Function

End Module
