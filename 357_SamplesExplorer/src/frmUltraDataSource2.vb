Imports System.Text
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Namespace SamplesExplorer
''' <summary>
''' Keeps 100,000 records in dataList and serves them through an unbound data source by position, so
''' row index i always reads dataList(i). Sorting, adding and deleting must keep the two in step.
''' </summary>
Public Class frmUltraDataSource2
	Implements ISamplesBase

	Public Sub HideMe() Implements ISamplesBase.HideMe
		Me.Hide()
	End Sub

	Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
		If Not owner Is Nothing Then
			Me.Owner = owner
		End If
		Me.Show()
		Me.CancelButton = Me.btnTitle
		Me.CenterToScreen()
		Me.MaximizeBox = True
	End Sub

	ReadOnly Property Description() As String
		Get
			Return Me.lblDescription.Text
		End Get
	End Property

	ReadOnly Property SampleName() As String
		Get
			Return Me.btnTitle.Text
		End Get
	End Property

	ReadOnly Property PreviewPicture() As System.Drawing.Image
		Get
			Return Image.FromFile(SamplesExplorer.clsSamplesPath.GraphicsPath & "\Previews\ExternalSorting_UltraDataSource.png")
          End Get
	End Property

	ReadOnly Property SampleType() As SamplesExplorer.Constants_SampleType
		Get
			Return Constants_SampleType.SampleType_Feature
		End Get
	End Property

	Private Sub FrmUltraDataSource2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
		'Do not dispose, just hide the form
		e.Cancel = True
		Me.Visible = False
	End Sub

