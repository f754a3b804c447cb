Imports System.Reflection

''' <summary>
''' 試験の補助。メイン窓はプログラムと同じく既定のインスタンスで作り、Shown（期限の確認）だけを外して表示する。
''' 試験中に開くモーダルの窓（MsgBox、InputBox、ダイアログ）には、試験が順に答える。
''' </summary>
Friend Module 試験補助

    ''' <summary>開く役の代役（stubs/opener.sh、stubs/opener-names の Windows の名前）を PATH の先頭に入れ、記録先を決める。</summary>
    Sub New()
        ' The stub folder is four levels above the test assembly's folder, under
        ' stubs/opener-names.
        Dim 代役 = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(試験補助).Assembly.Location), "..", "..", "..", "..", "stubs", "opener-names"))
        ' The stub folder is put first, with ":" as the separator, so its names are found before
        ' system commands of the same name.
        Environment.SetEnvironmentVariable("PATH", 代役 & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' The record path is set only when it is unset, so an outer runner can choose its own.
        If Environment.GetEnvironmentVariable("RENDAVIA_OPENED") Is Nothing Then
            Environment.SetEnvironmentVariable("RENDAVIA_OPENED", Path.Combine(Environment.GetEnvironmentVariable("HOME"), "開いた記録.txt"))
        End If
    End Sub

    ''' <summary>
    ''' 開く役の代役が頼まれたこと（1行に「呼ばれた名前 引数」、例 "explorer.exe /e,::{…}"）を、古い順に返す。代役は別プロセスなので、記録が落ち着くまで待つ。
    ''' ここの Mono 6.8 の Process.Start が代役に届くのは、PATH にある名前（explorer.exe, cmd, control, notepad など）だけ。
    ''' フォルダ、ファイル、URL は、ランタイムが xdg-open を探しはするが実行せずに Win32Exception（ファイルが見つからない）を出すので、記録には残らない。
    ''' </summary>
    Friend Function 開いた記録() As List(Of String)
        Dim 記録先 = Environment.GetEnvironmentVariable("RENDAVIA_OPENED")
        Dim 前 As String, 今 As String = ""
        ' The file is read every 300 ms until two reads in a row match. A missing or empty file
        ' ends the loop after one sleep, and a file still being written keeps it going.
        Do
            Threading.Thread.Sleep(300)
            前 = 今
            今 = If(File.Exists(記録先), File.ReadAllText(記録先), "")
        Loop While 前 <> 今
        ' Records are split on LF with empty entries dropped, so a trailing newline adds no item.
        Return 今.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).ToList()
    End Function

    Friend ReadOnly Property アプリフォルダ As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "よく使うフォルダ_RENDAVIA")
        End Get
    End Property

    Friend ReadOnly Property データファイル As String
        Get
            Return Path.Combine(アプリフォルダ, "デフォルト保存先135.scu")
        End Get
    End Property

    ''' <summary>プログラムの既定のインスタンスのメイン窓を、Shown を外して表示する。</summary>
    Friend Function メイン窓() As SCATMAIN
        Dim 窓 As SCATMAIN = Global.RENDAVIA.My.MyProject.Forms.SCATMAIN
        If Not 窓.Visible Then
            ' The private Shown handler is rebuilt as a delegate with the same target and method,
            ' which is what RemoveHandler needs to find the one that is attached.
            Dim m = GetType(SCATMAIN).GetMethod("SCATMAIN_Shown", BindingFlags.NonPublic Or BindingFlags.Instance)
            RemoveHandler 窓.Shown, CType([Delegate].CreateDelegate(GetType(EventHandler), 窓, m), EventHandler)
            窓.Show()
            ' DoEvents lets the form process its pending messages before a test touches it.
            Application.DoEvents()
        End If
        Return 窓
    End Function

    ''' <summary>Private の処理（メニューのクリックなど）を、ユーザーの操作と同じ引数で呼ぶ。</summary>
    Friend Sub 呼ぶ(対象 As Object, 名前 As String, ParamArray 引数() As Object)
        Dim m = 対象.GetType().GetMethod(名前, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Try
            m.Invoke(対象, 引数)
        Catch ex As TargetInvocationException
            ' The reflection wrapper is dropped, so a test sees the handler's own exception type.
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>モーダルの窓の文（MsgBox は本文、それ以外は題名）</summary>
    Friend Function 窓の文(f As Form) As String
        Dim 本文 = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Forms that have a msgbox_text field yield that text; every other form yields its title.
        If 本文 IsNot Nothing Then Return CStr(本文.GetValue(f))
        Return f.Text
    End Function

    ''' <summary>
    ''' 操作の間に開くモーダルの窓に、答えを順に当てる。答えの無い窓は閉じる。開いた窓の文を返す。
    ''' </summary>
    Friend Function 答えて実行(操作 As Action, ParamArray 答え() As Action(Of Form)) As List(Of String)
        Dim 見た As New List(Of String)
        Dim 残り As New Queue(Of Action(Of Form))(答え)
        ' Forms already open before the operation are marked as known and are never answered.
        Dim 既知 As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       ' Add returns True only the first time a form is seen, so
                                       ' each visible modal is handled once, in the order the 50
                                       ' ms ticks find them.
                                       If f.Modal AndAlso f.Visible AndAlso 既知.Add(f) Then
                                           見た.Add(窓の文(f))
                                           ' Answers are used in that order; any modal left over
                                           ' after the answers run out is closed.
                                           If 残り.Count > 0 Then 残り.Dequeue()(f) Else f.Close()
                                       End If
                                   Next
                               End Sub
            t.Start()
            操作()
        End Using
        Return 見た
    End Function

    ''' <summary>MsgBox や確認に、その答えで閉じる。</summary>
    Friend Function 答え(結果 As DialogResult) As Action(Of Form)
        ' Setting DialogResult on a modal form closes it with that result.
        Return Sub(f) f.DialogResult = 結果
    End Function

    ''' <summary>InputBox などに文字を入れて OK で閉じる。</summary>
    Friend Function 入力(文字 As String) As Action(Of Form)
        Return Sub(f)
                   すべての部品(f).OfType(Of TextBox)().First().Text = 文字
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>ファイルのダイアログに名前を入れて決める。</summary>
    Friend Function ファイルを選ぶ(パス As String) As Action(Of Form)
        Return Sub(f)
                   ' The file name box is taken to be the editable ComboBox, the one with DropDown
                   ' style.
                   Dim 欄 = すべての部品(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   欄.Text = パス
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>自動で閉じるメッセージの文</summary>
    Friend Function 知らせ() As String
        Return モジュ自動メッセージフォームインスタンス.Lコメント.Text
    End Function

    Friend Function すべての部品(親 As Control) As IEnumerable(Of Control)
        Dim 結果 As New List(Of Control)
        ' Depth-first: each control is listed before its own children.
        For Each c As Control In 親.Controls
            結果.Add(c)
            結果.AddRange(すべての部品(c))
        Next
        Return 結果
    End Function
End Module
