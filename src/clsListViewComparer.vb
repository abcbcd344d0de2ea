' Orders ListViewItem objects by the text of one subitem column. Both texts are compared as
' numbers when both are numeric, otherwise as dates when both parse as dates, otherwise as
' strings. Descending order is obtained by swapping the operands.
Option Compare Text

Public Class clsListViewComparer
    Implements IComparer
    ''' <summary>
    ''' Zero-based subitem index, where 0 is the item's own text.
    ''' </summary>
    Private m_ColumnNumber As Integer
    Private m_SortOrder As SortOrder

    Public Sub New( _
        ByVal column_number As Integer, _
        ByVal sort_order As SortOrder)
        ' Initialise les variables.
        m_ColumnNumber = column_number
        m_SortOrder = sort_order
    End Sub

    ' Compare les objets. Sensé être une méthode membre du ListViewItemComparer.
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
        Dim item_y As ListViewItem = DirectCast(y, ListViewItem)

        Dim string_x As String
        ' A row with fewer subitems than the column counts as empty text, which is neither numeric
        ' nor a date, so the pair ends up in the string comparison.
        If item_x.SubItems.Count <= m_ColumnNumber Then
            string_x = ""
        Else
            string_x = item_x.SubItems(m_ColumnNumber).Text
        End If

        Dim string_y As String
        If item_y.SubItems.Count <= m_ColumnNumber Then
            string_y = ""
        Else
            string_y = item_y.SubItems(m_ColumnNumber).Text
        End If

        ' Compare les deux éléments.
        If m_SortOrder = SortOrder.Ascending Then
            ' Both sides must qualify. For example, "10" and "9" compare as 10 > 9 and return a
            ' positive value, whereas a string comparison would put "10" first. A numeric value
            ' paired with text falls through to the string branch.
            If IsNumeric(string_x) And IsNumeric(string_y) Then
                Return CDbl(string_x).CompareTo(CDbl(string_y))
            ElseIf IsDate(string_x) And IsDate(string_y) Then
                Return DateTime.Parse(string_x).CompareTo(DateTime.Parse(string_y))
            Else
                Return String.Compare(string_x, string_y)
            End If
        Else
            ' Any order other than Ascending, None included, lands here, and every branch swaps x
            ' and y to reverse the result.
            If IsNumeric(string_x) And IsNumeric(string_y) Then
                Return CDbl(string_y).CompareTo(CDbl(string_x))
            ElseIf IsDate(string_x) And IsDate(string_y) Then
                Return DateTime.Parse(string_y).CompareTo(DateTime.Parse(string_x))
            Else
                Return String.Compare(string_y, string_x)
            End If
        End If

    End Function
End Class
