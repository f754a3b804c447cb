''' <summary>
''' Serializable data record for one paste string: its text, nickname, font, colors and 高倍 value.
''' </summary>
<Serializable()>
Public Class コピペ文字列クラス
    Friend あだ名 As String = ""
    Friend 文字列 As String = ""
    Friend フォント As Font = Nothing
    Friend 背景色 As System.Drawing.Color
    Friend 文字色 As System.Drawing.Color
    Friend 高倍 As Double = 1
End Class
