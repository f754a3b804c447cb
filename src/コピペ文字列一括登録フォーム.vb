''' <summary>
''' Text-entry dialog: the confirm button sets 決定しました and copies TB1 into 決定本文 before closing, while
''' cancel closes and leaves both at their defaults.
''' </summary>
Public Class コピペ文字列一括登録フォーム
    Friend 決定しました As Boolean = False
    Friend 決定本文 As String = ""

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        決定しました = True
        決定本文 = Me.TB1.Text
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Swaps the prompt and button caption to the group bulk-registration wording.
    ''' </summary>
    Friend Sub グループ化()
        Me.Lラベル.Text = "文字列を入力してください。複数行を記入すれば、" & vbCrLf & "行ごとにコピペ文字列が登録できます。"
        Button1.Text = "グループ一括登録"
    End Sub
End Class
