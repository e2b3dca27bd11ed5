' Shows space flights in an outer grid and, when a row is expanded, overlays a second grid with
' that flight's travelers just under the row, so it looks like a nested band. The outer grid shows
' a single band, so expanding raises events and draws no child rows. ExpandRow loads the
' travelers, sizes the inner grid, widens the row's spacing below it to make room, and places the
' overlay there. Collapsing moves the inner grid off-screen and restores the spacing saved in the
' row's Tag. Scrolling and row changes collapse the row, and a resize re-expands it, so the
' overlay never drifts from its row.
#Region "Imports"

Imports Infragistics.Win.UltraWinDataSource
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid


#End Region

#Region "frmAccessView Class"

Namespace SamplesExplorer
Public Class frmAccessView
	Implements ISamplesBase

	''' <summary>
	''' Set in BeforeRowExpanded only when the expansion goes ahead, and cleared in
	''' AfterRowCollapsed.
	''' </summary>
	Private m_ExpandedRow As Infragistics.Win.UltraWinGrid.UltraGridRow

#Region "ISamplesBase Methods"

	Public Sub HideMe() Implements ISamplesBase.HideMe

		Me.Hide()

	End Sub

    Public ReadOnly Property Description() As String

        Get

            Return "This sample demonstrates how to use 2 UltraGrid controls to simulate the Microsoft Access 2000 view."

        End Get

    End Property

	''' <summary>
	''' The owner is assigned only when one is passed. CancelButton makes Esc press btnTitle.
	''' </summary>
	Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe

		If Not owner Is Nothing Then

			Me.Owner = owner

		End If

		Me.Show()
		Me.CancelButton = btnTitle
		Me.MaximizeBox = True


	End Sub

    Public ReadOnly Property SampleName() As String

        Get

            Return "Access View"

        End Get

    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image

        Get

            Dim previewPictureFile As String = "\Previews\grid.png"

            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & previewPictureFile)

        End Get

    End Property

	Public ReadOnly Property SampleType() As SamplesExplorer.Constants_SampleType

		Get

			Return Constants_SampleType.SampleType_Extensibility

		End Get

	End Property

#End Region

#Region "Private Event Handlers"

	''' <summary>
	''' The inner grid stays hidden until the first expansion, where ExpandRow makes it visible
	''' off-screen before placing it.
	''' </summary>
	Private Sub frmAccessView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		With gridAccessViewOuter
			.DataSource = (New SpaceFlightsData("")).SpaceFlights
		End With

		gridAccessViewInner.Visible = False

		gridAccessViewOuter.Text = ""
		gridAccessViewInner.Text = ""

		gridAccessViewInner.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
		gridAccessViewOuter.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled

	End Sub

	Private Sub FrmAddRow_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		' Only a close by the user is turned into a hide. Other close reasons, such as application
		' exit, let the form close. Plain CancelEventArgs are always cancelled.
		If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return

		e.Cancel = True
		Me.Visible = False

	End Sub

	Private Sub frmAccessView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

		' A minimized form has no usable size, and the bounds below could go negative.
		If Me.WindowState = FormWindowState.Minimized Then
			Exit Sub
		End If

		With gridAccessViewOuter
			Dim top As Integer = Panel1.Height + 1
			' The grid fills the area below Panel1, less a 30 px margin. With Height 600 and
			' Panel1.Height 50, top is 51 and the height is 519.
			.SetBounds(0, top, Me.Width - 30, Me.Height - top - 30)
			If Not Nothing Is .ActiveRow Then
				' Collapsing and re-expanding runs ExpandRow again, so the overlay is re-measured
				' and re-placed for the new size.
				If (.ActiveRow.Expanded) Then
					.ActiveRow.Expanded = False
					.ActiveRow.Expanded = True
				End If
			End If
		End With

	End Sub

	Private Sub gridAccessViewOuter_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridAccessViewOuter.InitializeLayout


		gridAccessViewOuter.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
		gridAccessViewInner.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled

		With e.Layout
			With .Bands(0)


				.AddButtonCaption = "SpaceFlights"
				.Columns("ID").Hidden = True
				.Columns("SpacelineID").Hidden = True
				.Columns("FlightNumber").Header.VisiblePosition = 0
				.Columns("DepartureSpaceportID").Header.VisiblePosition = 1
				.Columns("DepartureDate").Header.VisiblePosition = 2
				.Columns("ETD").Header.VisiblePosition = 3
				.Columns("ArrivalSpaceportID").Header.VisiblePosition = 4
				.Columns("ArrivalDate").Header.VisiblePosition = 5
				.Columns("ETA").Header.VisiblePosition = 6

			End With

			' SingleBand keeps the grid from drawing real child rows. Always gives every row an
			' expansion indicator, so each row can raise the expand events that drive the overlay.
			.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
			With .Override
				' Transparent rows and level-150 cells and headers let the background image show
				' through once alpha blending is on.
				.RowAppearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
				.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Always
				.RowAlternateAppearance = .RowAppearance
				.CellAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
				.CellAppearance.AlphaLevel = 150
				.HeaderAppearance.AlphaLevel = 150
				.HeaderAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			End With
			' With one row scroll region, the ActiveRowScrollRegion that ExpandRow measures and
			' scrolls is the only region.
			.MaxRowScrollRegions = 1
		End With


	End Sub

	Private Sub gridAccessViewOuter_BeforeRowDeactivate(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gridAccessViewOuter.BeforeRowDeactivate

		' Collapsing the row being left raises AfterRowCollapsed, which hides the overlay and
		' restores that row's spacing.
		gridAccessViewOuter.ActiveRow.Expanded = False

	End Sub

	Private Sub gridAccessViewOuter_BeforeRowExpanded(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles gridAccessViewOuter.BeforeRowExpanded

		' ExpandRow takes Cancel ByRef and may set it to block the expansion.
		ExpandRow(gridAccessViewOuter, gridAccessViewInner, e.Row, e.Cancel)

		If Not e.Cancel Then

			m_ExpandedRow = e.Row

		End If

	End Sub

	Private Sub ExpandRow(ByVal OuterGrid As UltraGrid, ByVal InnerGrid As UltraGrid, ByVal Row As UltraGridRow, ByRef Cancel As Boolean)

		If Row Is Nothing Then
			Exit Sub
		End If
		If (OuterGrid Is Nothing) Then
			Exit Sub
		End If
		If (InnerGrid Is Nothing) Then
			Exit Sub
		End If

		'Just in case there is another row currently expanded-
		'we want to collapse the active row in the outer grid
		If Not Nothing Is OuterGrid.ActiveRow Then
			' Another row may already be expanded, so it is collapsed and the new row is
			' activated. If activation is refused and ActiveRow stays the same, the expansion is
			' cancelled.
			If Not Row Is OuterGrid.ActiveRow Then

				OuterGrid.ActiveRow.Expanded = False
				OuterGrid.ActiveRow = Row

				If Not Row Is OuterGrid.ActiveRow Then
					Cancel = True
					Exit Sub
				End If

			End If
		End If

        ' A row whose ID is DBNull has no key for the traveler lookup, so it cannot expand.
        If Row.Cells("ID").Value Is System.DBNull.Value Then
            Cancel = True
            Exit Sub
        End If


		'Retrieve the table with the space travelers for the selected space flight
        Dim SpaceFlightsDS As New DataSet
        ' When no DataSet comes back, the method returns without setting Cancel.
        SpaceFlightsDS = (New SpaceFlightsData("")).GetSpaceTravelers(CInt(Row.Cells("ID").Value))
		If (SpaceFlightsDS Is Nothing) Then
			Exit Sub
		End If


		' Counts the rows of the first table only, and this count alone sets the overlay's height.
		Dim numberOfTravelers As Integer = SpaceFlightsDS.Tables(0).Rows.Count

		Dim rowHeightExpanded As Integer

		With InnerGrid
			'Set the data source
			gridAccessViewInner.DataSource = SpaceFlightsDS

			'Hide the grid-for now
			.Left = -25000									' Move off-screen
			' The grid is made visible while it is off-screen, so it lays out and reports real row
			' and header heights without flashing on screen.
			.Visible = True
			' It takes the width it will have under the row first, so that the scroll bars it needs at that width are counted below.
			.Width = OuterGrid.Width - (OuterGrid.DisplayLayout.Bands(0).GetOrigin(Infragistics.Win.UltraWinGrid.BandOrigin.RowCellArea) + OuterGrid.ActiveColScrollRegion.Left + (OuterGrid.ActiveColScrollRegion.Width - OuterGrid.ActiveColScrollRegion.GetClientWidth(OuterGrid.ActiveRowScrollRegion)))

			'Figure out the height of the expanded row in the outer grid
			If numberOfTravelers > 0 Then rowHeightExpanded = .GetRow(ChildRow.First).Height * numberOfTravelers
			'Add in the header height of the inner grid
			rowHeightExpanded += .DisplayLayout.Bands(0).Columns(0).Header.Height

			' The needed height is the first row's height times the traveler count, plus the
			' header, plus whatever the scroll region loses to a horizontal scrollbar. With 20 px
			' rows, 3 travelers, a 22 px header and a 17 px bar, that gives 99. With no travelers,
			' only the header and the bar remain.
			With .DisplayLayout.ColScrollRegions(0)
				'Make certain that the height of the col scroll region is     
				'       the same height that is taken up by the expanded row 
				rowHeightExpanded += (.Height - .GetClientHeight(InnerGrid.ActiveRowScrollRegion))
			End With
		End With

		'Save offset into Tag property for later use
        Row.Tag = Row.RowSpacingAfter

		'Ensure that the active row is visible
		OuterGrid.ActiveRowScrollRegion.ScrollRowIntoView(Row)

		'Get location to which to place inner grid
		Dim uie As Infragistics.Win.UIElement = Row.GetUIElement(OuterGrid.ActiveRowScrollRegion)
        ' When the row has no UI element in the region even after scrolling, there is nowhere to
        ' anchor the overlay. The expansion is cancelled and the spacing saved in Tag is put back.
        If uie Is Nothing Then
            Cancel = True
            Row.RowSpacingAfter = CInt(Row.Tag)
            Exit Sub
        End If

        ' Both values are in outer-grid coordinates. The top sits 2 px below the row, and the left
        ' lines up with the band's cell area shifted by the column scroll position.
        Dim innerGridTop As Integer = uie.Rect.Bottom + 2
		Dim innerGridLeft As Integer = OuterGrid.DisplayLayout.Bands(0).GetOrigin(Infragistics.Win.UltraWinGrid.BandOrigin.RowCellArea) + OuterGrid.ActiveColScrollRegion.Left

		'RowSpacingAfter space in order for the inner grid to look nice
		Row.RowSpacingAfter = rowHeightExpanded + 4

		'Make certain that it fits on the screen
		If rowHeightExpanded > (OuterGrid.Height - innerGridTop) Then
			' Only the overlay is clamped to end at the grid's bottom. With a grid height of 400
			' and a top of 350, a need of 99 becomes 50.
			rowHeightExpanded = OuterGrid.Height - innerGridTop
		End If

		' Adding the outer grid's Left and Top turns grid coordinates into form coordinates. The
		' width leaves out the vertical scrollbar, measured as the region width minus its client
		' width.
		InnerGrid.SetBounds(innerGridLeft + OuterGrid.Left, innerGridTop + OuterGrid.Top, OuterGrid.Width - (innerGridLeft + (OuterGrid.ActiveColScrollRegion.Width - OuterGrid.ActiveColScrollRegion.GetClientWidth(OuterGrid.ActiveRowScrollRegion))), rowHeightExpanded)

	End Sub

	Private Function GetRSRClientHeight(ByVal RSR As Infragistics.Win.UltraWinGrid.RowScrollRegion) As Integer

		' The region element's height minus the height of band 0's first header, in the layout's
		' active column scroll region.
		Return RSR.GetUIElement(RSR.Layout.Grid.ActiveColScrollRegion).Rect.Height - RSR.Layout.Bands(0).Columns(0).Header.Height

	End Function

	Private Sub gridAccessViewOuter_BeforeRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowRegionScrollEventArgs) Handles gridAccessViewOuter.BeforeRowRegionScroll

		' The overlay is placed at a fixed point and would not follow a scrolling row, so the
		' active row is collapsed first.
		If Not Nothing Is gridAccessViewOuter.ActiveRow Then
			gridAccessViewOuter.ActiveRow.Expanded = False
		End If
	End Sub

	Private Sub chkAddNewBoxes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAddNewBoxes.CheckedChanged

		If chkAddNewBoxes.Checked Then
			gridAccessViewOuter.DisplayLayout.AddNewBox.Hidden = False
		Else
			gridAccessViewOuter.DisplayLayout.AddNewBox.Hidden = True
		End If

	End Sub

	Private Sub chkEnableAlphaBlending_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableAlphaBlending.CheckedChanged

		' Each grid loads its own copy of the image, so each can be disposed on its own when
		' blending is turned off.
		If chkEnableAlphaBlending.Checked Then

			Dim graphicsPath As String = clsSamplesPath.GraphicsPath
			With gridAccessViewOuter.DisplayLayout.Appearance
				.ImageBackground = Image.FromFile(graphicsPath & "/Backgrounds/nasa_saturn_montage.jpg")
				.ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.Form
				.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Tiled
			End With
			With gridAccessViewInner.DisplayLayout.Appearance
				.ImageBackground = Image.FromFile(graphicsPath & "/Backgrounds/nasa_saturn_montage.jpg")
				.ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.Form
				.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Tiled


			End With
			Me.gridAccessViewInner.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Standard
			Me.gridAccessViewOuter.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Standard
		Else
			Me.gridAccessViewInner.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
			Me.gridAccessViewOuter.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
			' Each image is detached before it is disposed, so the grid never paints a disposed
			' image.
			Dim oldGridAccessViewInnerImage As Image = gridAccessViewInner.DisplayLayout.Appearance.ImageBackground
			gridAccessViewInner.DisplayLayout.Appearance.ImageBackground = Nothing
			If Not oldGridAccessViewInnerImage Is Nothing Then oldGridAccessViewInnerImage.Dispose()
			Dim oldGridAccessViewOuterImage As Image = gridAccessViewOuter.DisplayLayout.Appearance.ImageBackground
			gridAccessViewOuter.DisplayLayout.Appearance.ImageBackground = Nothing
			If Not oldGridAccessViewOuterImage Is Nothing Then oldGridAccessViewOuterImage.Dispose()

		End If

	End Sub

	Private Sub gridAccessViewInner_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridAccessViewInner.InitializeLayout

		With e.Layout
			With .Bands(0)

				.AddButtonCaption = "SpaceFlight &Passengers"

			End With


			With .Appearance
				Dim graphicsPath As String = clsSamplesPath.GraphicsPath
				' With a Form origin, the tiled image lines up with the outer grid's, and the
				' overlay blends into the surface behind it.
				.ImageBackground = Image.FromFile(graphicsPath & "/Backgrounds/nasa_saturn_montage.jpg")
				.ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.Form
				.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Tiled


			End With
			.Override.HeaderAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.RowAppearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
			.Override.CellAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.CellAppearance.AlphaLevel = 150
			.Override.HeaderAppearance.AlphaLevel = 150
			.Override.HeaderAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel

		End With


	End Sub

	Private Sub gridAccessViewOuter_AfterRowCollapsed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles gridAccessViewOuter.AfterRowCollapsed

		' The grid is moved off-screen instead of hidden, the way ExpandRow keeps it. The spacing
		' saved in Tag is restored, which assumes ExpandRow stored an Integer there.
		gridAccessViewInner.Left = -25000									' Move off-screen
		e.Row.RowSpacingAfter = CType(e.Row.Tag, Integer)
		m_ExpandedRow = Nothing

	End Sub

#End Region


End Class
End Namespace
#End Region
