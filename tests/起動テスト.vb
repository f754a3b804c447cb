''' <summary>J01 起動：空のホームから、データファイルを作って保存し、パネルを並べる。</summary>
Public Class 起動テスト
    <Fact>
    Public Sub 初回起動でデータファイルを作りパネルを並べる()
        Dim 窓 = メイン窓()
        Assert.True(File.Exists(データファイル))
        Assert.NotNull(モジュ親父)
        ' The first copy-paste entry must be the built-in sample that the first run creates.
        Assert.Equal("東京太郎", モジュ親父.コピペグループ.ラベルリスト(0).コピペ文字列)
        Assert.Equal(モジュ親父.シリ窓グループ.窓要素リスト.Count, 窓.大Pメインパネル.Controls.OfType(Of コントラベル窓)().Count())
        Assert.True(窓.Pコピペ下.Controls.OfType(Of コンリスト窓)().Any())
        Assert.True(窓.TVメルアド.Nodes.Count > 0)
    End Sub

    <Fact>
    Public Sub 次の起動はデータファイルを読み壊れたファイルは脇へ移して作り直す()
        モデルを保って(
            Sub()
                モジュ親父.コピペグループ.ラベルリスト(0).コピペ文字列 = "前回の保存"
                設定保存_デフォルト()
                ' A new SCATMAIN loads the data file again into モジュ親父.
                Using 次の窓 As New SCATMAIN()
                    Assert.Equal("前回の保存", モジュ親父.コピペグループ.ラベルリスト(0).コピペ文字列)
                End Using

                ' Unreadable content makes the next load start with an empty list.
                File.WriteAllText(データファイル, "壊れた")
                Using 次の窓 As New SCATMAIN()
                    Assert.Empty(モジュ親父.コピペグループ.ラベルリスト)
                End Using
                ' The broken file is moved aside under its old name with a 12-character prefix,
                ' and a new data file that loads cleanly is written.
                Dim 脇 = Directory.GetFiles(アプリフォルダ, "????????????デフォルト保存先135.scu").Single()
                Assert.Equal("壊れた", File.ReadAllText(脇))
                File.Delete(脇)
                Assert.IsType(Of 要素シリアル)(標準.LoadFromBinaryFile(データファイル))
            End Sub)
    End Sub

    <Fact>
    Public Sub 秒数付きの通知パネルも待たずにクリックで閉じる()
        Using 通知 As New 通知パネル("初回の案内", 3)
            Dim 時計 = Stopwatch.StartNew()
            答えて実行(Sub() 通知.ShowDialog(), Sub(f) 呼ぶ(f, "Label2_Click", f, EventArgs.Empty))
            Assert.InRange(時計.ElapsedMilliseconds, 0, 2000)
        End Using
    End Sub
End Class
