Imports System
Imports System.Collections
Imports Infragistics.Win.UltraWinListView

''' <summary>
''' Orders list view items so that folders come ahead of files, and otherwise by the value in
''' the given column, honoring that column's ascending or descending sorting.
''' </summary>
Public Class FileSystemSortComparer
	Implements IComparer
	Private column As Infragistics.Win.UltraWinListView.UltraListViewColumnBase

	Public Sub New(ByVal column As Infragistics.Win.UltraWinListView.UltraListViewColumnBase)
		Me.column = column
	End Sub

	''' <summary>
	''' A missing item or the same item twice compares as equal.
	''' </summary>
	Public Overridable Function Compare(ByVal x As [Object], ByVal y As [Object]) As Integer Implements IComparer.Compare

		Dim item1 As Infragistics.Win.UltraWinListView.UltraListViewItem = DirectCast(x, Infragistics.Win.UltraWinListView.UltraListViewItem)
		Dim item2 As Infragistics.Win.UltraWinListView.UltraListViewItem = DirectCast(y, Infragistics.Win.UltraWinListView.UltraListViewItem)

		' First, check nulls
		If item1 Is Nothing Then
			Return 0
		ElseIf item2 Is Nothing Then
			Return 0
		ElseIf item1 Is item2 Then
			Return 0
		End If

		' When an item is a directory, it is of higher
		' precedence than a file.  The tag property of
		' the listview item is used to store the appropriate
		' FileSystemInfo object and we check it for it's
		' type in this code.  This is because folders 
		' account for different types of drives, mydocuments
		' folders, etc.
		'
		If TypeOf item1.Tag Is System.IO.DirectoryInfo AndAlso TypeOf item2.Tag Is System.IO.FileInfo Then
			' This returns before the descending flip below, so folders stay ahead of files in
			' either sort direction.
			Return -1
		ElseIf TypeOf item1.Tag Is System.IO.FileInfo AndAlso TypeOf item2.Tag Is System.IO.DirectoryInfo Then
			Return 1
		End If

		' If we get to this point, we're obviously not
		' working with one of the directory items and a file item
		'
		Dim intRetval As Integer = 0

		' Check which type of column we have. the If
		' operator below will convert the column type
		' to its respective type or nothing depending
		' on whether it's a SubItemColumn or a MainColumn
		'
		Dim mainColumn As Infragistics.Win.UltraWinListView.UltraListViewMainColumn = _
			If(column.GetType() Is GetType(Infragistics.Win.UltraWinListView.UltraListViewMainColumn), DirectCast(column, Infragistics.Win.UltraWinListView.UltraListViewMainColumn), Nothing)

		' The column is matched by exact type, so only these two column types pick a value
		' source.
		Dim subItemColumn As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = _
			If(column.GetType() Is GetType(Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn), DirectCast(column, Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn), Nothing)

		' Next we get access to the values that we want to
		' sort on.  Again, take advantage of that object hierarchy
		'
		Dim value1 As [Object] = Nothing
		Dim value2 As [Object] = Nothing

		' Get the values
		'
		If mainColumn IsNot Nothing Then
			value1 = item1.Value
		Else
			value1 = item1.SubItems(subItemColumn).Value
		End If
		If mainColumn IsNot Nothing Then
			value2 = item2.Value
		Else
			value2 = item2.SubItems(subItemColumn).Value
		End If

		' An item with no value in the column ties with any other item.
		If value1 Is Nothing Or value2 Is Nothing Then
			Return 0
		End If

		' Assuming we have IComparable values, go ahead and 
		' compare them. 
		'
		Dim comparable1 As IComparable = DirectCast(value1, IComparable)
		Dim comparable2 As IComparable = DirectCast(value2, IComparable)

		If comparable1 IsNot Nothing And comparable2 IsNot Nothing Then
			' In descending order this result is negated on return, so a CompareTo result of 1
			' becomes -1.
			intRetval = comparable1.CompareTo(comparable2)
		End If

		' Set the return value based upon the sorting state
		'
		Return IIf(column.Sorting = Infragistics.Win.UltraWinListView.Sorting.Descending, intRetval * -1, intRetval)
	End Function
End Class

   ''' <summary>
   ''' Orders groups by the IComparable value held in each group's Tag, always ascending.
   ''' </summary>
   Public Class GroupByValueSortComparer
       Implements IComparer

       Public Sub New()
       End Sub
       Public Overridable Function Compare(ByVal x As [Object], ByVal y As [Object]) As Integer Implements IComparer.Compare

           Dim groupItem1 As Infragistics.Win.UltraWinListView.UltraListViewGroup = DirectCast(x, Infragistics.Win.UltraWinListView.UltraListViewGroup)
           Dim groupItem2 As Infragistics.Win.UltraWinListView.UltraListViewGroup = DirectCast(y, Infragistics.Win.UltraWinListView.UltraListViewGroup)

           ' Check nulls
           If groupItem1 Is groupItem2 Then
               Return 0
           End If

           Dim intRetval As Integer = 0

           ' Get the values
           Dim comparable1 As IComparable = DirectCast(groupItem1.Tag, IComparable)
           Dim comparable2 As IComparable = DirectCast(groupItem2.Tag, IComparable)

           ' A group whose Tag is Nothing ties with every other group.
           If comparable1 IsNot Nothing And comparable2 IsNot Nothing Then
               intRetval = comparable1.CompareTo(comparable2)
           End If

           Return intRetval
       End Function
   End Class
