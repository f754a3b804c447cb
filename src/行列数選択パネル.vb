''' <summary>Asks for the row and column counts of the window grid; 変更する is True only after OK.</summary>
Public Class 行列数選択パネル
    Friend 変更する As Boolean = False
    Friend 行数 As Integer
    Friend 列数 As Integer

    Public Sub New(ByVal 引行数 As Integer, ByVal 引列数 As Integer)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        行数 = 引行数
        列数 = 引列数
        N行数.Value = Math.Min(N行数.Maximum, Math.Max(N行数.Minimum, 引行数))
        N列数.Value = Math.Min(N列数.Maximum, Math.Max(N列数.Minimum, 引列数))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        行数 = CInt(N行数.Value)
        列数 = CInt(N列数.Value)
        変更する = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
