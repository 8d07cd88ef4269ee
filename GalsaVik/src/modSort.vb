''' <summary>
''' Provides two column sorters for ListView rows. Each reads the Text of one SubItems entry from
''' both ListViewItems and returns a signed result, which is negated for descending order.
''' ListViewItemComparer tries dates first unless NoDates is set, while
''' ListViewItemComparerWithoutDates always compares as text. Both expect x and y to be ListViewItem
''' objects and col to be a valid subitem index.
''' </summary>
Module modSort


    Public Class ListViewItemComparer
        Implements IComparer

        Private col As Integer
        Private order As SortOrder
        ''' <summary>
        ''' Set this after construction to make the comparer compare text only; while it is False,
        ''' dates are tried first.
        ''' </summary>
        Public NoDates As Boolean = False

        ''' <summary>
        ''' SubItems(0) is the item's own text, so the default sorts by the first column in
        ''' ascending order.
        ''' </summary>
        Public Sub New()
            col = 0
            order = SortOrder.Ascending
        End Sub

        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            col = column
            Me.order = order
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' Nothing assigned to an Integer gives 0. If the guarded comparison below throws, the
            ' result stays 0 and the pair is treated as equal.
            Dim returnVal As Integer = Nothing

            If NoDates = True Then
                'this is for columns that want to sort with dates, but allow this column to be sorted as strings instead
                Try
                    ' This String.Compare overload uses the current culture and is case-sensitive.
                    returnVal = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, _
                    CType(y, ListViewItem).SubItems(col).Text)
                Catch ex As Exception
                End Try

                ' Example: "Ca" against "Mg" gives a negative value. Descending multiplies it by
                ' -1, so "Mg" is placed first.
                If order = SortOrder.Descending Then
                    returnVal *= -1
                End If
                Return returnVal
            Else
                Dim date1 As Date
                Dim date2 As Date
                ' Date.TryParse follows the current culture. Dates sort before text, and a pair
                ' where neither parses is compared as text.
                Dim isDate1 As Boolean = Date.TryParse(CType(x, ListViewItem).SubItems(col).Text, date1)
                Dim isDate2 As Boolean = Date.TryParse(CType(y, ListViewItem).SubItems(col).Text, date2)
                If isDate1 AndAlso isDate2 Then
                    returnVal = Date.Compare(date1, date2)
                ElseIf isDate1 Then
                    ' In Descending order the sign flip turns this -1 into 1, so in a mixed column
                    ' the text cells come ahead of the dates.
                    returnVal = -1
                ElseIf isDate2 Then
                    returnVal = 1
                Else
                    returnVal = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, _
                    CType(y, ListViewItem).SubItems(col).Text)
                End If

                If order = SortOrder.Descending Then
                    returnVal *= -1
                End If
                Return returnVal
            End If

        End Function
    End Class
    ''' <summary>
    ''' Uses the same text comparison as the NoDates path, but without a Try. A failed cast or a bad
    ''' column index throws to the caller.
    ''' </summary>
    Public Class ListViewItemComparerWithoutDates
        Implements IComparer

        Private col As Integer
        Private order As SortOrder

        Public Sub New()
            col = 0
            order = SortOrder.Ascending
        End Sub

        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            col = column
            Me.order = order
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim returnVal As Integer = -1
            returnVal = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, _
            CType(y, ListViewItem).SubItems(col).Text)

            If order = SortOrder.Descending Then
                returnVal *= -1
            End If

            Return returnVal
        End Function
    End Class

End Module
