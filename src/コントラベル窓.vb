''' <summary>
''' A WinForms control that lists the links of a parent 要素窓 as list-view items, colours itself from
''' the parent's two colours, and turns mouse and drag-drop activity into events for its host.
''' 画面リフレッシュ sets the title, rebuilds the items through ショートカットパネル内リフレッシュ and then picks the view
''' mode in 画面リサイズ. Each item's Tag holds its 要素リンク, and every mouse and drop handler reads that
''' link back from the Tag. Item drags and title drags use the shared variables モジュドラッグ中のアイテムid and
''' モジュドラッグされたアイテムid, which are not fields of this class. The drag source records its id when a drag
''' starts. The drop target then works out a destination id, raises イベントLBドラッグドロップ and resets both
''' variables to -1.
''' </summary>
Public Class コントラベル窓
    ''' <summary>
    ''' 窓要素
    ''' </summary>
    Friend 参照親窓 As 要素窓

    ''' <summary>
    ''' 参照親窓 must be set before 色更新 runs, because 色更新 reads both colours from it. The list starts in
    ''' single-selection List view, and 画面リサイズ may change that later.
    ''' </summary>
    Sub New(ByVal 引窓 As 要素窓)
        'デザイナのメソッド呼び出しが必要です。
        InitializeComponent()
        LVラベル窓.FullRowSelect = True
        LVラベル窓.GridLines = False
        LVラベル窓.View = View.List
        LVラベル窓.MultiSelect = False
        Me.DoubleBuffered = True
        EnableDoubleBuffering(Me.LVラベル窓)
        参照親窓 = 引窓
        色更新()
    End Sub

    ''' <summary>
    ''' The frame and title get the dark colour and the body gets the light one. Each item's
    ''' background comes from its own 要素リンク, so every item's Tag must hold one. The final call
    ''' resets the text colours.
    ''' </summary>
    Public Sub 色更新()
        Dim うすい色 As Color
        Dim こい色 As Color

        うすい色 = 参照親窓.うす()
        こい色 = 参照親窓.こい()
        Chタイトル中.BackColor = こい色
        Chタイトル右.BackColor = こい色
        L余白下.BackColor = こい色
        L余白左.BackColor = こい色
        L余白右.BackColor = こい色
        Me.BackColor = うすい色
        L説明.BackColor = うすい色
        LVラベル窓.BackColor = うすい色
        L説明.ForeColor = こい色
        Dim item As ListViewItem

        For Each item In LVラベル窓.Items
            Dim 要素リンク As 要素リンク = item.Tag
            item.BackColor = 要素リンク.うす
        Next
        色更新マウスオーバー()
    End Sub
    ''' <summary>
    ''' マウスオーバー時色更新。色更新の1サブセット
    ''' </summary>
    Public Sub 色更新マウスオーバー()

        ' Sets every item's text back to black, which clears the hover highlight applied in the
        ' mouse-move handler.
        For Each item As ListViewItem In LVラベル窓.Items
            Dim 要素リンク As 要素リンク = item.Tag
            item.ForeColor = Color.Black
        Next
    End Sub

    Friend Sub 画面リフレッシュ()

        Dim リンク数 As Integer = 参照親窓.要素リンクリスト.Count
        ' The drop hint is set only when there are links; with zero links the label keeps its
        ' current height and text.
        If リンク数 > 0 Then
            L説明.Height = ドロップパネル高
            L説明.Text = "ここにドロップ"
        End If

        Chタイトル中.Text = 参照親窓.タイトル
        ' An empty parent title falls back to タイトル初期値.
        If Chタイトル中.Text = "" Then
            Chタイトル中.Text = タイトル初期値
        End If
        Chタイトル中.Font = 参照親窓.採用フォントタイトル
        Pタイトル高.Height = 参照親窓.ノンシリタイトル高



        ショートカットパネル内リフレッシュ()
        画面リサイズ()
    End Sub
    ''' <summary>
    ''' 窓内部コマンドリストのリフレッシュ
    ''' </summary>
    Public Sub ショートカットパネル内リフレッシュ()
        Dim リンク数 As Integer = 参照親窓.要素リンクリスト.Count

        L余白下.Height = モジュ親父.枠太
        L余白左.Width = モジュ親父.枠太
        L余白右.Width = モジュ親父.枠太

        ' The items and the image list are cleared together so that image n is added in iteration
        ' n and matches lvi.ImageIndex = 連番.
        LVラベル窓.Items.Clear()
        ILリスト小.Images.Clear()
        For 連番 = 0 To リンク数 - 1
            Dim 要素リンク As 要素リンク = 参照親窓.要素リンクリスト.Item(連番)
            Dim lvi As ListViewItem = New ListViewItem

            lvi.Text = 要素リンク.表示あだ名

            ' A link without an icon still adds a placeholder image, which keeps the indexes of
            ' later items aligned.
            If IsNothing(要素リンク.アイコン) Then
                ILリスト小.Images.Add(My.Resources._002Help)
            Else
                ILリスト小.Images.Add(要素リンク.アイコン)
            End If

            lvi.ImageIndex = 連番
            lvi.Tag = 要素リンク

            ' For a hotkey "Ctrl+A", the tooltip reads hotkey, name, a blank line, then path.
            ' Without a hotkey, the first line is left out.
            If 要素リンク.ホットキー文字列 <> "" Then
                lvi.ToolTipText = 要素リンク.ホットキー文字列 & vbCrLf & 要素リンク.表示あだ名 & vbCrLf & vbCrLf & 要素リンク.リンク先パス
            Else
                lvi.ToolTipText = 要素リンク.表示あだ名 & vbCrLf & vbCrLf & 要素リンク.リンク先パス
            End If

            LVラベル窓.Items.Add(lvi)

        Next
        色更新()

    End Sub

    Friend Sub 画面リサイズ()
        ' Styles 2 and 3 give a Tile view with that many columns; every other style uses List.
        ' Tile width is ((Width − cols·2) − 20) / cols. For example, a width of 300 with style 3
        ' gives 274/3 ≈ 91.3, and assigning it to an Integer makes it 91. Style 2 with the same
        ' width gives 138. The tile height is always 24.
        Select Case 参照親窓.アイコンスタイル
            Case 2, 3
                LVラベル窓.View = View.SmallIcon

                Select Case 参照親窓.アイコンスタイル
                    Case 2
                        Dim 横列 As Integer = 2
                        Dim 間隔 As Integer = 横列
                        Dim 横 As Integer
                        横 = ((LVラベル窓.Width - 間隔 * 2) - 20) / 横列
                        LVラベル窓.TileSize = New Size(横, 24)
                    Case 3
                        Dim 横列 As Integer = 3
                        Dim 間隔 As Integer = 横列
                        Dim 横 As Integer
                        横 = ((LVラベル窓.Width - 間隔 * 2) - 20) / 横列
                        LVラベル窓.TileSize = New Size(横, 24)
                End Select

                Select Case 参照親窓.アイコンスタイル
                    Case 2
                        LVラベル窓.View = View.Tile
                    Case 3
                        LVラベル窓.View = View.Tile
                    Case Else
                        LVラベル窓.View = View.List
                End Select
            Case Else
                LVラベル窓.View = View.List
        End Select
        LVラベル窓.Invalidate()
    End Sub

    Public Event ラベル要素クリックしましたイベント(ByVal 仮ラベル As 要素リンク)
    Public Event ラベル要素右クリックしましたイベント(ByVal 仮ラベル As 要素リンク)
    Public Event LV空白クリックしましたイベント(仮グループ As 要素窓)
    Public Event LV空白右クリックしましたイベント(仮グループ As 要素窓)

    Public Event イベントコントラベル窓内クリック()
    Public Event リンククリックされた(ID As Integer)
    ''' <summary>
    ''' Holds the id of the item last highlighted under the pointer, or -1 for none. Hover
    ''' recolouring runs only when the pointer reaches a different item.
    ''' </summary>
    Dim 今ID As Long = -1
    ''' <summary>
    ''' ラベルイベント受け取り
    ''' </summary>
    ''' <param name="ID">ラベルID</param>
    Private Sub リンククリックイベント受け取り(ID As Integer)

        RaiseEvent リンククリックされた(ID)
    End Sub

    Private Sub L説明_Click(sender As Object, e As EventArgs) Handles L説明.Click
        RaiseEvent イベントコントラベル窓内クリック()
    End Sub

    Private Sub Chタイトル右_MouseDown(sender As Object, e As MouseEventArgs) Handles Chタイトル右.MouseDown
        RaiseEvent LV空白右クリックしましたイベント(Me.参照親窓)
    End Sub

    Private Sub LVラベル窓_MouseUp(sender As Object, e As MouseEventArgs) Handles LVラベル窓.MouseUp
        Console.WriteLine("まうすあっぷ")
        ' A mouse-up with nothing selected counts as a click on empty space. It is reported to the
        ' host as right-click or other-button with the parent window.
        If LVラベル窓.SelectedItems.Count = 0 Then

            If e.Button <> Windows.Forms.MouseButtons.Right Then
                RaiseEvent LV空白クリックしましたイベント(参照親窓)
            Else
                RaiseEvent LV空白右クリックしましたイベント(参照親窓)
            End If
        End If
    End Sub

    Private Sub LVコピペ窓_MouseMove(sender As Object, e As MouseEventArgs) Handles LVラベル窓.MouseMove
        Dim Item As ListViewItem = LVラベル窓.GetItemAt(e.X, e.Y)
        If Not IsNothing(Item) Then
            Dim 要素リンク As 要素リンク = Item.Tag
            ' Resets every item to black, then colours only the item now under the pointer.
            If 今ID <> 要素リンク.id Then
                今ID = 要素リンク.id
                色更新マウスオーバー()
                Item.ForeColor = モジュマウス文字色
            End If

        End If
    End Sub

    Private Sub LVコピペ窓_MouseLeave(sender As Object, e As EventArgs) Handles LVラベル窓.MouseLeave
        ' Clearing 今ID means the next entry into the list re-highlights even the same item.
        LVラベル窓.SelectedItems.Clear()
        色更新マウスオーバー()
        今ID = -1
    End Sub

    Private Sub L説明_Disposed(sender As Object, e As EventArgs) Handles L説明.Disposed
    End Sub

    Public Event イベントファイルドロップ(fileName As String(), 先ID As Integer)

    Public Event イベントLBドラッグドロップ(ByVal 元ID As Integer, ByVal 先ID As Integer)

    Public Event イベントタイトルマウスアップ(元ID As Integer)

    ''' <summary>
    ''' Hold the left-button press position while a drag may still start; Point.Empty means no
    ''' pending press.
    ''' </summary>
    Private MPタイトル As Point = Point.Empty
    Private MPラベル窓 As Point = Point.Empty

    Private Sub Chタイトル中_MouseUp(sender As Object, e As MouseEventArgs) Handles Chタイトル中.MouseUp
        ' Raises only while a left press is still recorded; starting a drag clears the recorded
        ' press.
        If Not MPタイトル.IsEmpty Then
            RaiseEvent イベントタイトルマウスアップ(参照親窓.id)
        End If
        MPタイトル = Point.Empty


    End Sub

    Private Sub Chタイトル中_MouseDown(sender As Object, e As MouseEventArgs) Handles Chタイトル中.MouseDown

        モジュドラッグ中のアイテムid = -1
        モジュドラッグされたアイテムid = -1
        ' Any other button clears the press point, so only left-button presses can start a drag.
        If e.Button = MouseButtons.Left Then
            Dim t As CheckBox = sender

            MPタイトル = New Point(e.X, e.Y)

        Else
            MPタイトル = Point.Empty

        End If

    End Sub

    Private Sub ラベル窓_MouseDown(sender As Object, e As MouseEventArgs) Handles LVラベル窓.MouseDown
        Console.WriteLine("まうすだうん")
        モジュドラッグ中のアイテムid = -1
        モジュドラッグされたアイテムid = -1


        If e.Button = MouseButtons.Left Then
            Dim t As ListView = sender

            MPラベル窓 = New Point(e.X, e.Y)
        Else
            MPラベル窓 = Point.Empty

        End If
    End Sub

    Private Sub LVラベル窓_MouseMove(sender As Object, e As MouseEventArgs) Handles LVラベル窓.MouseMove

        ' A drag starts only once the pointer leaves a DragSize rectangle centred on the press
        ' point. For example, with a 4×4 DragSize and a press at (50,20), the rectangle spans x
        ' 48–51, so moving to (52,20) starts the drag.
        If Not MPラベル窓.IsEmpty Then
            Dim 窓移動開始エリア As System.Drawing.Rectangle = New Rectangle _
                (CInt(MPラベル窓.X - (SystemInformation.DragSize.Width / 2)), CInt(MPラベル窓.Y - (SystemInformation.DragSize.Height / 2)) _
                , SystemInformation.DragSize.Width, SystemInformation.DragSize.Height)

            If Not 窓移動開始エリア.Contains(e.X, e.Y) Then
                ' Only a move over an item starts a drag. The item's id becomes the source, and
                ' the fixed string payload is what the drop handler looks for.
                Dim Item As ListViewItem = LVラベル窓.GetItemAt(e.X, e.Y)
                If Not IsNothing(Item) Then
                    Dim 要素リンク As 要素リンク = Item.Tag
                    モジュドラッグ中のアイテムid = 要素リンク.id
                    Dim t As ListView = sender
                    Dim ret As DragDropEffects = t.DoDragDrop("窓窓ドラッグドロップ", DragDropEffects.All)
                End If
                ' Cleared even when no item was under the pointer, so a further drag needs a new
                ' press.
                MPラベル窓 = Point.Empty

                Exit Sub
            End If
        End If
    End Sub

    Private Sub Chタイトル中_MouseMove(sender As Object, e As MouseEventArgs) Handles Chタイトル中.MouseMove

        If Not MPタイトル.IsEmpty Then
            Dim 窓移動開始エリア As System.Drawing.Rectangle = New Rectangle _
                (CInt(MPタイトル.X - (SystemInformation.DragSize.Width / 2)), CInt(MPタイトル.Y - (SystemInformation.DragSize.Height / 2)) _
                , SystemInformation.DragSize.Width, SystemInformation.DragSize.Height)

            ' Dragging the title uses the parent window's id as the source.
            If Not 窓移動開始エリア.Contains(e.X, e.Y) Then
                モジュドラッグ中のアイテムid = 参照親窓.id
                Dim t As CheckBox = sender
                Dim ret As DragDropEffects = t.DoDragDrop("窓窓ドラッグドロップ", DragDropEffects.All)
                MPタイトル = Point.Empty
                Exit Sub
            End If
        End If
    End Sub

    Public Sub レイズコマンドドラッグドロップされた(ByVal 引id As Integer)
        ' Does nothing unless a drag source is recorded. It raises the source and destination ids,
        ' then resets the shared state.
        If モジュドラッグ中のアイテムid > -1 Then

            モジュドラッグされたアイテムid = 引id
            RaiseEvent イベントLBドラッグドロップ(モジュドラッグ中のアイテムid, モジュドラッグされたアイテムid)
            MPタイトル = Point.Empty
            モジュドラッグ中のアイテムid = -1
            モジュドラッグされたアイテムid = -1
        End If
    End Sub

    Private Sub L説明_DragDrop(sender As Object, e As DragEventArgs) Handles LVラベル窓.DragDrop, Chタイトル中.DragDrop, L説明.DragDrop
        ' Dropped files are passed on with the parent id as the target.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim sArr() As String = DirectCast(e.Data.GetData(DataFormats.FileDrop, False), String())


            RaiseEvent イベントファイルドロップ(sArr, Me.参照親窓.id)

        ElseIf e.Data.GetDataPresent(GetType(String)) Then
            Dim 文字列取得 As String = CType(e.Data.GetData(GetType(String)), String)
            If 文字列取得 = "窓窓ドラッグドロップ" Then
                ' On the list, the drop's screen coordinates are converted to client coordinates
                ' to find the target item. Empty space, or any other control, targets the parent
                ' window.
                If sender.NAME = "LVラベル窓" Then
                    Dim 相対クライアント座標 As Point = LVラベル窓.PointToClient(New Point(e.X, e.Y))
                    Dim Item As ListViewItem = LVラベル窓.GetItemAt(相対クライアント座標.X, 相対クライアント座標.Y)
                    If Not IsNothing(Item) Then
                        Dim 要素リンク As 要素リンク = Item.Tag
                        レイズコマンドドラッグドロップされた(要素リンク.id)
                    Else
                        レイズコマンドドラッグドロップされた(参照親窓.id)
                    End If
                Else
                    レイズコマンドドラッグドロップされた(参照親窓.id)

                End If

            End If

        Else
            e.Effect = DragDropEffects.None

        End If
        ' Every drop clears the drag state and redraws, whatever the data was.
        MPタイトル = Point.Empty

        モジュドラッグ中のアイテムid = -1
        モジュドラッグされたアイテムid = -1

        画面リフレッシュ()

    End Sub

    Private Sub L説明_DragOver(sender As Object, e As DragEventArgs) Handles Chタイトル中.DragOver, L説明.DragOver
        ' The title and the hint label accept files as Copy. They accept text as Move only while a
        ' drag source is recorded, and they highlight the title while it hovers.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy

        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            If モジュドラッグ中のアイテムid > -1 Then
                e.Effect = DragDropEffects.Move
                コマンドタイトル着色()
            End If

        Else

        End If
    End Sub

    Private Sub LVラベル窓_DragOver(sender As Object, e As DragEventArgs) Handles LVラベル窓.DragOver
        ' The list accepts every drag: files are copied (only their paths are kept), the rest is
        ' moved. DragDrop then decides by data type.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    ''' <summary>
    ''' Lets other code finish an internal drop onto this window with a given destination id.
    ''' </summary>
    Friend Sub 窓内のラベルで窓がドラッグドロップされた(id As Integer)
        レイズコマンドドラッグドロップされた(id)
    End Sub

    Friend Sub 窓内のラベルで窓がドラッグリーブされた(id As Integer)
        色更新()
    End Sub

    Public Sub コマンドタイトル着色()

        ' The highlight uses the title checkbox's flat mouse-over colour; 色更新 restores the normal
        ' colour.
        Chタイトル中.BackColor = Chタイトル中.FlatAppearance.MouseOverBackColor
    End Sub

    Private Sub P中身_DragLeave(sender As Object, e As EventArgs) Handles Chタイトル中.DragLeave, L説明.DragLeave
        色更新()

    End Sub

    Friend Sub 窓内のラベルで窓がドラッグオーバーされた(id As Integer)

        コマンドタイトル着色()

    End Sub
    Sub コマンド幅変更()
        ' Width follows the panel split, so the left border and the menu entry only show this
        ' message.
        MsgBox("幅は変更できません。パネルの分割数で自動調整されます" + vbCrLf)
    End Sub

    Private Sub L余白左_MouseDown(sender As Object, e As MouseEventArgs) Handles L余白左.MouseDown
        コマンド幅変更()
    End Sub

    Private Sub 表示幅の変更ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        コマンド幅変更()
    End Sub

    Private Sub ショートカットの高さToolStripMenuItem_Click(sender As Object, e As EventArgs)
        コマンド行の基本高さ()
    End Sub

    Sub コマンド行の基本高さ()
        ' Height changes are refused in the same way as width changes.
        MsgBox("高さの変更はできません。パネルの分割数で自動調整されます")
    End Sub
    Sub コマンド窓高さ変更()
        MsgBox("高さの変更はできません。パネルの分割数で自動調整されます")
    End Sub
    Private Sub L余白下_MouseDown(sender As Object, e As MouseEventArgs) Handles L余白下.MouseDown
        コマンド窓高さ変更()
    End Sub

    Private Sub LVラベル窓_MouseClick(sender As Object, e As MouseEventArgs) Handles LVラベル窓.MouseClick
        ' Acts only when an item is selected and an item lies under the click. It raises the
        ' right-click event for the right button and the normal click event for any other button,
        ' each with the item's 要素リンク.
        If LVラベル窓.SelectedItems.Count <> 0 Then
            Dim C座標 As Point = LVラベル窓.PointToClient(New Point(e.X, e.Y))
            Dim item As ListViewItem = LVラベル窓.GetItemAt(e.X, e.Y)
            If Not IsNothing(item) Then
                Dim 要素リンク As 要素リンク = item.Tag

                If e.Button <> Windows.Forms.MouseButtons.Right Then
                    RaiseEvent ラベル要素クリックしましたイベント(要素リンク)
                Else
                    RaiseEvent ラベル要素右クリックしましたイベント(要素リンク)
                End If
            End If
        Else
        End If
    End Sub

    Private Sub LVラベル窓_Click(sender As Object, e As EventArgs) Handles LVラベル窓.Click
        Console.WriteLine("くりっく")
    End Sub
End Class
