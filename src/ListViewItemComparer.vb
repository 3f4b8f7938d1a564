''' <summary>
''' Sorts lvData by the text of one column: order 0 ascending, 1 descending.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    Private m_nColumn As Integer
    Private m_nOrder As Integer

    Public Sub New(ByVal column As Integer, ByVal order As Integer)
        m_nColumn = column
        m_nOrder = order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim result As Integer = String.Compare(CType(x, ListViewItem).SubItems(m_nColumn).Text, CType(y, ListViewItem).SubItems(m_nColumn).Text)
        If m_nOrder = 1 Then result = -result
        Return result
    End Function

End Class
