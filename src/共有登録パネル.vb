''' <summary>
''' A form for choosing a shared settings file, then either pushing the local settings file onto it
''' or adopting it for download. The constructor fills the path box from the saved shared path and
''' the pre-conversion user name box from settings, using fallback text when either is empty. Upload
''' writes defaults, overwrites the shared file with the local one and remembers the path. Download
''' remembers the path and sets the Friend fields, which callers can read after the form closes.
''' </summary>
Public Class 共有登録パネル
    Friend 決定変換前ユーザー名 As String
    Friend 変換する As Boolean = False
    Friend 決定しました As Boolean = False

    Public Sub New()

        InitializeComponent()

        Dim 設定ファイルの場所 As String

        設定ファイルの場所 = My.Settings.共有ファイルパス
        Dim ユーザー名 As String

        ユーザー名 = My.Settings.変換前のユーザー名
        ' The fallback message is not a file path, so upload and download reject it until a real
        ' file is chosen.
        If 設定ファイルの場所 = "" Then
            T今パス.Text = "設定ファイルが見つかりませんでした"
        Else
            T今パス.Text = 設定ファイルの場所
        End If
        ' Download treats this placeholder as "no name entered".
        If ユーザー名 = "" Then
            T変換前ユーザーパス.Text = "●●●●"
        Else
            T変換前ユーザーパス.Text = ユーザー名
        End If

        T変換後ユーザーパス.Text = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'アップロード
        コマンドアップロード()

    End Sub


    Public Sub コマンドアップロード()

        Dim 保存先 As String

        保存先 = T今パス.Text
        ' The target must already exist: upload only overwrites a shared file and never creates
        ' one.
        If 標準.判定存在ファイル(保存先) = True Then
        Else
            自動的に閉じるメッセージ("設定ファイルの保存先のファイルが見つかりません" & vbCrLf & "存在する設定ファイルの保存先を指定してください", 3)
            Exit Sub

        End If

        Dim コピー元ファイル As String

        コピー元ファイル = 宣言.モジュ設定保存先パス

        Try
            設定保存_デフォルト()
            My.Computer.FileSystem.CopyFile(コピー元ファイル, 保存先, True)
            自動的に閉じるメッセージ("設定ファイルを更新しました", 2)


            System.Threading.Thread.Sleep(2000)

            My.Settings.共有ファイルパス = 保存先

            Me.Close()
        Catch ex As Exception
            自動的に閉じるメッセージ("ファイルのアップロードのときにエラーとなりました", 3)

        End Try
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        コマンドスカッとフォルダ開く()

    End Sub

    Public Sub コマンドスカッとフォルダ開く()
        自動的に閉じるメッセージ("「デフォルト保存先xxx.scu」" & vbCrLf & "が設定ファイルです" & vbCrLf & "共有先のフォルダに「コピーしてください」", 5)
        System.Diagnostics.Process.Start(宣言.パス_フォルダ_マイドキュ内アプリ)

    End Sub

    Public Sub コマンドダウンロード()

        Dim result As MsgBoxResult = MsgBox("ＳＣＵＴの設定をダウンロードして更新しますか？", MsgBoxStyle.YesNo, "確認")

        If result = MsgBoxResult.Yes Then

        Else

            Exit Sub
        End If

        Dim 共有ファイルのパス As String
        Dim 変換前ユーザー名 As String

        共有ファイルのパス = T今パス.Text
        変換前ユーザー名 = T変換前ユーザーパス.Text

        If 標準.判定存在ファイル(共有ファイルのパス) = True Then

            ' The path is saved only after its existence check passes.
            My.Settings.共有ファイルパス = 共有ファイルのパス
            決定しました = True

            ' If the box holds the placeholder or is empty, 変換する stays False and 決定変換前ユーザー名 keeps
            ' its earlier value.
            If T変換前ユーザーパス.Text = "●●●●" Then

            ElseIf T変換前ユーザーパス.Text = "" Then
            Else
                決定変換前ユーザー名 = T変換前ユーザーパス.Text
                My.Settings.変換前のユーザー名 = T変換前ユーザーパス.Text
                変換する = True
            End If

            Me.Close()

        Else

            MsgBox("設定ファイルの保存先のファイルが見つかりません" & vbCrLf & "存在する設定ファイルの保存先を指定してください")
            Exit Sub

        End If

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        'ダウンロード
        コマンドダウンロード()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        コマンド保存先を変更()
    End Sub

    Public Sub コマンド保存先を変更()

        Dim パス As String = T今パス.Text

        '「ファイルを開く」ダイアログの設定
        Dim ofd As New System.Windows.Forms.OpenFileDialog()
        ofd.InitialDirectory = 宣言.パス_フォルダ_マイドキュ内アプリ
        Dim フォルダパス As String
        ' The dialog starts in the app folder unless the box holds an existing file; for
        ' C:\share\a.scu it starts in C:\share.
        If パス = "" Then
        Else
            If 判定_ファイルは存在します(パス) = True Then
                Dim parentInfo As System.IO.DirectoryInfo =
                System.IO.Directory.GetParent(パス)
                フォルダパス = parentInfo.FullName

                ofd.InitialDirectory = フォルダパス

            End If
        End If


        ofd.Filter =
            "SCUTパネルファイル(*" + 宣言.拡張子_パネル + ")|*" + 宣言.拡張子_パネル + "|すべてのファイル(*.*)|*.*"

        ofd.FilterIndex = 1

        ofd.Title = "開く"

        '[ファイルを開く]ダイアログを表示する
        'OKボタンがクリックされたとき、選択されたファイル名を表示する
        ofd.RestoreDirectory = True

        Dim 選ばれたファイルがある As String = ""

        ' If the dialog is cancelled or the chosen file is missing, both the box and the setting
        ' stay unchanged.
        If ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            選ばれたファイルがある = ofd.FileName

            'ファイルが存在しない場合は終了
            If 判定_ファイルは存在します(選ばれたファイルがある) = True Then

                My.Settings.共有ファイルパス = 選ばれたファイルがある
                T今パス.Text = 選ばれたファイルがある

            Else

            End If

        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closing here leaves 決定しました False, so a caller sees no decision.
        Me.Close()

    End Sub
End Class
