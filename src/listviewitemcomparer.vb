Imports System.Collections
Imports System.Windows.Forms

''' <summary>
''' Sorts ListViewItems by the text of one subitem. Every item needs more subitems than Column.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    Private _column As Integer
    Public Property Column() As Integer
        Get
            Return _column
        End Get
        Set(ByVal Value As Integer)
            ' Setting the current column again flips Ascending and Descending, and None stays
            ' None.
            If _column = Value Then
                If _order = SortOrder.Ascending Then
                    _order = SortOrder.Descending
                ElseIf _order = SortOrder.Descending Then
                    _order = SortOrder.Ascending
                End If
            End If
            ' The new index is stored after the check, so moving to a different column keeps the
            ' current order; for example, Descending on column 0 stays Descending after Column is
            ' set to 2.
            _column = Value
        End Set
    End Property
    
    ''' <summary>
    ''' Order only decides the sign Compare returns, and setting it directly never changes Column.
    ''' </summary>
    Private _order As SortOrder
    Public Property Order() As SortOrder
        Get
            Return _order
        End Get
        Set(ByVal Value As SortOrder)
            _order = Value
        End Set
    End Property

    Public Sub New(ByVal col As Integer, ByVal ord As SortOrder)
        _column = col
        _order = ord
    End Sub

    Public Sub New()
        _column = 0
        _order = SortOrder.Ascending
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim returnVal As Integer = 0
        ' CType throws InvalidCastException when either argument is not a ListViewItem.
        Dim itemX As ListViewItem = CType(x, ListViewItem)
        Dim itemY As ListViewItem = CType(y, ListViewItem)
        ' String.Compare with no options compares text by the current culture and
        ' case-sensitively, so numbers sort as text: "10" comes before "9".
        returnVal = String.Compare(itemX.SubItems(_column).Text, itemY.SubItems(_column).Text)
        If _order = SortOrder.Descending Then
            returnVal = -returnVal
        ElseIf _order = SortOrder.None Then
            ' With None, every pair compares equal, so this comparer imposes no order.
            returnVal = 0
        End If
        Return returnVal
    End Function
End Class
