''' <summary>J01 起動：空のホームから、データファイルを作って保存し、パネルを並べる。</summary>
Public Class 起動テスト
    <Fact>
    Public Sub 初回起動でデータファイルを作りパネルを並べる()
        Dim 窓 = メイン窓()
        Assert.True(File.Exists(データファイル))
        Assert.NotNull(モジュ親父)
        Assert.Equal("東京太郎", モジュ親父.コピペグループ.ラベルリスト(0).コピペ文字列)
        Assert.Equal(モジュ親父.シリ窓グループ.窓要素リスト.Count, 窓.大Pメインパネル.Controls.OfType(Of コントラベル窓)().Count())
        Assert.True(窓.Pコピペ下.Controls.OfType(Of コンリスト窓)().Any())
        Assert.True(窓.TVメルアド.Nodes.Count > 0)
    End Sub
End Class
