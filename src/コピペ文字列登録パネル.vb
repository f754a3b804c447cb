''' <summary>
''' Edit dialog for a paste string's title, body and memo, which the caller reads back through
''' Friend fields after the form closes. The constructor fills both the text boxes and the 初期 and 決定
''' fields, so unchanged values still come back as their originals. Saving, by button or Ctrl+S,
''' compares each box with its initial text, and the theme command sets colors through a nested
''' テーマ選択パネル. Flags such as 削除します and テーマ設定します tell the caller which action closed the form.
''' </summary>
Public Class コピペ文字列登録パネル

    Friend 決定濃色 As Color = Color.Transparent
    Friend 決定薄色 As Color = Color.Transparent
    Friend 決定しました As Boolean = False
    Friend テーマ設定します As Boolean = False
    Friend 削除します As Boolean = False
    Friend ホットキー登録します As Boolean = False
    Friend グロキー登録します As Boolean = False
    Friend 決定本文 As String = ""
    Friend 決定タイトル As String = ""
    Friend 決定メモ As String = ""
    Friend 初期タイトル As String = ""
    Friend 初期メモ As String = ""
    Friend 初期本文 As String = ""

    Public Sub New(引タイトル As String, 引本文 As String, 引メモ As String)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' Lets the form's KeyDown see Ctrl+S even while a text box has focus.
        KeyPreview = True
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Tタイトル.Text = 引タイトル
        Me.T本文.Text = 引本文
        Me.Tメモ.Text = 引メモ

        Me.初期タイトル = 引タイトル
        Me.決定タイトル = 引タイトル

        Me.初期本文 = 引本文
        Me.決定本文 = 引本文

        Me.初期メモ = 引メモ
        Me.決定メモ = 引メモ

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        コマンド決定ボタン()
    End Sub

    ''' <summary>
    ''' 決定しました becomes True only if at least one box differs from its initial text; e.g. editing
    ''' just the title updates 決定タイトル while 決定本文 and 決定メモ keep their constructor values.
    ''' </summary>
    Public Sub コマンド決定ボタン()
        If 初期本文 <> Me.T本文.Text Then
            決定しました = True
            決定本文 = Me.T本文.Text
        End If
        If 初期メモ <> Me.Tメモ.Text Then
            決定しました = True
            決定メモ = Me.Tメモ.Text
        End If
        If 初期タイトル <> Me.Tタイトル.Text Then
            決定しました = True
            決定タイトル = Me.Tタイトル.Text
        End If
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs)
        削除します = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Transparent marks "no color chosen", so only picked colors are copied; confirming the theme
    ''' dialog closes this form even if neither color was picked.
    ''' </summary>
    Public Sub 呼出コマンドテーマ設定()
        'テーマ設定
        Using パ As New テーマ選択パネル
            パ.ShowDialog()
            If パ.決定しました Then
                If パ.クリアしました Then
                    決定濃色 = Color.Transparent
                    決定薄色 = Color.Transparent
                    テーマ設定します = True
                Else
                    If パ.決定濃色 <> Color.Transparent Then
                        決定濃色 = パ.決定濃色
                        テーマ設定します = True
                    End If
                    If パ.決定薄色 <> Color.Transparent Then
                        決定薄色 = パ.決定薄色
                        テーマ設定します = True
                    End If
                End If
                Me.Close()
            End If
        End Using
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs)
        呼出コマンドテーマ設定()
    End Sub

    Private Sub コピペ文字列登録パネル_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.S
                ' Checks only the Control bit, so Ctrl+Shift+S also saves.
                If (e.Modifiers And Keys.Control) = Keys.Control Then
                    コマンド決定ボタン()
                End If

        End Select
    End Sub
End Class
