''' <summary>
''' WScript.Shell の代役（Windows の COM が無い Linux/Mono 用。プログラムの本体ではない）。
''' Mono の VB ランタイムの CreateObject("WScript.Shell") は、この ProgId を持つクラスを作る。
''' CreateShortcut(パス) の Save は、リンク先などを書いた文字のファイルを書く（本物の .lnk の形ではない）。
''' 既にあるファイルの CreateShortcut は、その TargetPath を読み戻す。
''' </summary>
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell代役
    Public Function CreateShortcut(パス As String) As ショートカット代役
        Return New ショートカット代役(パス)
    End Function
End Class

''' <summary>WScript.Shell の CreateShortcut が返すショートカットの代役（1行目に TargetPath、2行目に Description）</summary>
Public Class ショートカット代役
    Public ReadOnly FullName As String
    Public TargetPath As String = ""
    Public Description As String = ""

    Sub New(パス As String)
        FullName = パス
        If IO.File.Exists(パス) Then TargetPath = IO.File.ReadAllLines(パス)(0)
    End Sub

    Public Sub Save()
        IO.File.WriteAllLines(FullName, {TargetPath, Description})
    End Sub
End Class
