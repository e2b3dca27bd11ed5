Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Namespace SamplesExplorer
''' <summary>
''' Shows a million rows without storing them. The data source only holds a row count, and each cell
''' value is computed when the grid asks for it.
''' </summary>
Public Class frmUltraDataSource1
	Implements ISamplesBase

	Public Sub HideMe() Implements ISamplesBase.HideMe
		Me.Hide()
	End Sub

	Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
		If Not owner Is Nothing Then
			Me.Owner = owner
		End If
		Me.Show()
		' Pressing Escape clicks btnTitle.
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
			' Loads a new image from disk on every call, and the caller owns it.
			Return Image.FromFile(SamplesExplorer.clsSamplesPath.GraphicsPath & "\Previews\UltraDataSource1.PNG")
          End Get
	End Property

	ReadOnly Property SampleType() As SamplesExplorer.Constants_SampleType
		Get
			Return Constants_SampleType.SampleType_Feature
		End Get
	End Property

	Private Sub FrmUltraDataSource1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
		'Do not dispose, just hide the form
		e.Cancel = True
		Me.Visible = False
	End Sub

#Region "frmUltraDataSource1"

	Private Sub FrmUltraDataSource1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Define the schema of the data source.
		Me.UltraDataSource1.Band.Columns.Clear()

		Me.UltraDataSource1.Band.Columns.Add("Index", GetType(Integer))

		Dim i As Integer
		For i = 0 To 9
			Me.UltraDataSource1.Band.Columns.Add("Col" & i, GetType(String))
		Next i

		' Creates the rows empty. Their values come from CellDataRequested, so no memory is spent
		' per cell.
		Me.UltraDataSource1.Rows.SetCount(1000000)

		' Disallow adding and deleting rows to keep
		' this sample simple.
		Me.UltraDataSource1.AllowAdd = False
		Me.UltraDataSource1.AllowDelete = False
		Me.UltraDataSource1.ReadOnly = True

		' Load rows on demand so the grid can show
		' a very large number of rows.
		Me.UltraGrid1.DisplayLayout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.LoadOnDemand

		' Bind the grid to the data source.
		Me.UltraGrid1.DataSource = Me.UltraDataSource1

		' Clicking a column header selects the column.
		Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select
	End Sub

	Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
		' Scroll immediately while the scrollbar thumb
		' is dragged.
		e.Layout.ScrollStyle = ScrollStyle.Immediate
		e.Layout.ScrollBounds = ScrollBounds.ScrollToLastItem
	End Sub

	Private Sub UltraDataSource1_CellDataRequested(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDataSource.CellDataRequestedEventArgs) Handles UltraDataSource1.CellDataRequested

		' Row 5 gives 5 in the Index column and "5, 3" in Col2, because Index takes column index 0
		' and Col0 starts at 1.
		If e.Column.Index = 0 Then
			' The first column just contains row numbers.
			e.Data = e.Row.Index

		Else
			' A real application will get data from some
			' external source.
			e.Data = e.Row.Index & ", " & e.Column.Index
		End If

		' Since the value is computed, do not cache it.
		e.CacheData = False

    End Sub
#End Region

End Class


End Namespace
