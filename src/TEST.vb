''' <summary>
''' Adds the indices 0 to 49 from parallel iterations into one list under SyncLock, then shows the
''' count once every iteration has finished.
''' </summary>
Class Test
    Friend Sub やれ()
        Dim コンテナ As New List(Of String)
        Parallel.For(0, 50, Sub(i As Integer)
                                System.Threading.Thread.Sleep(100)
                                SyncLock コンテナ
                                    コンテナ.Add(i.ToString())
                                End SyncLock
                            End Sub)
        MsgBox("完了" & コンテナ.Count)
    End Sub
End Class
