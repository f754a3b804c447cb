''' <summary>
''' Windowsのシステム全体のホットキー（RegisterHotKey）を1つ登録する。
''' 登録できないとき（他で使用中、user32の無い環境）は、登録されなかったものとして例外を出さない。
''' </summary>
Public Class HotKey
    Private Declare Function RegisterHotKey Lib "user32" (ByVal hWnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Boolean
    Private Declare Function UnregisterHotKey Lib "user32" (ByVal hWnd As IntPtr, ByVal id As Integer) As Boolean

    Private ReadOnly 窓 As IntPtr
    Private ReadOnly 番号 As Integer
    Private 登録済 As Boolean

    ''' <summary>WM_HOTKEY がこのキーで届くときの LParam（下位ワード：修飾キー、上位ワード：仮想キー）</summary>
    Public ReadOnly Property LParam As IntPtr

    Sub New(ByVal hWnd As IntPtr, ByVal id As Integer, ByVal key As Keys)
        窓 = hWnd
        番号 = id
        Dim 修飾 As Integer = 0
        ' Keys flags are mapped to the RegisterHotKey modifier bits Alt 1, Control 2 and Shift 4.
        ' For example, Ctrl+Shift+F1 gives 修飾 6, and vk is taken from the KeyCode mask.
        If (key And Keys.Alt) = Keys.Alt Then 修飾 = 修飾 Or &H1
        If (key And Keys.Control) = Keys.Control Then 修飾 = 修飾 Or &H2
        If (key And Keys.Shift) = Keys.Shift Then 修飾 = 修飾 Or &H4
        Dim vk As Integer = CInt(key And Keys.KeyCode)
        ' LParam is built in the layout WM_HOTKEY delivers, so WndProc can match a message by
        ' plain equality.
        LParam = New IntPtr((vk << 16) Or 修飾)
        Try
            登録済 = RegisterHotKey(hWnd, id, 修飾, vk)
        Catch ex As Exception
            登録済 = False
        End Try
    End Sub

    Sub Unregister()
        ' This does nothing unless registration succeeded, and it clears the flag afterwards, so a
        ' second call is harmless.
        If Not 登録済 Then Return
        Try
            UnregisterHotKey(窓, 番号)
        Catch ex As Exception
        End Try
        登録済 = False
    End Sub
End Class
