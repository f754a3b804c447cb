' Sorts ListView items by the text in one sub-item column, in descending order.
Imports System.Collections
Imports System.Windows.Forms

Public Class ListViewItemComparer
    Implements IComparer
    ''' <summary>
    ''' Column index fixed at construction; every compared item needs that many sub-items, otherwise
    ''' the SubItems lookup throws.
    ''' </summary>
    Private _column As Integer

    Public Sub New(col As Integer)
        _column = col
    End Sub

    Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
        Dim itemX As ListViewItem = CType(x, ListViewItem)
        Dim itemy As ListViewItem = CType(y, ListViewItem)
        ' The operands are swapped, so the order is descending: when x is "apple" and y is
        ' "banana", the result is positive, which places "apple" after "banana".
        Return String.Compare(itemy.SubItems(_column).Text, itemX.SubItems(_column).Text)
    End Function
End Class