#Region "frmUltraDataSource2"

	Private dataList As New ArrayList
	Private randomGenerator As New Random
	''' <summary>
	''' IDs come from a shared counter and are never reused, so each ID is unique and ascending ID
	''' is creation order.
	''' </summary>
	Private Class Record
		Friend id As Integer
		Friend textField As String

		Friend Shared ID_COUNTER As Integer = 0

		Public Sub New(ByVal textField As String)
			MyBase.New()

			Me.id = ID_COUNTER
			ID_COUNTER = ID_COUNTER + 1

			Me.textField = textField
		End Sub
	End Class

	''' <summary>
	''' Builds len letters from A to Z. Next(26) returns 0 to 25, which is added to the code of "A",
	''' so a draw of 2 gives "C". A len of 0 gives an empty string.
	''' </summary>
	Private Function GetRandomString(ByVal len As Integer) As String
		Dim sb As New StringBuilder(len)
		For i As Integer = 0 To len - 1
            Dim firstChar As Char = "A"c
            Dim lastChar As Char = "Z"c

            sb.Append(Chr(Asc(firstChar) + randomGenerator.Next(Asc(lastChar) - Asc(firstChar) + 1)))
		Next i
		Return sb.ToString()
	End Function

	Private Sub FrmUltraDataSource2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' In this sample, the data set is quite large (100,000 records).
		' Usually, you would only fetch the records that are currently
		' needed from the database. For simplicity, we will fetch all
		' records when the form loads, initializing the sort key as well.


		dataList = New ArrayList
		For i As Integer = 0 To 99999
			dataList.Add(New Record(GetRandomString(10)))
		Next i

		Me.UltraDataSource1.Band.Columns.Add("ID", GetType(Integer))
		Me.UltraDataSource1.Band.Columns("ID").ReadOnly = Infragistics.Win.DefaultableBoolean.True
		Me.UltraDataSource1.Band.Columns.Add("Text", GetType(String))
		' The row count must equal dataList.Count, or a row would index past the end of the list.
		Me.UltraDataSource1.Rows.SetCount(dataList.Count)

		' Load rows on demand so the grid can show
		' a very large number of rows.
		Me.UltraGrid1.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand

		' Bind the grid to the data source (which must be
		' sorted on the same key).
		Me.UltraGrid1.DataSource = Me.UltraDataSource1

		' Set the HeaderClickAction to ExternalSortSingle
		' so that clicking a header raises the AfterSortChange
		' event and the data is sorted by our own code.
		Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.ExternalSortSingle

		' Turn on row filtering so the user can filter by the first
		' letter of the TextField column
		Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Text").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
	End Sub

	Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
		' Scroll immediately while the scrollbar thumb
		' is dragged.
		e.Layout.ScrollStyle = ScrollStyle.Immediate
		e.Layout.ScrollBounds = ScrollBounds.ScrollToLastItem
    End Sub

	'Provide data for the grid.
	Private Sub UltraDataSource1_CellDataRequested(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDataSource.CellDataRequestedEventArgs) Handles UltraDataSource1.CellDataRequested
		Select Case e.Column.Key
			Case "ID"
				e.Data = CType(dataList(e.Row.Index), Record).id
				Exit Select
			Case "Text"
				e.Data = CType(dataList(e.Row.Index), Record).textField
				Exit Select
		End Select

		' Since the value is already in our record list,
		' do not cache it in the dirty collection.
		e.CacheData = False

	End Sub

	' Handle the AfterSortChange event and sort our data source.
	Private Class RecordSortComparer
		Implements IComparer

		Private sortedColumns As SortedColumnsCollection
		Public Sub New(ByVal band As UltraGridBand)
			sortedColumns = band.SortedColumns
		End Sub

		''' <summary>
		''' Tries the sorted columns in grid order, and the first unequal one decides. Ties fall
		''' back to the unique ID, so no two records compare equal and every sort gives the same
		''' order even though the sort itself is unstable.
		''' </summary>
		Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
			Dim xRec As Record = CType(x, Record)
			Dim yRec As Record = CType(y, Record)

			Dim result As Integer = 0
			For Each column As UltraGridColumn In sortedColumns
				Select Case column.Key
					Case "ID"
						result = xRec.id.CompareTo(yRec.id)
						Exit Select

					Case "Text"
						result = xRec.textField.CompareTo(yRec.textField)
						Exit Select
				End Select

				If 0 <> result Then
					' Handle the descending sort order for this column.
					If column.SortIndicator = SortIndicator.Descending Then
						result = -result
					End If

					Exit For
				End If
			Next column

			' Fall back to ID if we could not sort
			' by any of the columns
			If 0 = result Then
				Return xRec.id.CompareTo(yRec.id)
			End If

			Return result
		End Function
	End Class

	Private Sub UltraGrid1_AfterSortChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BandEventArgs) Handles UltraGrid1.AfterSortChange
		Cursor.Current = Cursors.WaitCursor
		Try
			dataList.Sort(New RecordSortComparer(e.Band))

			' Every position may have changed, so the grid must drop its rows and request each
			' cell again. Values are not cached, so nothing stale remains.
			Me.UltraDataSource1.Rows.NotifyListReset()
		Finally
			Cursor.Current = Cursors.Default
		End Try

	End Sub


	Private Sub UltraDataSource1_CellDataUpdating(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDataSource.CellDataUpdatingEventArgs) Handles UltraDataSource1.CellDataUpdating

		Select Case e.Column.Key
			Case "Text"
				Dim rec As Record = CType(dataList(e.Row.Index), Record)
				rec.textField = DirectCast(e.NewValue, String)
				Exit Select

		End Select

		' Since the value is already in our record list,
		' do not cache it in the dirty collection.
		e.CacheData = False

	End Sub

	Private Sub UltraDataSource1_RowAdding(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDataSource.RowAddingEventArgs) Handles UltraDataSource1.RowAdding
		' Insert a new blank record at the end of
		' the list.
		e.Index = dataList.Count
		' The index handed back must be where the record is inserted, so the new row reads the new
		' record.
		dataList.Insert(e.Index, New Record(""))
	End Sub

	''' <summary>
	''' Removing shifts the later records down by one, which matches the row indexes after the
	''' deletion.
	''' </summary>
	Private Sub UltraDataSource1_RowDeleting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDataSource.RowDeletingEventArgs) Handles UltraDataSource1.RowDeleting
		' Remove the record for the specified row index.
		dataList.RemoveAt(e.Row.Index)
	End Sub

	Private Sub UltraGrid1_BeforeRowFilterDropDownPopulate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowFilterDropDownPopulateEventArgs) Handles UltraGrid1.BeforeRowFilterDropDownPopulate
		' Set this to true to we can add our own ranges
		e.Handled = True

		' Each RemoveAt(1) shifts the list, so the three calls drop the items at 1, 2 and 3. Each
		' range matches the first character only, so empty text matches none of them.
		If e.Column.Key = "Text" Then
			' Remove everything except the Blanks intems
			e.ValueList.ValueListItems.RemoveAt(1)
			e.ValueList.ValueListItems.RemoveAt(1)
			e.ValueList.ValueListItems.RemoveAt(1)

			e.ValueList.ValueListItems.Add(New FilterCondition(e.Column, FilterComparisionOperator.Match, "^[A-F]"), "A-F")
			e.ValueList.ValueListItems.Add(New FilterCondition(e.Column, FilterComparisionOperator.Match, "^[G-K]"), "G-K")
			e.ValueList.ValueListItems.Add(New FilterCondition(e.Column, FilterComparisionOperator.Match, "^[L-P]"), "L-P")
			e.ValueList.ValueListItems.Add(New FilterCondition(e.Column, FilterComparisionOperator.Match, "^[Q-Z]"), "Q-Z")
		End If
	End Sub

#End Region

 End Class

End Namespace
