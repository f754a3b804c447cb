''' <summary>
''' Swatch control that keeps a dark and a light color given at construction, paints its labels with
''' them, and raises one event with both colors when the dark or light label is pressed.
''' </summary>
Public Class コント色パネル
    Friend 濃色, 薄色 As Color


    Sub New(引濃色 As Color, 引薄色 As Color)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        濃色 = 引濃色
        薄色 = 引薄色

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        L濃.BackColor = 引濃色
        ' These three labels also take the dark color, but no mouse handler is attached to them
        ' here.
        L濃左.BackColor = 引濃色
        L濃右.BackColor = 引濃色
        L濃下.BackColor = 引濃色
        L薄.BackColor = 引薄色
    End Sub

    Public Event 色パネルクリックされた(濃色 As Color, 薄色 As Color)

    Private Sub L濃_MouseDown(sender As Object, e As MouseEventArgs) Handles L濃.MouseDown
        RaiseEvent 色パネルクリックされた(濃色, 薄色)
    End Sub

    Private Sub L薄_MouseDown(sender As Object, e As MouseEventArgs) Handles L薄.MouseDown
        RaiseEvent 色パネルクリックされた(濃色, 薄色)
    End Sub

End Class
