Imports System.Globalization

''' <summary>
''' Sorts ListView rows by the text of one column. The owner sets SortColumn and Order, then calls
''' the list's Sort. Numbers (amounts may carry "$" and ",") and dd/MM/yyyy dates or times are
''' compared by value, anything else as text without regard to case.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Private columnToSort As Integer
    Private orderOfSort As SortOrder
    Private objectCompare As CaseInsensitiveComparer

    Private Shared ReadOnly dateFormats() As String = {"dd/MM/yyyy", "dd/MM/yyyy HH:mm", "dd/MM/yyyy H:mm", "HH:mm", "H:mm", "h:mm tt", "hh:mm tt"}

    Public Sub New()
        columnToSort = 0
        orderOfSort = SortOrder.None
        objectCompare = New CaseInsensitiveComparer(CultureInfo.InvariantCulture)
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        If orderOfSort = SortOrder.None Then Return 0

        Dim textX As String = cellText(CType(x, ListViewItem))
        Dim textY As String = cellText(CType(y, ListViewItem))
        Dim compareResult As Integer

        Dim numberX, numberY As Double
        Dim dateX, dateY As Date
        If Double.TryParse(plainNumber(textX), NumberStyles.Float, CultureInfo.InvariantCulture, numberX) And _
           Double.TryParse(plainNumber(textY), NumberStyles.Float, CultureInfo.InvariantCulture, numberY) Then
            compareResult = numberX.CompareTo(numberY)
        ElseIf Date.TryParseExact(textX, dateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, dateX) And _
               Date.TryParseExact(textY, dateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, dateY) Then
            compareResult = dateX.CompareTo(dateY)
        Else
            compareResult = objectCompare.Compare(textX, textY)
        End If

        If orderOfSort = SortOrder.Descending Then Return -compareResult
        Return compareResult
    End Function

    ''' <summary>
    ''' A row with fewer cells than the sort column sorts as empty text.
    ''' </summary>
    Private Function cellText(ByVal item As ListViewItem) As String
        If columnToSort < item.SubItems.Count Then Return item.SubItems(columnToSort).Text.Trim
        Return ""
    End Function

    Private Function plainNumber(ByVal text As String) As String
        Return text.Replace("$", "").Replace(",", "").Trim
    End Function

    Public Property SortColumn() As Integer
        Get
            Return columnToSort
        End Get
        Set(ByVal value As Integer)
            columnToSort = value
        End Set
    End Property

    Public Property Order() As SortOrder
        Get
            Return orderOfSort
        End Get
        Set(ByVal value As SortOrder)
            orderOfSort = value
        End Set
    End Property

End Class
