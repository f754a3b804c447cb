''' <summary>A palette of コント色パネル swatches, one per (濃色, 薄色) pair; a clicked swatch's colours are passed on by 色パネルクリックされた.</summary>
Public Class C色選択パネル

    Public Event 色パネルクリックされた(濃色 As Color, 薄色 As Color)

    ''' <summary>
    ''' Each row becomes one swatch: column 0 is passed as 濃色 and column 1 as 薄色, so adding a row
    ''' adds a swatch.
    ''' </summary>
    Private ReadOnly 色一覧 As Color(,) = {
        {Color.LightSeaGreen, Color.White},
        {Color.Teal, Color.White},
        {Color.SteelBlue, Color.AliceBlue},
        {Color.RoyalBlue, Color.Lavender},
        {Color.DarkSlateBlue, Color.GhostWhite},
        {Color.MediumVioletRed, Color.LavenderBlush},
        {Color.Crimson, Color.MistyRose},
        {Color.Chocolate, Color.Linen},
        {Color.DarkOrange, Color.OldLace},
        {Color.OliveDrab, Color.Honeydew},
        {Color.SeaGreen, Color.MintCream},
        {Color.DimGray, Color.WhiteSmoke}}

    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        For i As Integer = 0 To 色一覧.GetLength(0) - 1
            Dim 色パネル As New コント色パネル(色一覧(i, 0), 色一覧(i, 1))
            AddHandler 色パネル.色パネルクリックされた, AddressOf 色パネル_クリック
            Fパネル.Controls.Add(色パネル)
        Next
    End Sub

    ''' <summary>
    ''' Re-raises any swatch's click as this panel's own event with the same colours, so listeners
    ''' subscribe once here rather than to each swatch.
    ''' </summary>
    Private Sub 色パネル_クリック(濃色 As Color, 薄色 As Color)
        RaiseEvent 色パネルクリックされた(濃色, 薄色)
    End Sub
End Class
