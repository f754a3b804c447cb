' Makes a deep copy of any value by serializing it with BinaryFormatter into a MemoryStream and
' reading it back, so the result shares no object references with the source; every type in the
' graph must be serializable or Serialize throws.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Friend Module 拡張
    ''' <summary>deep copy創始</summary>
    ''' <typeparam name="T">任意</typeparam>
    ''' <param name="target">なんでも</param>
    ''' <returns>典型的に、コピー</returns>
    ''' <remarks>typeof(Obj).IsSerializable</remarks>
    <System.Runtime.CompilerServices.Extension()>
    Friend Function 深コピ(Of T)(ByVal target As T) As T
        '格納クローン
        Dim fmt As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter =
            New BinaryFormatter()
        Dim ms As MemoryStream = New MemoryStream()
        Try
            '出荷？
            fmt.Serialize(ms, target)
            ' Rewinds the stream so Deserialize reads from the start of what Serialize just wrote.
            ms.Position = 0
            '返送？
            深コピ = fmt.Deserialize(ms)
        Finally
            ms.Close()
        End Try

    End Function
    Friend Function DeepClone(Of T)(ByVal src As T) As T
        Using ms As New MemoryStream
            Dim binFormatter = New BinaryFormatter()
            binFormatter.Serialize(ms, src)
            ms.Seek(0, SeekOrigin.Begin)
            Return binFormatter.Deserialize(ms)
        End Using
    End Function

End Module
