' Orders ListView rows by the text of one column during a sort. The column index and direction are
' fixed at construction. The NumericFields and DateFields flags, indexed by column, choose whether
' that column is compared as numbers, as dates or as plain strings. Compare reads each row's cell,
' reverses its operands for descending order, and calls GetValue when a numeric cell doesn't parse
' directly.
Imports System.Collections
Class ListViewComparer
    Implements IComparer
    ''' <summary>
    ''' Zero-based index into SubItems, where index 0 is the item's own text.
    ''' </summary>
    Private m_ColumnNumber As Integer
    Private m_SortOrder As SortOrder
    ''' <summary>
    ''' Per-column flags the caller sets before sorting; Compare grows a missing or short array with
    ''' new entries False, so unflagged columns sort as strings.
    ''' </summary>
    Public NumericFields() As Boolean
    Public DateFields() As Boolean

    Public Sub New(ByVal column_number As Integer, _
        ByVal sort_order As SortOrder)
        m_ColumnNumber = column_number
        m_SortOrder = sort_order
    End Sub

    ' Compare the items in the appropriate column
    ' for objects x and y.
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
        Dim item_y As ListViewItem = DirectCast(y, ListViewItem)

        Dim string_x As String
        ' A row with fewer subitems than the column index reads as empty text instead of throwing.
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

        ' ReDim to m_ColumnNumber gives m_ColumnNumber+1 entries, all False, so the lookup below
        ' stays in range.
        If DateFields Is Nothing Then ReDim DateFields(m_ColumnNumber)
        If NumericFields Is Nothing Then ReDim NumericFields(m_ColumnNumber)
        ' Preserve keeps flags already set for lower columns while extending the array to reach
        ' the current one.
        If UBound(NumericFields) < m_ColumnNumber Then
            ReDim Preserve NumericFields(m_ColumnNumber)
            NumericFields(m_ColumnNumber) = False
        End If

        If UBound(DateFields) < m_ColumnNumber Then
            ReDim Preserve DateFields(m_ColumnNumber)
            DateFields(m_ColumnNumber) = False
        End If

        ' Compare as numbers.
        If NumericFields(m_ColumnNumber) Then
            ' A cell that doesn't parse as a number, such as an empty one from a missing subitem or
            ' a formatted one, compares by the digits GetValue keeps.
            Dim number_x, number_y As Double
            If Not Double.TryParse(string_x, number_x) Then number_x = GetValue(string_x)
            If Not Double.TryParse(string_y, number_y) Then number_y = GetValue(string_y)
            ' Descending order comes from swapping the operands rather than negating the result.
            If m_SortOrder = SortOrder.Ascending Then
                Return number_x.CompareTo(number_y)
            Else
                Return number_y.CompareTo(number_x)
            End If
        ElseIf (DateFields(m_ColumnNumber)) Then
            ' If rewriting or Date.Parse fails, the Catch compares the text as rewritten so far as
            ' plain strings.
            Try
                ' Uppercasing lets the four-character prefixes below match whatever the cell's
                ' case.
                string_x = string_x.ToUpper
                If string_x.Length > 5 Then
                    ' Yesterday, today and tomorrow are replaced by the matching short date from
                    ' Now, with the rest of the cell appended. A weekday prefix such as "MON," is
                    ' dropped so the date text after it can parse.
                    Select Case string_x.Substring(0, 4) 'Outlooks 'smart' date formatting
                        Case "SUN,", "MON,", "TUE,", "WED,", "THU,", "FRI,", "SAT,"
                            string_x = string_x.Substring(4)
                        Case "YEST"
                            string_x = Now.AddDays(-1).ToShortDateString & string_x.Substring(12)
                        Case "TODA"
                            string_x = Now.ToShortDateString & string_x.Substring(7)
                        Case "TOMO"
                            string_x = Now.AddDays(1).ToShortDateString & string_x.Substring(11)
                    End Select
                ElseIf string_x = "N/A" Then
                    ' N/A becomes the earliest possible date, so it sorts first ascending and last
                    ' descending.
                    string_x = Date.MinValue.ToString
                End If

                string_y = string_y.ToUpper
                If string_y.Length > 5 Then
                    Select Case string_y.Substring(0, 4) 'Outlooks 'smart' date formatting
                        Case "SUN,", "MON,", "TUE,", "WED,", "THU,", "FRI,", "SAT,"
                            string_y = string_y.Substring(4)
                        Case "YEST"
                            string_y = Now.AddDays(-1).ToShortDateString & string_y.Substring(12)
                        Case "TODA"
                            string_y = Now.ToShortDateString & string_y.Substring(7)
                        Case "TOMO"
                            string_y = Now.AddDays(1).ToShortDateString & string_y.Substring(11)
                    End Select
                ElseIf string_y = "N/A" Then
                    string_y = Date.MinValue.ToString
                End If

                If m_SortOrder = SortOrder.Ascending Then
                    Return Date.Compare(Date.Parse(string_x), _
                          Date.Parse(string_y))
                Else
                    Return Date.Compare(Date.Parse(string_y), _
                        Date.Parse(string_x))
                End If
            Catch ex As Exception
                If m_SortOrder = SortOrder.Ascending Then
                    Return String.Compare(string_x, string_y)
                Else
                    Return String.Compare(string_y, string_x)
                End If
            End Try
        Else
            ' Compare as strings.
            If m_SortOrder = SortOrder.Ascending Then
                Return String.Compare(string_x, string_y)
            Else
                Return String.Compare(string_y, string_x)
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds a number from the digits and periods only, in their order; "$1,234.50" keeps
    ''' "1234.50" and gives 1234.5.
    ''' </summary>
    Private Function GetValue(ByVal inString As String, Optional ByVal UseSymbols As Boolean = False) As Double
        Dim retStr As String = ""
        Dim c As Integer
        Dim x As Integer
        For x = 1 To inString.Length
            c = Asc(Mid$(inString, x, 1))
            If c >= 48 And c <= 57 Or c = 46 Then
                retStr &= Chr(c)
            ElseIf (c = 107 Or c = 75) And retStr <> "" And x = inString.Length And UseSymbols Then
                retStr &= "000"
                Exit For
            End If
        Next x
        ' Val stops at the first character it can't read, so a second period ends the number:
        ' "1.2.3" gives 1.2.
        Return Val(retStr)
    End Function
End Class
