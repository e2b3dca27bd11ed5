Public Class SamplesForm
#Region "Constructor"
	Public Sub New()
		' The theme is loaded before InitializeComponent. When the resource is not found, loading
		' is skipped and the default look stays.
		Using s = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If s IsNot Nothing Then
				Infragistics.Win.AppStyling.StyleManager.Load(s)
			End If
		End Using
		InitializeComponent()
		AddHandler Load, AddressOf SamplesForm_Load
		AddHandler ultraLiveTileView1.ApplicationBarInitializing, AddressOf UltraLiveTileView1_ApplicationBarInitializing
		AddHandler ultraLiveTileView1.MouseDown, AddressOf UltraLiveTileView1_MouseDown
		AddHandler ultraLiveTileView1.MouseUp, AddressOf UltraLiveTileView1_MouseUp
	End Sub
#End Region 'Constructor

#Region "Private Methods"
#Region "EmployeeControl"
	Private m_employeeControl As EmployeeControl

	''' <summary>
	''' Created on first use, and only then set as the popup's content, so the popup has no content
	''' until the first tile click.
	''' </summary>
	Private ReadOnly Property EmployeeControl As EmployeeControl
		Get
			If m_employeeControl Is Nothing Then
				m_employeeControl = New EmployeeControl()
				UltraPeekPopup1.Content = m_employeeControl
			End If

			Return m_employeeControl
		End Get
	End Property

#End Region 'EmployeeControl

#End Region 'Private Methods

#Region "InitializeSample"
#Region "InitializeSample"

	Public Sub InitializeSample()
		' Have the form manager set the text in the form's caption based on the assembly resources
		ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

		' load the images for the splitters via the form manager
		FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

		' Initialize the sample's description.
		sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

		' Initialize SampleInfoControl with text and file paths.
		sampleInfo.SampleTitle = My.Resources.CodeViewer
		sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
	End Sub

#End Region 'InitializeSample
#End Region 'InitializeSample

#Region "Control Event Handlers"

#Region "SamplesForm_Load"
	Private Sub SamplesForm_Load(sender As Object, e As EventArgs)
		' Initialize Sample and LiveTileView style and appearance
		InitializeSample()

		' Load some sample data 
		Dim employeesDataSet = New DataSet()
		Dim currentAssembly = System.Reflection.Assembly.GetExecutingAssembly()
		Using employeesXmlStream = currentAssembly.GetManifestResourceStream("Infragistics.Samples.Employees.xml")
			Using employeesXsdStream = currentAssembly.GetManifestResourceStream("Infragistics.Samples.Employees.xsd")
				' The schema is read before the data so the columns come in typed. Without it,
				' inferred columns would be strings and Field(Of Byte())("Photo") at tile creation
				' would fail.
				employeesDataSet.ReadXmlSchema(employeesXsdStream)
				employeesDataSet.ReadXml(employeesXmlStream)
			End Using
		End Using

		' Add a group of Employee tiles
		Dim tileGroup = ultraLiveTileView1.Groups.Add("Contacts", My.Resources.GroupText)

		' Create a tile per employee 
		For Each employee As DataRow In employeesDataSet.Tables("Employees").Rows
			Dim employeeTile = New Win.UltraWinLiveTileView.StaticTile()
			' Every tile carries its DataRow in Tag; MouseUp casts Tag straight back to DataRow,
			' so any tile added without one breaks the click handler.
			employeeTile.Tag = employee
			employeeTile.CurrentSize = Win.UltraWinLiveTileView.TileSize.Medium
			' Shown as "LastName, FirstName", e.g. "Smith, Jane".
			employeeTile.DefaultView.Text = String.Format("{0}, {1}", employee.Field(Of String)("LastName"), employee.Field(Of String)("FirstName"))

			' stream and success are filled by GetImage, but the result relies only on the
			' returned image.
			Dim stream As System.IO.Stream = Nothing
			Dim success As Boolean = False
			employeeTile.DefaultView.Image.AllResolutions.Image = Infragistics.Win.EmbeddableImageRenderer.GetImage(employee.Field(Of Byte())("Photo"), Color.Transparent, stream, success)
			tileGroup.Tiles.Add(employeeTile)
		Next employee

		' Initialize Positioning control
		For Each positioningValue As Positioning In [Enum].GetValues(GetType(Positioning))
			' Display text is looked up under "Positioning" plus the enum name, e.g.
			' "PositioningCurrentMouseLocation". A missing key leaves the item without text.
			cbePositioning.Items.Add(positioningValue, My.Resources.Resources.ResourceManager.GetString(String.Format("Positioning{0}", positioningValue)))
		Next positioningValue

		cbePositioning.Value = Positioning.RelativeToTileUIElement

		' Initialize Peek Location control to the UltraPeekPopup's PeekLocation
		cbePeekLocation.DataSource = [Enum].GetValues(GetType(Win.Peek.PeekLocation))
		' The current value is set before the handler is attached, so this initial assignment does
		' not write back to the popup.
		cbePeekLocation.Value = UltraPeekPopup1.PeekLocation
		AddHandler cbePeekLocation.SelectionChanged, AddressOf cbePeekLocation_SelectionChanged

		' Initialize Auto hide delay control to the UltraPeekPopup's AutoHideDelay
		nmeAutoHideDelay.Value = UltraPeekPopup1.AutoHideDelay
		AddHandler nmeAutoHideDelay.ValueChanged, AddressOf nmeAutoHideDelay_ValueChanged

		' Initialize Caption margin control to the UltraPeekPopup's CaptionMargin
		nmeCaptionMargin.Value = Nothing
		AddHandler nmeCaptionMargin.ValueChanged, AddressOf nmeCaptionMargin_ValueChanged

		' Initialize Content margin control to the UltraPeekPopup's ContentMargin
		nmeContentMargin.Value = Nothing
		AddHandler nmeContentMargin.ValueChanged, AddressOf nmeContentMargin_ValueChanged

		' To address WGA 20122 issue, default the EditorWithMaskSettings.SpinWrapBehavior property to Allow.
		Win.EditorWithMask.SpinWrapBehaviorDefault = Win.UltraWinEditors.SpinWrapBehavior.Allow

	End Sub
