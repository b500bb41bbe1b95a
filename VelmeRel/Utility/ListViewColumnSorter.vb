Namespace VelmeRel.Utility

    ''' <summary>
    ''' Sorts ListView rows by the text of one column: as numbers when both texts are numbers,
    ''' otherwise as text, ignoring case.
    ''' </summary>
    Public Class ListViewColumnSorter
        Implements IComparer

        Private ReadOnly mColumn As Integer
        Private ReadOnly mOrder As SortOrder

        Public Sub New(ByVal Column As Integer, ByVal Order As SortOrder)
            mColumn = Column
            mOrder = Order
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If mOrder = SortOrder.None Then Return 0
            Dim a As String = CellText(CType(x, ListViewItem))
            Dim b As String = CellText(CType(y, ListViewItem))
            Dim na, nb As Double
            Dim result As Integer
            If Double.TryParse(a, na) AndAlso Double.TryParse(b, nb) Then
                result = na.CompareTo(nb)
            Else
                result = String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
            End If
            Return If(mOrder = SortOrder.Descending, -result, result)
        End Function

        Private Function CellText(ByVal Item As ListViewItem) As String
            If mColumn < Item.SubItems.Count Then Return Item.SubItems(mColumn).Text
            Return String.Empty
        End Function
    End Class

End Namespace
