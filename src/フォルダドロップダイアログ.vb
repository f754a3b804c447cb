''' <summary>
''' A dialog whose list box accepts dragged files or folders: a drop stores their paths and closes
''' the dialog with 決定した True, while the button closes it with 決定した False, so callers should check
''' 決定した before reading 取得パスリスト.
''' </summary>
Public Class フォルダドロップダイアログ
    Friend 決定した As Boolean = False
    Friend 取得パスリスト As New List(Of String)
    Private Sub ListBox1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragEnter
        'コントロール内にドラッグされたとき実行される
        'ドラッグされているデータがファイルであるか調べる
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'ドラッグされたデータがファイルであれば、ドラッグ操作にコピーを関連付ける
            e.Effect = DragDropEffects.Copy
        Else
            'ファイル以外は受け付けない
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ListBox1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragDrop
        'コントロール内にドロップされたとき実行される
        'ドロップされたすべてのファイルのパスを取得する
        Dim fileName As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop, False), String())
        取得パスリスト = New List(Of String)(fileName)
        ' An empty drop leaves the dialog open and shows a message instead.
        If 取得パスリスト.Count > 0 Then
            決定した = True
            Me.Close()
        Else
            MsgBox("パスが取得できませんでした")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        決定した = False
        Me.Close()
    End Sub
End Class
