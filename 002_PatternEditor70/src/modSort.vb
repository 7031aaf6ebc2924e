''' <summary>
''' Sorts ListView rows by one column for the forms' lists. The caller sets Column and ColumnType,
''' which it can get from DetectColumnType, along with the culture, case and prefix options, and
''' then the ListView calls Compare for each pair of rows. Every result is multiplied by iOrder, so
''' InvertSortOrder flips the direction without re-sorting logic.
''' </summary>
Module modSort
    Friend Enum SortColumnType
        Text = 0
        Number = 1
        DateTime = 2
    End Enum

    ''' <summary>
    ''' Compares two ListView rows on one column, as text, number or date. Each InvertSortOrder
    ''' turns the order round, so the first click on a column sorts it ascending.
    ''' </summary>
    Friend Class ListViewItemSorterClass
        Implements IComparer

        Friend CultureInfoName As String = ""
        Friend Column As Integer
        Friend ColumnType As SortColumnType
        Friend CompareMethod As CompareMethod = CompareMethod.Binary
        Friend CompareFromLeftToDiff As Boolean
        ''' <summary>
        ''' Either +1 or -1, and multiplied into every Compare result.
        ''' </summary>
        Private iOrder As Integer = -1

        Friend Sub InvertSortOrder()
            iOrder = -iOrder
        End Sub

        Friend Function DetectColumnType(lvw As ListView, iColumn As Integer) As SortColumnType
            ' Empty cells are skipped, so a column whose cells are all empty keeps both flags true
            ' and is typed Number. Number is tested first, so a column that passes both tests is
            ' also Number.
            Dim bNumber As Boolean = True, bDate As Boolean = True
            For Each lvItem As ListViewItem In lvw.Items
                Dim sText As String = ItemText(lvItem, iColumn)
                If sText = "" Then Continue For
                bNumber = bNumber And IsNumeric(sText)
                bDate = bDate And IsDate(sText)
            Next
            If bNumber Then Return SortColumnType.Number
            If bDate Then Return SortColumnType.DateTime
            Return SortColumnType.Text
        End Function

        Private Function ItemText(lvItem As ListViewItem, iColumn As Integer) As String
            ' A row with fewer subitems than iColumn sorts as if the cell were empty.
            If iColumn < lvItem.SubItems.Count Then Return lvItem.SubItems(iColumn).Text
            Return ""
        End Function

        Friend Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim sX As String = ItemText(CType(x, ListViewItem), Column)
            Dim sY As String = ItemText(CType(y, ListViewItem), Column)
            Dim oCulture As Globalization.CultureInfo = If(CultureInfoName = "iv", Globalization.CultureInfo.InvariantCulture, New Globalization.CultureInfo(CultureInfoName))
            Select Case ColumnType
                Case SortColumnType.Number
                    ' If either cell fails the test, the pair falls through to the text
                    ' comparison. For example, "10" against "9" is greater as numbers but less as
                    ' text.
                    If IsNumeric(sX) And IsNumeric(sY) Then Return iOrder * CDbl(sX).CompareTo(CDbl(sY))
                Case SortColumnType.DateTime
                    If IsDate(sX) And IsDate(sY) Then Return iOrder * CDate(sX).CompareTo(CDate(sY))
            End Select
            ' Compared from the left only as far as the shorter text reaches.
            If CompareFromLeftToDiff Then
                ' For example, "abc" against "abcd" cuts both to "abc" and returns 0, so rows that
                ' differ only after the shorter text compare equal.
                Dim iLen As Integer = Math.Min(sX.Length, sY.Length)
                sX = sX.Substring(0, iLen) : sY = sY.Substring(0, iLen)
            End If
            ' CompareMethod.Text compares by culture while ignoring case, and Binary compares
            ' ordinally by character code.
            Return iOrder * String.Compare(sX, sY, oCulture, If(CompareMethod = CompareMethod.Text, Globalization.CompareOptions.IgnoreCase, Globalization.CompareOptions.Ordinal))
        End Function
    End Class
End Module
