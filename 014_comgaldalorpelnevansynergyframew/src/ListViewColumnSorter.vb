Imports System
Imports System.Collections
Imports System.Windows.Forms
''' <summary>
''' Orders ListViewItems by the text of one subitem, so values compare as strings: "10" sorts before
''' "9", and "apple" before "Banana" since case is ignored. The comparer takes the thread's current
''' culture at the moment this object is built.
''' </summary>
Public Class ListViewColumnSorter
	Implements IComparer
	 ''' <summary>
	' Specifies the column to be sorted
	' </summary>
	Private ColumnToSort As Integer
	''' <summary>
	' Specifies the order in which to sort (i.e. 'Ascending').
	' </summary>
	Private OrderOfSort As SortOrder
	''' <summary>
	' Case insensitive comparer object
	' </summary>
	Private ObjectCompare As CaseInsensitiveComparer
	''' <summary>
	' Class constructor.  Initializes various elements
	' </summary>
	Public Sub New()
		' Initialize the column to '0'
		ColumnToSort = 0
		' Initialize the sort order to 'none'
		OrderOfSort = SortOrder.None
		' Initialize the CaseInsensitiveComparer object
		ObjectCompare = New CaseInsensitiveComparer()
	End Sub
	''' <summary>
	' This method is inherited from the IComparer interface.  It compares the two objects passed using a case insensitive comparison.
	' </summary>
	' <param name="x">First object to be compared</param>
	' <param name="y">Second object to be compared</param>
	' <returns>The result of the comparison. "0" if equal, negative if 'x' is less than 'y' and positive if 'x' is greater than 'y'</returns>
	Public Function Compare(x As [Object], y As [Object]) As Integer Implements IComparer.Compare
		' With Order left at None, every pair compares equal, so sorting does not rank the items
		' by any column.
		Dim compareResult As Integer
		Dim listviewX As ListViewItem
		Dim listviewY As ListViewItem
		' Cast the objects to be compared to ListViewItem objects
		listviewX = DirectCast(x, ListViewItem)
		' DirectCast throws InvalidCastException when either argument is not a ListViewItem, and
		' an item with fewer than SortColumn + 1 subitems makes the indexer below throw.
		listviewY = DirectCast(y, ListViewItem)
		' Compare the two items
		compareResult = ObjectCompare.Compare(listviewX.SubItems(ColumnToSort).Text, listviewY.SubItems(ColumnToSort).Text)
		' Calculate correct return value based on object comparison
		If OrderOfSort = SortOrder.Ascending Then
			' Ascending sort is selected, return normal result of compare operation
			Return compareResult
		ElseIf OrderOfSort = SortOrder.Descending Then
			' Descending sort is selected, return negative result of compare operation
			Return (-compareResult)
		Else
			' Return '0' to indicate they are equal
			Return 0
		End If
	End Function
	''' <summary>
	' Gets or sets the number of the column to which to apply the sorting operation (Defaults to '0').
	' </summary>
	Public Property SortColumn() As Integer
		Set
			' Not range-checked; a bad column index only surfaces when Compare runs.
			ColumnToSort = Value
		End Set
		Get
			Return ColumnToSort
		End Get
	End Property
	''' <summary>
	' Gets or sets the order of sorting to apply (for example, 'Ascending' or 'Descending').
	' </summary>
	Public Property Order() As SortOrder
		Set
			' Descending negates the comparison, so "apple" against "Banana" gives a positive
			' result and "Banana" comes first.
			OrderOfSort = Value
		End Set
		Get
			Return OrderOfSort
		End Get
	End Property
End Class
