''' <summary>
''' 設定(.scu)、リンク(.scs)、コピペ文字列(.scc)、アドレス帳(.sca)のファイルを選ぶダイアログと、保存・読込。
''' ダイアログはキャンセルで""を返し、保存・読込は成否を返して例外を出さない。
''' </summary>
Public Class FSOクラス

    ''' <summary>
    ''' All eight dialog methods go through here. The Using block disposes the dialog, which opens
    ''' in the folder from パス_フォルダ_マイドキュ内アプリ. It returns the chosen file name, or "" when the dialog
    ''' does not end with OK.
    ''' </summary>
    Private Function ダイアログ(ByVal dlg As FileDialog, ByVal 種類名 As String, ByVal 拡張子 As String) As String
        Using dlg
            dlg.InitialDirectory = パス_フォルダ_マイドキュ内アプリ()
            ' With 種類名 "X" and an extension ".xyz", the filter becomes
            ' "X(*.xyz)|*.xyz|すべてのファイル(*.*)|*.*". FilterIndex 1 selects the extension filter
            ' first, with all files as the fallback.
            dlg.Filter = 種類名 + "(*" + 拡張子 + ")|*" + 拡張子 + "|すべてのファイル(*.*)|*.*"
            dlg.FilterIndex = 1
            ' RestoreDirectory puts the process's current directory back after the dialog closes.
            dlg.RestoreDirectory = True
            ' Overwrite confirmation is off for save dialogs, so choosing an existing file returns
            ' its name without a prompt.
            If TypeOf dlg Is SaveFileDialog Then CType(dlg, SaveFileDialog).OverwritePrompt = False
            If dlg.ShowDialog() = DialogResult.OK Then Return dlg.FileName
        End Using
        Return ""
    End Function

    Friend Function ファイル保存ダイアログからファイル名取得_リンク用() As String
        Return ダイアログ(New SaveFileDialog, "SCUTリンクファイル", 拡張子_リンク)
    End Function
    Friend Function ファイル保存ダイアログからファイル名取得_コピペ用() As String
        Return ダイアログ(New SaveFileDialog, "SCUTコピペ文字列ファイル", 拡張子_コピペ文字列)
    End Function
    Friend Function ファイル保存ダイアログからファイル名取得_アドレス用() As String
        Return ダイアログ(New SaveFileDialog, "SCUTアドレス帳ファイル", 拡張子_アドレス帳)
    End Function
    Friend Function ファイル保存ダイアログからファイル名取得_親父() As String
        Return ダイアログ(New SaveFileDialog, "SCUTパネルファイル", 拡張子_パネル)
    End Function
    Friend Function ファイル開くダイアログからファイル名取得_リンク用() As String
        Return ダイアログ(New OpenFileDialog, "SCUTリンクファイル", 拡張子_リンク)
    End Function
    Friend Function ファイル開くダイアログからファイル名取得_コピペ用() As String
        Return ダイアログ(New OpenFileDialog, "SCUTコピペ文字列ファイル", 拡張子_コピペ文字列)
    End Function
    Friend Function ファイル開くダイアログからファイル名取得_アドレス用() As String
        Return ダイアログ(New OpenFileDialog, "SCUTアドレス帳ファイル", 拡張子_アドレス帳)
    End Function
    Friend Function ファイル開くダイアログからファイル名取得_親父() As String
        Return ダイアログ(New OpenFileDialog, "SCUTパネルファイル", 拡張子_パネル)
    End Function

    ''' <summary>
    ''' Any exception from 標準.SaveToBinaryFile becomes False, so callers only ever see success or
    ''' failure. Otherwise its own return value passes through.
    ''' </summary>
    Private Function 保存(ByVal obj As Object, ByVal path As String) As Boolean
        Try
            Return 標準.SaveToBinaryFile(obj, path)
        Catch ex As Exception
            Return False
        End Try
    End Function
    Friend Function ファイル保存_親父(ByVal path As String, ByVal 親父 As 要素シリアル) As Boolean
        Return 保存(親父, path)
    End Function
    Friend Function ファイル保存_リンク(ByVal path As String, ByVal グループ As 要素グループ) As Boolean
        Return 保存(グループ, path)
    End Function
    Friend Function ファイル保存_コピペアドレス共通(ByVal path As String, ByVal グループ As コピペ要素グループクラス) As Boolean
        Return 保存(グループ, path)
    End Function

    ''' <summary>
    ''' The loaded object must cast to T, or the call returns False. 結果 is assigned only on success,
    ''' so on any failure the caller's variable keeps its previous value.
    ''' </summary>
    Private Function 読込(Of T As Class)(ByVal path As String, ByRef 結果 As T) As Boolean
        Try
            Dim o As T = TryCast(標準.LoadFromBinaryFile(path), T)
            If o Is Nothing Then Return False
            結果 = o
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Friend Function 既存ファイル開く_親父(ByVal path As String, ByRef 結果 As 要素シリアル) As Boolean
        ' T is inferred from the declared type of 結果, here 要素シリアル.
        Return 読込(path, 結果)
    End Function
    Friend Function 既存ファイル開く_リンク先(ByVal path As String, ByRef 結果 As 要素グループ) As Boolean
        Return 読込(path, 結果)
    End Function
    Friend Function 既存ファイル開く_コピペアドレス共通(ByVal path As String, ByRef 結果 As コピペ要素グループクラス) As Boolean
        Return 読込(path, 結果)
    End Function
End Class
