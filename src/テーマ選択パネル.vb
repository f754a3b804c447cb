''' <summary>
''' Form that collects a color pair and reports it through Friend fields, which the caller reads
''' after the form closes. A C色選択パネル fills P挿入場所, and its click event sets both colors. The toolbar
''' buttons set a single color from 取得色. Button2 clears both colors, and Button1 closes without
''' setting anything, so 決定しました stays False only on that path.
''' </summary>
Public Class テーマ選択パネル
    Friend 決定濃色 As Color = Color.Transparent
    Friend 決定薄色 As Color = Color.Transparent
    Friend 決定しました As Boolean = False
    Friend クリアしました As Boolean = False
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim ColorPalette As New C色選択パネル
        AddHandler ColorPalette.色パネルクリックされた, AddressOf 色コンクリック
        P挿入場所.Controls.Add(ColorPalette)
        ColorPalette.Dock = DockStyle.Fill
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
    Sub 色コンクリック(濃色 As Color, 薄色 As Color)
        決定濃色 = 濃色
        決定薄色 = 薄色
        決定しました = True
        Me.Close()
    End Sub
    Sub コマンド濃色取得()
        Me.Visible = False
        Dim c = 取得色()
        ' Transparent from 取得色 is treated as no choice: the flags and colors stay unchanged, but
        ' the form still closes.
        If c <> Color.Transparent Then
            決定濃色 = c
            決定しました = True
        End If
        Me.Close()
    End Sub
    Sub コマン薄色取得()
        Me.Visible = False
        Dim c = 取得色()
        If c <> Color.Transparent Then
            決定薄色 = c
            決定しました = True
        End If
        Me.Close()
    End Sub
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        コマンド濃色取得()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        コマン薄色取得()
    End Sub

    ''' <summary>
    ''' Both colors are reset to Transparent. 決定しました and クリアしました are both set, so the caller can
    ''' tell a clear apart from a cancel.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        決定濃色 = Color.Transparent
        決定薄色 = Color.Transparent
        決定しました = True
        クリアしました = True
        Me.Close()
    End Sub
End Class
