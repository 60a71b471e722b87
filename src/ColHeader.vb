' Lets a ListView be sorted by any column. SortWrapper pairs a row with the column index to
' compare, and its nested SortComparer orders two wrappers by that column's subitem text.
' ColHeader is a column header that also carries a sort-direction flag.
Option Compare Text
Option Explicit


Public Class SortWrapper
    Friend sortItem As ListViewItem
    Friend sortColumn As Integer
    Public Sub New(ByVal Item As Windows.Forms.ListViewItem, ByVal iColumn As Integer)
        Me.sortItem = Item
        Me.sortColumn = iColumn
    End Sub
    Public ReadOnly Property Text() As String
        Get
            ' Returns the text of the wrapped row's subitem at the stored column index.
            Return Me.sortItem.SubItems(Me.sortColumn).Text
        End Get
    End Property
    Public Class SortComparer
        Implements IComparer
        Private ascending As Boolean
        Public Sub New(ByVal asc As Boolean)
            Me.ascending = asc
        End Sub

        ''' <summary>
        ''' Both arguments must be SortWrapper instances, or the casts throw.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim listX As SortWrapper = CType(x, SortWrapper)
            Dim listY As SortWrapper = CType(y, SortWrapper)
            Dim itemX As String = listX.sortItem.SubItems(listX.sortColumn).Text
            Dim itemY As String = listY.sortItem.SubItems(listY.sortColumn).Text
            ' CompareTo gives a negative, zero or positive result, so multiplying by -1 reverses
            ' the order for descending sorts. IIf returns Object, hence the cast to Integer.
            Return itemX.CompareTo(itemY) * CType(IIf(ascending, 1, -1), Integer)
        End Function
    End Class
End Class

Public Class ColHeader
    Inherits ColumnHeader
    ''' <summary>
    ''' Records the sort direction for this column.
    ''' </summary>
    Public ascending As Boolean
    Public Sub New(ByVal text As String, ByVal width As Integer, ByVal align As HorizontalAlignment, ByVal asc As Boolean)
        MyBase.New()
        Me.Text = text
        Me.Width = width
        Me.TextAlign = align
        Me.ascending = asc
    End Sub
End Class
