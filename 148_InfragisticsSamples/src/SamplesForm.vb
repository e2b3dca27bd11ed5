Imports Infragistics.Extension
Imports Infragistics.Extension.Models
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' This sample shows how an end user can use built in feature of the grid to edit the text in a column header.
''' </summary>
Partial Public Class SamplesForm
#Region "Grid Data"
	Private data As List(Of CarsSales)
#End Region '"Grid Data"
#Region "Main Startup Function"
	Public Sub New()
		InitializeComponent()
		AddHandler Me.Load, AddressOf SamplesForm_Load
		AddHandler ultraGrid1.InitializeLayout, AddressOf ultraGrid1_InitializeLayout
	End Sub

	Private Sub SamplesForm_Load(sender As Object, e As EventArgs)
		' Load the theme for sample browser.
		' NOTE: The application will function even if the call below does not load the theme.
		Using theme = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			' Without the theme, the form keeps its default styling.
			If theme IsNot Nothing Then StyleManager.Load(theme)
		End Using

		' InitializeData must run first: assigning DataSource raises InitializeLayout, which
		' looks up columns by key, so the columns have to exist by then.
		Me.InitializeData()
		Me.InitializeForm()
	End Sub

#End Region '"Main Startup Function"
#Region "Main Grid Functions"

	''' <summary>
	''' CodeQuickStart: EditableColumnHeaders Part 02. Initialize the layout.
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	Private Sub ultraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs)
		Dim layout As UltraGridLayout = e.Layout
		Dim band As UltraGridBand = layout.Bands(0)
		Dim ov As UltraGridOverride = layout.Override
		ov.AllowEditingBandHeaders = AllowHeaderEditing.True
		ov.AllowEditingColumnHeaders = AllowHeaderEditing.True
		ov.AllowEditingGroupHeaders = AllowHeaderEditing.True
		ov.HeaderAppearance.TextHAlign = HAlign.Left
		'Add grouping
		band.RowLayoutStyle = RowLayoutStyle.GroupLayout
		band.HeaderVisible = True
		Dim groupUnitsSold As UltraGridGroup = AddGroup("UnitsSold")
		InitializeColumn(band.Columns("SoldUsedUnits"), groupUnitsSold, 0)
		InitializeColumn(band.Columns("SoldNewUnits"), groupUnitsSold, 1)
		InitializeColumn(band.Columns("SoldTotalUnits"), groupUnitsSold, 2)
		' Keeps the total column visible when the UnitsSold group is collapsed, while the used
		' and new columns hide.
		band.Columns("SoldTotalUnits").HiddenWhenParentGroupCollapsed = False
		Dim groupTransaction As UltraGridGroup = AddGroup("Transaction")
		InitializeColumn(band.Columns("Cost"), groupTransaction, 0)
		InitializeColumn(band.Columns("Profit"), groupTransaction, 1)
		Dim groupSaleLocation As UltraGridGroup = AddGroup("SaleLocation")
		InitializeColumn(band.Columns("Country"), groupSaleLocation, 0)
		InitializeColumn(band.Columns("City"), groupSaleLocation, 1)
		Dim groupCarDetails As UltraGridGroup = AddGroup("CarDetails")
		InitializeColumn(band.Columns("Brand"), groupCarDetails, 0)
		InitializeColumn(band.Columns("Model"), groupCarDetails, 1)
		InitializeColumn(band.Columns("Year"), groupCarDetails, 2)
		' SalesDate gets no parent group, so it sits outside every titled column set.
		InitializeColumn(band.Columns("SalesDate"), Nothing, 0)
		' Runs after grouping so widths fit the captions and the visible rows.
		layout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows, AutoResizeColumnWidthOptions.All)
	End Sub

	Private Sub btnEditBandHeader_Click(sender As Object, e As EventArgs) Handles btnEditBandHeader.Click
		With Me.ultraGrid1
			Dim band As UltraGridBand = .DisplayLayout.Bands(0)
			.EditHeader(band.Header)
		End With
	End Sub

	Private Sub btnEditGroupHeader_Click(sender As Object, e As EventArgs) Handles btnEditGroupHeader.Click
		With Me.ultraGrid1
			Dim band As UltraGridBand = .DisplayLayout.Bands(0)
			.EditHeader(band.Groups("Transaction").Header)
		End With
	End Sub

	Private Sub btnEditColumnHeader_Click(sender As Object, e As EventArgs) Handles btnEditColumnHeader.Click
		With Me.ultraGrid1
			Dim band As UltraGridBand = .DisplayLayout.Bands(0)
			.EditHeader(band.Columns("SoldTotalUnits").Header)
		End With
	End Sub

	''' <summary>
	''' AfterHeaderExitEditMode Event returns the Header that was edited as header parameter on the event args which can be used to identify the column,group or band.
	''' Hence in the below event the button texts are set to the caption of the edited group or column.
	''' </summary>
	Private Sub ultraGrid1_AfterHeaderExitEditMode(sender As Object, e As AfterHeaderExitEditModeEventArgs) Handles ultraGrid1.AfterHeaderExitEditMode
		Dim band As UltraGridBand = CType(sender, UltraGrid).DisplayLayout.Bands(0)
		' Headers are compared by reference. The keys "Transaction" and "SoldTotalUnits" must
		' match those used in InitializeLayout and the edit buttons. The label becomes the
		' resource text, a space, then the new caption, so a caption "Deal" gives "<label>
		' Deal".
		If e.Header Is band.Groups("Transaction").Header Then btnEditGroupHeader.Text = My.Resources.btnEditGroupHeader & " " & e.Header.Caption
		If e.Header Is band.Columns("SoldTotalUnits").Header Then btnEditColumnHeader.Text = My.Resources.btnEditColumnHeader & " " & e.Header.Caption
	End Sub

#End Region '"Main Grid Functions"
#Region "Auxiliary Grid Functions"
	''' <summary>
	''' Shortcut to add a group to the main layout.
	''' </summary>
	Private Function AddGroup(key As String) As UltraGridGroup
		' Always adds to band 0. The key given here is the one later used to find the group.
		Return Me.ultraGrid1.DisplayLayout.Bands(0).Groups.Add(key)
	End Function

	Private Sub InitializeData()
		Dim tempData = CarsSales.GenerateData().ToList()
		' GetRange throws if GenerateData yields fewer than 12 items. The loop below assumes
		' exactly these 12 rows.
		data = tempData.GetRange(0, 12)
		Dim band = Me.ultraDataSource1.Band
		band.Columns.Add("SalesDate", GetType(DateTime))
		band.Columns.Add("SoldUsedUnits", GetType(Integer))
		band.Columns.Add("SoldNewUnits", GetType(Integer))
		band.Columns.Add("SoldTotalUnits", GetType(Integer))
		band.Columns.Add("Cost", GetType(Double))
		band.Columns.Add("Profit", GetType(Double))
		band.Columns.Add("Country", GetType(String))
		band.Columns.Add("City", GetType(String))
		band.Columns.Add("Brand", GetType(String))
		band.Columns.Add("Model", GetType(String))
		band.Columns.Add("Year", GetType(Integer))
		For i = 0 To 11
			' The value order must match the column order added above. A position swap would
			' put values under the wrong column.
			Dim row = New Object() {data(i).SalesDate, data(i).SoldUsedUnits, data(i).SoldNewUnits, data(i).SoldTotalUnits, data(i).Cost, data(i).Profit, data(i).SalesRegion.Country, data(i).SalesRegion.City, data(i).Car.Brand, data(i).Car.Model, _
				data(i).Car.Year}
			Me.ultraDataSource1.Rows.Add(row)
		Next
		' Setting DataSource here raises InitializeLayout, so the grouping is applied after
		' every column and row is in place.
		Me.ultraGrid1.DataSource = Me.ultraDataSource1
	End Sub

	''' <summary>
	''' Shortcut to prepare the column for the layout.
	''' </summary>
	Private Sub InitializeColumn(column As UltraGridColumn, parentGroup As UltraGridGroup, visiblePosition As Integer)
		' Nothing leaves the column's current group untouched rather than clearing it.
		If Not parentGroup Is Nothing Then
			column.RowLayoutColumnInfo.ParentGroup = parentGroup
		End If
		' In group layout this orders the column among its siblings within the same group.
		column.Header.VisiblePosition = visiblePosition
	End Sub

#End Region '"Auxiliary Grid Functions"
#Region "General Sample Functions"
	''' <summary>
	''' General function that loads/sets the info in the infopanel.
	''' </summary>
	Public Sub InitializeForm()
		Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
		FormManager.LoadImagesFor(Me, Me.SplitterTop, Nothing, Nothing)
		Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		Me.sampleInfo.SampleTitle = My.Resources.CodeViewer
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
	End Sub

#End Region '"General Sample Functions"

End Class