#End Region 'SamplesForm_Load

#Region "UltraLiveTileView1_ApplicationBarInitializing"
	''' <summary>
	''' Cancelling here keeps the application bar from ever showing.
	''' </summary>
	Private Sub UltraLiveTileView1_ApplicationBarInitializing(sender As Object, e As Win.UltraWinLiveTileView.ApplicationBarInitializingEventArgs)
		' We do not intend to show the application bar for this sample.
		e.Cancel = True
	End Sub
#End Region 'UltraLiveTileView1_ApplicationBarInitializing

#Region "UltraLiveTileView1_MouseDown"
	''' <summary>
	''' Closing on MouseDown lets the following MouseUp reopen the popup for the newly clicked tile.
	''' </summary>
	Private Sub UltraLiveTileView1_MouseDown(sender As Object, e As MouseEventArgs)
		' If the tile view is clicked (MouseDown is raised before MouseUp), 
		' then close the Peek Popup if it is showing. For this sample we 
		' prefer to Peek from MouseUp.
		UltraPeekPopup1.Close()
	End Sub
#End Region 'UltraLiveTileView1_MouseDown

#Region "UltraLiveTileView1_MouseUp"
	Private Sub UltraLiveTileView1_MouseUp(sender As Object, e As MouseEventArgs)
		' Determine if a Tile is clicked
		Dim clickedTile = ultraLiveTileView1.TileFromPoint(e.Location)

		' Clicks on empty space only close the popup and show nothing.
		If clickedTile IsNot Nothing Then
			' An Employee Tile has been clicked, initialize the EmployeeControl with
			' the Employee represented by the clicked tile.
			EmployeeControl.EmployeeRow = CType(clickedTile.Tag, DataRow)

			' Use the Employee's first and last names as the UltraPeekPopup Caption 
			UltraPeekPopup1.Caption = String.Format("{0} {1}", EmployeeControl.EmployeeRow("FirstName"), EmployeeControl.EmployeeRow("LastName"))

			' Depending upon the Positioning, show UltraPeekPopup filling the 
			' EmployeeControl with the employee image and details. 
			Select Case DirectCast(cbePositioning.Value, Positioning)
				Case Positioning.CurrentMouseLocation

					UltraPeekPopup1.Show(DirectCast(cbePeekLocation.Value, Win.Peek.PeekLocation))
				Case Positioning.RelativeToTileUIElement
					' To peek from the Tile use the tile view's UIElement to find the clicked tile's UIElement 
					Dim tileElement = ultraLiveTileView1.UIElement.GetDescendant(GetType(Win.UltraWinLiveTileView.UIElements.TileUIElement), clickedTile)

					' If the tile's UI element is not found, no popup is shown.
					If IsNothing(tileElement) = False Then
						UltraPeekPopup1.Show(tileElement, DirectCast(cbePeekLocation.Value, Win.Peek.PeekLocation))
					End If
			End Select
		End If
	End Sub
