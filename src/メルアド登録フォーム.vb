''' <summary>Address-book entry editor: タイトル, 本文 (the address), メモ and 名前, with save, cancel and delete.</summary>
Public Class メルアド登録フォーム
    Friend 決定濃色 As Color = Color.Transparent
    Friend 決定薄色 As Color = Color.Transparent

    ''' <summary>
    ''' Set to True by a save that changes at least one field, or by delete, so callers can read it
    ''' after the form closes to see whether anything was decided.
    ''' </summary>
    Friend 決定しました As Boolean = False
    Friend 削除します As Boolean = False

    ''' <summary>
    ''' The 決定 fields start equal to the constructor arguments, so any field left unedited still
    ''' holds its original value when read.
    ''' </summary>
    Friend 決定本文 As String = ""
    Friend 決定タイトル As String = ""
    Friend 初期タイトル As String = ""
    Friend 初期本文 As String = ""
    Friend 決定メモ As String = ""
    Friend 決定名前 As String = ""
    Friend 初期メモ As String = ""
    Friend 初期名前 As String = ""

    Public Sub New(ByVal 引タイトル As String, ByVal 引本文 As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Tタイトル.Text = 引タイトル
        T本文.Text = 引本文

        初期タイトル = 引タイトル
        初期本文 = 引本文

        決定タイトル = 引タイトル
        決定本文 = 引本文

    End Sub

    ''' <summary>
    ''' Runs the two-argument constructor first, then fills in the memo and name.
    ''' </summary>
    Public Sub New(ByVal 引タイトル As String, ByVal 引本文 As String, ByVal 引メモ As String, ByVal 引名前 As String)
        Me.New(引タイトル, 引本文)

        Tメモ.Text = 引メモ
        T名前.Text = 引名前

        初期メモ = 引メモ
        初期名前 = 引名前

        決定メモ = 引メモ
        決定名前 = 引名前
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Each field is compared with its initial value. Only a changed field sets 決定しました, so
        ' saving with no edits leaves it False.
        If 初期本文 <> T本文.Text Then
            決定しました = True
            決定本文 = T本文.Text
        End If
        If 初期タイトル <> Tタイトル.Text Then
            決定しました = True
            決定タイトル = Tタイトル.Text
        End If
        If 初期メモ <> Tメモ.Text Then
            決定しました = True
            決定メモ = Tメモ.Text
        End If
        If 初期名前 <> T名前.Text Then
            決定しました = True
            決定名前 = T名前.Text
        End If
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closing here leaves the 決定 fields and both flags untouched.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Delete also sets 決定しました, so that flag alone does not distinguish a delete from a save.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        決定しました = True
        削除します = True
        Me.Close()
    End Sub
End Class
