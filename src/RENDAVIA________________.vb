Imports System.Windows.Forms

''' <summary>
''' All layout and text come from InitializeComponent; this part adds no behaviour.
''' </summary>
Friend Class タスクトレイに入りますフォーム２

End Class
