''' <summary>
''' Sorts FormWin's file list by the text of the clicked column, read as text, a number or a date
''' as ColumnModes gives for that column; a column past ColumnModes sorts as text.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    Public Enum ComparerMode
        [String]
        [Integer]
        DateTime
    End Enum

    Public Column As Integer
    Public ColumnModes() As ComparerMode

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim strX As String = CType(x, ListViewItem).SubItems(Column).Text
        Dim strY As String = CType(y, ListViewItem).SubItems(Column).Text
        Dim mode As ComparerMode = ComparerMode.String

        If ColumnModes IsNot Nothing AndAlso Column < ColumnModes.Length Then
            mode = ColumnModes(Column)
        End If
        Select Case mode
            Case ComparerMode.Integer
                Return Integer.Parse(strX).CompareTo(Integer.Parse(strY))
            Case ComparerMode.DateTime
                Return Date.Parse(strX).CompareTo(Date.Parse(strY))
            Case Else
                Return String.Compare(strX, strY)
        End Select
    End Function

End Class
