''' <summary>
''' Displays one group's copy-paste labels as ListView items and turns mouse actions on the header,
''' the list and the right margin into events for the owner to handle. Each item carries its label
''' object in Tag, so later handlers read the title, id and colours from there. The header and the
''' list share one recorded press point: a small move followed by release on the header raises a
''' title event, while a large move raises a drag-start event. Hover tracking keeps the id of the
''' highlighted item so that repainting happens only when the pointer reaches a different item.
''' </summary>
Public Class コンリスト窓
    Private 参照コピペグループ As コピペ要素グループクラス
    ''' <summary>
    ''' Id of the item currently highlighted under the pointer. A value of -1 means no item is
    ''' highlighted, so the next hover always repaints.
    ''' </summary>
    Private 今ID As Long = -1
    ''' <summary>
    ''' Left-button press position, in the coordinates of whichever control received it. Point.Empty
    ''' means there is no pending press to judge as a click or a drag.
    ''' </summary>
    Private MPタイトル As Point = Point.Empty
    Public Sub New(ILコピペ As ImageList, ByRef 引グループ As コピペ要素グループクラス)

        ' この呼び出しが必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参照コピペグループ = 引グループ
        Chタイトル中.Text = 引グループ.グループ名
        LVコピペ窓.FullRowSelect = True
        LVコピペ窓.GridLines = False
        LVコピペ窓.View = View.List
        LVコピペ窓.MultiSelect = False
        For Each 要素 As 要素コピペラベル In 引グループ.ラベルリスト
            Dim LI As New ListViewItem
            LI.Text = 要素.タイトル
            LI.ImageIndex = -1
            LI.Tag = 要素
            Dim メモ文字列でチェック As String = ""
            ' A memo line is added to the tooltip only when the memo is non-empty and is not the
            ' literal text "memo".
            If 要素.メモ <> "" Then
                If 要素.メモ <> "memo" Then
                    メモ文字列でチェック = vbCrLf & "■" & 要素.メモ
                End If
            End If
            ' When a hotkey exists, the tooltip starts with it, and Continue For skips the plain
            ' tooltip built below.
            If 要素.ホットキー文字列 <> "" Then
                LI.ToolTipText = 要素.ホットキー文字列 & vbCrLf &
                "■" & 要素.タイトル & vbCrLf & "■" & 要素.回答文字列 & メモ文字列でチェック
                LVコピペ窓.Items.Add(LI)
                Continue For
            End If
            LI.ToolTipText = "■" & 要素.タイトル & vbCrLf & "■" & 要素.回答文字列 & メモ文字列でチェック
            LVコピペ窓.Items.Add(LI)
        Next
        Me.DoubleBuffered = True
        EnableDoubleBuffering(LVコピペ窓)
        色更新()

    End Sub
    Public Sub 色更新マウスオーバー()
        For Each LI As ListViewItem In LVコピペ窓.Items
            Dim 要素 As 要素コピペラベル = LI.Tag
            LI.ForeColor = Color.Black
        Next
    End Sub
    ''' <summary>
    ''' The header and the margin take the group's こい colour and the list takes its うす colour. Each
    ''' item takes the うす colour of its own label instead.
    ''' </summary>
    Friend Sub 色更新()
        Chタイトル中.BackColor = 参照コピペグループ.こい
        Chタイトル右.BackColor = 参照コピペグループ.こい
        LVコピペ窓.BackColor = 参照コピペグループ.うす
        L余白右.BackColor = 参照コピペグループ.こい
        For Each LI As ListViewItem In LVコピペ窓.Items
            Dim 要素 As 要素コピペラベル = LI.Tag
            LI.BackColor = 要素.うす
        Next
    End Sub
    Public Event 下イベントドラッグスタート()
    Public Event 下イベントコピペ要素クリックしました(仮ラベル As 要素コピペラベル)
    Public Event 下イベントコピペ要素右クリックしました(仮ラベル As 要素コピペラベル)
    Public Event 下イベントLV空白クリックしました(仮グループ As コピペ要素グループクラス)
    Public Event 下イベントLV空白右クリックしました(仮グループ As コピペ要素グループクラス)
    Public Event 下イベントLV右余白クリックしました(仮グループ As コピペ要素グループクラス)
    Public Event 下イベントタイトルマウスアップ(元ID As Integer)
    ''' <summary>
    ''' Clicking blank space raises nothing here. In every case the pending press is cleared, so
    ''' later moves do not start a drag.
    ''' </summary>
    Private Sub LVコピペ窓_MouseClick(sender As Object, e As MouseEventArgs) Handles LVコピペ窓.MouseClick
        Dim LI As ListViewItem = LVコピペ窓.GetItemAt(e.X, e.Y)
        If IsNothing(LI) Then
        Else
            Dim 要素 As 要素コピペラベル = LI.Tag
            Dim あID As Integer = 要素.id
            If e.Button = MouseButtons.Right Then
                RaiseEvent 下イベントコピペ要素右クリックしました(要素)
            Else
                RaiseEvent 下イベントコピペ要素クリックしました(要素)
            End If
        End If
        MPタイトル = Point.Empty
    End Sub
    Private Sub Chタイトル右_MouseDown(sender As Object, e As MouseEventArgs) Handles Chタイトル右.MouseDown
        RaiseEvent 下イベントLV空白右クリックしました(参照コピペグループ)
    End Sub

    ''' <summary>
    ''' 幅倍 is rounded by CInt. A value of 1 or less shows full titles in List view. Larger values
    ''' switch to SmallIcon and cut each title to the characters that fit in 基準幅 minus 20.
    ''' </summary>
    Friend Sub 画面リサイズ(基準幅 As Integer)
        Dim 幅倍率 As Integer = CInt(参照コピペグループ.幅倍)
        If 幅倍率 <= 1 Then
            LVコピペ窓.View = View.List
            ' Titles cut at a wider factor are given back whole.
            For Each LI As ListViewItem In LVコピペ窓.Items
                LI.Text = DirectCast(LI.Tag, 要素コピペラベル).タイトル
            Next
        Else
            LVコピペ窓.View = View.SmallIcon
            Dim 横文字数 As Integer = 取得文字数幅指定(基準幅 - 20, LVコピペ窓.Font)
            アイテム文字数セット(横文字数)
        End If
        LVコピペ窓.Invalidate()
    End Sub
    Public Sub アイテム文字数セット(文字数 As Integer)
        For Each LI As ListViewItem In LVコピペ窓.Items
            Dim 要素 As 要素コピペラベル = LI.Tag
            LI.Text = 文字列取得左から(要素.タイトル, 文字数, True)
        Next
    End Sub

    Private Sub L余白右_MouseDown(sender As Object, e As MouseEventArgs) Handles L余白右.MouseDown
        RaiseEvent 下イベントLV右余白クリックしました(参照コピペグループ)
    End Sub

    ''' <summary>
    ''' A release counts as a title click only within one DragSize box centred on the press. For
    ''' example, with a 4x4 DragSize and a press at (10,10), the box covers x and y from 8 to 11.
    ''' </summary>
    Private Sub Chタイトル中_MouseUp(sender As Object, e As MouseEventArgs) Handles Chタイトル中.MouseUp
        If MPタイトル.IsEmpty Then Exit Sub
        Dim 四角 As New Rectangle(CInt(MPタイトル.X - SystemInformation.DragSize.Width / 2),
                                      CInt(MPタイトル.Y - SystemInformation.DragSize.Height / 2),
                                      SystemInformation.DragSize.Width,
                                      SystemInformation.DragSize.Height)
        If 四角.Contains(e.X, e.Y) Then
            MPタイトル = Point.Empty
            RaiseEvent 下イベントタイトルマウスアップ(参照コピペグループ.ID)
        End If
    End Sub
    Private Sub Chタイトル中_MouseDown(sender As Object, e As MouseEventArgs) Handles Chタイトル中.MouseDown, LVコピペ窓.MouseDown
        If e.Button = MouseButtons.Left Then
            MPタイトル = New Point(e.X, e.Y)
        Else
            MPタイトル = Point.Empty
        End If
    End Sub
    ''' <summary>
    ''' The drag threshold is ten DragSizes wide. With a 4x4 DragSize and a press at (50,50), the
    ''' box spans 30 to 69, so x=70 starts a drag. Clearing the press first makes the event fire
    ''' once per press.
    ''' </summary>
    Private Sub Chタイトル中_MouseMove(sender As Object, e As MouseEventArgs) Handles Chタイトル中.MouseMove, LVコピペ窓.MouseMove
        If MPタイトル.IsEmpty Then Exit Sub
        Dim 四角 As New Rectangle(MPタイトル.X - SystemInformation.DragSize.Width * 5,
                                      MPタイトル.Y - SystemInformation.DragSize.Height * 5,
                                      SystemInformation.DragSize.Width * 10,
                                      SystemInformation.DragSize.Height * 10)
        If 四角.Contains(e.X, e.Y) Then
            ' ドラッグ領域の範囲内である
        Else
            MPタイトル = Point.Empty
            RaiseEvent 下イベントドラッグスタート()
        End If
    End Sub
    ''' <summary>
    ''' This runs alongside the drag handler for the same list event. All items are reset to black
    ''' before the hovered item is coloured.
    ''' </summary>
    Private Sub LVコピペ窓_MouseMove(sender As Object, e As MouseEventArgs) Handles LVコピペ窓.MouseMove
        Dim LI As ListViewItem = LVコピペ窓.GetItemAt(e.X, e.Y)
        If IsNothing(LI) Then
            Exit Sub
        End If
        Dim 要素 As 要素コピペラベル = LI.Tag
        If 今ID = 要素.id Then Exit Sub
        今ID = 要素.id
        色更新マウスオーバー()
        LI.ForeColor = モジュマウス文字色
    End Sub
    ''' <summary>
    ''' Resetting 今ID makes re-entry on the same item repaint it. The pending press is also dropped.
    ''' </summary>
    Private Sub LVコピペ窓_MouseLeave(sender As Object, e As EventArgs) Handles LVコピペ窓.MouseLeave
        色更新マウスオーバー()
        今ID = -1
        MPタイトル = Point.Empty
    End Sub
End Class