#End Region 'UltraLiveTileView1_MouseUp
#End Region 'Control Event Handlers

#Region "CodeEnable And Value"

#Region "cbePeekLocation_SelectionChanged"
	Private Sub cbePeekLocation_SelectionChanged(selectionChangedSender As Object, selectionChangedArgs As EventArgs)
		' Set UltraPeekPopup1.PeekLocation to the value selected in the combo 
		UltraPeekPopup1.PeekLocation = DirectCast(cbePeekLocation.Value, Win.Peek.PeekLocation)
	End Sub
#End Region 'cbePeekLocation_SelectionChanged

#Region "nmeAutoHideDelay_ValueChanged"
	''' <summary>
	''' The editor limits the value to 0 to 10000 in steps of 1000 and does not allow null, so the
	''' cast always has a number.
	''' </summary>
	Private Sub nmeAutoHideDelay_ValueChanged(autoHideDelayValueChangedSender As Object, autoHideDelayValueChangedArgs As EventArgs)
		' Set UltraPeekPopup1.AutoHideDelay to the value selected in the numeric
		UltraPeekPopup1.AutoHideDelay = CType(nmeAutoHideDelay.Value, Integer)
	End Sub
#End Region 'nmeAutoHideDelay_ValueChanged

#Region "nmeCaptionMargin_ValueChanged"
	Private Sub nmeCaptionMargin_ValueChanged(captionMarginValueChangedSender As Object, captionMarginValueChangedArgs As EventArgs)
		' If Caption margin is still the default, set UltraPeekPopup1.CaptionMargin to 
		' nothing; otherwise, set UltraPeekPopup1.CaptionMargin to the value selected 
		' in the nmeCaptionMargin combo.
		If IsNothing(nmeCaptionMargin.Value) Or nmeCaptionMargin.Value Is System.DBNull.Value Then
			UltraPeekPopup1.CaptionMargin = Nothing
		Else
			' One value pads all four sides; with the editor range 1 to 25, picking 5 gives
			' Padding(5, 5, 5, 5).
			UltraPeekPopup1.CaptionMargin = New Padding(CType(nmeCaptionMargin.Value, Integer))
		End If
	End Sub
#End Region 'nmeCaptionMargin_ValueChanged

#Region "nmeContentMargin_ValueChanged"
	Private Sub nmeContentMargin_ValueChanged(contentMarginValueChangedSender As Object, contentMarginValueChangedArgs As EventArgs)
		' If Content margin is still the default, set UltraPeekPopup1.ContentMargin to 
		' nothing; otherwise, set UltraPeekPopup1.ContentMargin to the value selected 
		' in the nmeContentMargin combo.
		If IsNothing(nmeContentMargin.Value) Or nmeContentMargin.Value Is System.DBNull.Value Then
			UltraPeekPopup1.ContentMargin = Nothing
		Else
			' Same rule as the caption margin: a value of 3 gives Padding(3, 3, 3, 3) on every
			' side.
			UltraPeekPopup1.ContentMargin = New Padding(CType(nmeContentMargin.Value, Integer))
		End If
	End Sub
#End Region 'nmeContentMargin_ValueChanged
#End Region 'CodeEnable And Value

End Class
