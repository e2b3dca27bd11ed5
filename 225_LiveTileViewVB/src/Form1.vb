' Fills an Infragistics live tile view with sample tiles and lets the user add or remove groups,
' add tiles, change the resolution scale and run a photo slideshow. Form1Load builds the "Tile
' Samples" group, picks a resolution and stores the group count in _grpCount, which the add and
' remove handlers keep in step with the label and _tileGroup. Tile clicks open web pages, swap the
' Photos tile between two image sets, or hide the tile view and show a PictureBox that a
' DispatcherTimer cycles through. The Back button stops that timer and brings the tile view back.
' All images load from a folder path relative to the working directory.
#Region "Namespaces"
Imports System.Globalization
Imports System.Windows.Threading
Imports Infragistics.Win.UltraWinLiveTileView

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region "Private Fields"

	''' <summary>
	''' Group that new tiles go to. It is the newest group after an add, the last remaining group
	''' after a removal, and Nothing when there are no groups.
	''' </summary>
	Private _tileGroup As TileGroup
	''' <summary>
	''' Kept equal to Groups.Count. The add handler increments it and the remove handler reads it
	''' back from the collection.
	''' </summary>
	Private _grpCount As Integer
	Private _tileView As LiveTileView
	Private _mediumTile As LiveTile
	Private _wideTile As LiveTile
	Private _largeTile As LiveTile
	''' <summary>
	''' Holds the tiles from the last non-empty selection. An empty selection leaves it as it was.
	''' </summary>
	Private _selectedTiles As List(Of LiveTile)
	''' <summary>
	''' Created on the first ShowPhotos call and reused on every later show.
	''' </summary>
	Private _timer As DispatcherTimer
	''' <summary>
	''' Created in Form1Load only when at least one group exists. ShowPhotos fills it once and keeps
	''' it for later shows.
	''' </summary>
	Private _imagesForPictureBox As List(Of Image)
	Private _pictureBox As PictureBox
	''' <summary>
	''' Index of the image the next TimerTick shows. It wraps to 0 and is not reset on Back, so a
	''' new show continues where the last one stopped.
	''' </summary>
	Private _nextPicture As Integer
	''' <summary>
	''' True means the next Photos click puts in the single Caribbean bitmap; False means it
	''' restores the per-scale photos images. It flips after every click.
	''' </summary>
	Private _photoSwitch As Boolean = True
	Private _image As Image

#End Region

#Region "Private Constants"

	#Region "Image Names"
	''' <summary>
	''' File paths are built as ImagePath &amp; name &amp; size &amp; ImageExt. For example
	''' "photos-" &amp; "75x75" &amp; ".png" gives "..\..\..\Images\photos-75x75.png".
	''' </summary>
	Private Const ImagePath As String = "..\..\..\Images\"
	Private Const ImageExt As String = ".png"
	Private _dayOfWeek As Integer = -1

	Private Const SmallImageName01 As String = "Small_Tile_01_"
	Private Const SmallImageName02 As String = "Small_Tile_02_"
	Private Const MediumImageName As String = "Medium_Tile_01_"
	Private Const WideImageName As String = "Wide_Tile_01_"
	Private Const LargeImageName As String = "Large_Tile_01_"
	Private Const Picture1LargeCollection As String = "Picture1-Large-558"
	Private Const Picture2LargeCollection As String = "Picture2-Large-558"
	Private Const Picture3LargeCollection As String = "Picture3-Large-558"
	Private Const Picture4LargeCollection As String = "Picture4-Large-558"
	Private Const Picture1WideCollection As String = "nyc1-Large-558"
	Private Const Picture2WideCollection As String = "nyc2-Large-558"
	Private Const Picture3WideCollection As String = "nyc3-Large-558"
	Private Const Picture4WideCollection As String = "nyc4-Large-558"
	Private Const Picture5WideCollection As String = "nyc5-Large-558"
	Private Const WeatherPicture As String = "Weather_notext_"


	''' <summary>
	''' Square sizes, one per resolution scale. For medium tiles they are 75 at 100%, 105 at 140%,
	''' 135 at 180% and 60 at 80% (75 × 1.4 = 105, 75 × 0.8 = 60). Small images use 40, 56, 72 and
	''' 32.
	''' </summary>
	Private Const Size32X32 As String = "32x32"
	Private Const Size40X40 As String = "40x40"
	Private Const Size56X56 As String = "56x56"
	Private Const Size72X72 As String = "72x72"
	Private Const Size60X60 As String = "60x60"
	Private Const Size75X75 As String = "75x75"
	Private Const Size105X105 As String = "105x105"
	Private Const Size135X135 As String = "135x135"
	Private Const Size120X120 As String = "120x120"
	Private Const Size150X150 As String = "150x150"
	Private Const Size210X210 As String = "210x210"
	Private Const Size270X270 As String = "270x270"
	Private Const Size248X248 As String = "248x248"
	Private Const Size310X310 As String = "310x310"
	Private Const Size434X434 As String = "434x434"
	Private Const Size558X558 As String = "558x558"


	''' <summary>
	''' Wide sizes follow the same scales from 310x150: 310 × 0.8 = 248, 310 × 1.4 = 434 and 310 ×
	''' 1.8 = 558.
	''' </summary>
	Private Const Size248X120 As String = "248x120"
	Private Const Size310X150 As String = "310x150"
	Private Const Size434X210 As String = "434x210"
	Private Const Size558X270 As String = "558x270"

#End Region


#End Region

#Region "Controls"

	Private components As System.ComponentModel.IContainer

#End Region

	Public Sub New()
		InitializeComponent()
	End Sub

	#Region "Form Load"

	Private Sub Form1Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Back only makes sense while the tile view is hidden, so it starts out disabled.
		btnBackToTileView.Enabled = Not UltraLiveTileView1.Visible
		btnBackToTileView.Appearance.Image = New Bitmap(ImagePath & "Back_Arrow.png")
		lblGroupCount.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
		lblGroupCount.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
		AddTileSamples()
		_selectedTiles = New List(Of LiveTile)()

		' Picking an item lets the ValueChanged handler map that item's DataValue to a
		' ResolutionScale.
		ultraComboTileResolution.SelectedIndex = 1

		_grpCount = UltraLiveTileView1.Groups.Count
		lblGroupCount.Text = _grpCount.ToString(CultureInfo.InvariantCulture)
		' Replaces the group that AddTileSamples left in _tileGroup with the first group, or
		' Nothing if there are no groups.
		_tileGroup = If(_grpCount > 0, UltraLiveTileView1.Groups(0), Nothing)

		If _tileGroup IsNot Nothing Then
			InitializeGroup(_tileGroup)
			_imagesForPictureBox = New List(Of Image)()
		End If


	End Sub

	#End Region

	#Region "Groups and Tiles"

	Private Sub OnAddGroupClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddGroup.Click
		' The key uses Count + 1, so with two groups the new key is "Group3". The visible text
		' uses the incremented _grpCount, which gives the same number only while _grpCount equals
		' Count.
		_tileGroup = UltraLiveTileView1.Groups.Add("Group" & (UltraLiveTileView1.Groups.Count + 1).ToString(CultureInfo.InvariantCulture))
		_grpCount += 1
		InitializeGroup(_tileGroup)
		_tileGroup.Text = String.Format("Group {0}", _grpCount)
		lblGroupCount.Text = _grpCount.ToString(CultureInfo.InvariantCulture)
	End Sub

	Private Sub OnAddStaticTileClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddStaticTile.Click
		AddStaticTile()
	End Sub

	#End Region

	#Region "Tile Clicks"

	Private Sub UltraLiveTileView1TileClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinLiveTileView.TileClickEventArgs) Handles UltraLiveTileView1.TileClick

		' Always True, so "Case result" matches when _photoSwitch is True.
		Dim result As Boolean = True
		If e.Tile.Key = "Google Chrome" Then
			Process.Start("http://www.google.com")
		End If

		If e.Tile.Key = "Internet Explorer" Then
			Process.Start("http://www.microsoft.com/")
		End If

		If e.Tile.Key = "Firefox" Then
			Process.Start("http://www.mozilla.org")
		End If

		If e.Tile.Key = "Photos" Then
			Dim myTile = TryCast(e.Tile, StaticTile)
			If myTile IsNot Nothing Then
				Dim nameOfImage As String = String.Empty
				' The current eight images are saved before any are replaced, so they can be
				' disposed after the swap. When all eight slots hold one shared bitmap, it appears
				' eight times here, and repeated Dispose calls on it do no harm.
				Dim oldImages As Image() = {myTile.DefaultView.Image.Scale100Percent.Image, myTile.DefaultView.Image.Scale140Percent.Image, myTile.DefaultView.Image.Scale180Percent.Image, myTile.DefaultView.Image.Scale80Percent.Image, myTile.SmallImage.Scale100Percent.Image, myTile.SmallImage.Scale140Percent.Image, myTile.SmallImage.Scale180Percent.Image, myTile.SmallImage.Scale80Percent.Image}
				Select Case _photoSwitch
					Case result

						' One 75x75 bitmap goes into every default-view and small-image scale
						' slot, and image scaling is switched off.
						_image = New Bitmap(ImagePath & "Caribbean-Medium-75.png")
						myTile.DefaultView.Image.Scaling = Infragistics.Win.UltraWinLiveTileView.ImageScaling.No
						myTile.DefaultView.Image.Scale100Percent.Image = _image
						myTile.DefaultView.Image.Scale140Percent.Image = _image
						myTile.DefaultView.Image.Scale180Percent.Image = _image
						myTile.DefaultView.Image.Scale80Percent.Image = _image


						myTile.SmallImage.Scale100Percent.Image = _image
						myTile.SmallImage.Scale140Percent.Image = _image
						myTile.SmallImage.Scale180Percent.Image = _image
						myTile.SmallImage.Scale80Percent.Image = _image

					Case False

						nameOfImage = "photos-"
						' Each scale slot gets its own file, using the square sizes listed with
						' the constants.
						myTile.DefaultView.Image.Scale100Percent.Image = New Bitmap(ImagePath & nameOfImage & Size75X75 & ImageExt)
						myTile.DefaultView.Image.Scale140Percent.Image = New Bitmap(ImagePath & nameOfImage & Size105X105 & ImageExt)
						myTile.DefaultView.Image.Scale180Percent.Image = New Bitmap(ImagePath & nameOfImage & Size135X135 & ImageExt)
						myTile.DefaultView.Image.Scale80Percent.Image = New Bitmap(ImagePath & nameOfImage & Size60X60 & ImageExt)


						myTile.SmallImage.Scale100Percent.Image = New Bitmap(ImagePath & nameOfImage & Size40X40 & ImageExt)
						myTile.SmallImage.Scale140Percent.Image = New Bitmap(ImagePath & nameOfImage & Size56X56 & ImageExt)
						myTile.SmallImage.Scale180Percent.Image = New Bitmap(ImagePath & nameOfImage & Size72X72 & ImageExt)
						myTile.SmallImage.Scale80Percent.Image = New Bitmap(ImagePath & nameOfImage & Size32X32 & ImageExt)

				End Select
				For Each oldImage As Image In oldImages
					If oldImage IsNot Nothing Then oldImage.Dispose()
				Next
				_photoSwitch = Not _photoSwitch

			End If
		End If

		' The image-collection tile opens the slideshow and enables the way back.
		If e.Tile.Key = "LT_Wide_Image_Collection" Then
			ShowPhotos()
			btnBackToTileView.Enabled = True
		End If
	End Sub
	#End Region

	#Region "Show Photos in Live tile Group with Pictureboxes"

	Public Sub ShowPhotos()
		' Hiding the tile view leaves Panel2 free for the PictureBox that fills it.
		UltraLiveTileView1.Visible = False


		Dim ltColl = New List(Of String)() From { _
			"nyc-1", "nyc-2", _
			"nyc-3", "nyc-4" _
		}
		' A new PictureBox is made on each show. Its Name must stay "pictureBox" because the Back
		' handler removes it with RemoveByKey.
		_pictureBox = New PictureBox() With { _
			.Name = "pictureBox", _
			.Dock = DockStyle.Fill _
		}
		' The four images are loaded once into the list that TimerTick cycles through.
		If _imagesForPictureBox.Count = 0 Then
			For Each tleTile As String In ltColl
				_image = New Bitmap(ImagePath & tleTile & ImageExt)
				_imagesForPictureBox.Add(_image)
			Next
		End If

		SplitContainer1.Panel2.Controls.Add(_pictureBox)
		' The Tick handler is attached once, when the timer is first created. Attaching it on
		' every show would run TimerTick more than once per tick.
		If _timer Is Nothing Then
			_timer = New DispatcherTimer()
			AddHandler _timer.Tick, AddressOf TimerTick
		End If
		' A zero interval makes the first tick, and so the first picture, appear at once.
		' TimerTick then sets the regular delay.
		_timer.Interval = TimeSpan.FromSeconds(0)

		_timer.Start()
	End Sub

	Private Sub TimerTick(ByVal sender As Object, ByVal e As EventArgs)
		' Wraps the index. With four images, _nextPicture reaches 4 after the last one and goes
		' back to 0.
		If _nextPicture > _imagesForPictureBox.Count - 1 Then
			_nextPicture = 0
		End If
		_pictureBox.Image = _imagesForPictureBox(_nextPicture)
		_nextPicture += 1
		' Every tick after the first comes two seconds later.
		_timer.Interval = TimeSpan.FromSeconds(2)
	End Sub

	#End Region

	#Region "Remove Groups and Tiles"

	Private Sub OnRemoveGroupClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveGroup.Click
		If _grpCount > 0 Then
			' Removes the last group by its key. Indexing with _grpCount - 1 depends on _grpCount
			' matching the collection.
			UltraLiveTileView1.Groups.Remove(UltraLiveTileView1.Groups(_grpCount - 1).Key)
		End If
		' Reads the count back from the collection rather than decrementing, so the label and
		' _tileGroup match what actually remains.
		_grpCount = UltraLiveTileView1.Groups.Count
		lblGroupCount.Text = _grpCount.ToString(CultureInfo.InvariantCulture)
		_tileGroup = If(_grpCount > 0, UltraLiveTileView1.Groups(_grpCount - 1), Nothing)
	End Sub

	Private Sub OnRemoveTileClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveLastTile.Click
		If _grpCount > 0 Then
			RemoveTile(UltraLiveTileView1.Groups(_grpCount - 1))
		End If
	End Sub

	#End Region

	#Region "Collapsed, Expanded State"

	Private Sub OnUltraComboTileResolutionValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboTileResolution.ValueChanged
		' Only "80", "100", "140" and "180" change the scale. Any other DataValue leaves it as it
		' was.
		Select Case ultraComboTileResolution.SelectedItem.DataValue.ToString()
			Case "80"
				UltraLiveTileView1.ResolutionScale = Infragistics.Win.UltraWinLiveTileView.ResolutionScale.Scale80Percent

				Exit Select
			Case "100"
				UltraLiveTileView1.ResolutionScale = Infragistics.Win.UltraWinLiveTileView.ResolutionScale.Scale100Percent

				Exit Select
			Case "140"
				UltraLiveTileView1.ResolutionScale = Infragistics.Win.UltraWinLiveTileView.ResolutionScale.Scale140Percent

				Exit Select
			Case "180"
				UltraLiveTileView1.ResolutionScale = Infragistics.Win.UltraWinLiveTileView.ResolutionScale.Scale180Percent

				Exit Select
		End Select
	End Sub

	Private Sub OnUltraComboEditorTileSelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraComboEditor_TileSelection.SelectionChanged
		Dim tileSize As String = ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString()
		' The size word is read from character 4 onward. The first check takes six characters, so
		' every DataValue must be at least ten characters long, or Substring throws before the
		' Wide and Large checks run.
		If tileSize.Substring(4, 6) = "Medium" Then
			AddMediumTile(tileSize)
		ElseIf tileSize.Substring(4, 4) = "Wide" Then
			AddWideTile(tileSize)
		ElseIf tileSize.Substring(4, 5) = "Large" Then
			AddLargeTile(tileSize)
		End If
	End Sub

	Private Sub OnUltraLiveTileView1TileSelectionChanged(ByVal sender As Object, ByVal e As TileSelectionChangedEventArgs) Handles UltraLiveTileView1.TileSelectionChanged
		' Ignoring an empty selection keeps the previous tiles in _selectedTiles.
		If e.SelectedTiles.Count = 0 Then
			Return
		End If
		_selectedTiles.Clear()
		' Selected items that are not LiveTile instances are skipped.
		For Each selectedtitle In e.SelectedTiles
			Dim liveTile = TryCast(selectedtitle, LiveTile)
			If liveTile IsNot Nothing Then
				_selectedTiles.Add(liveTile)
			End If
		Next
	End Sub

	Private Sub OnBackToTileViewClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackToTileView.Click
		' Acts only while the slideshow timer is running, so a second press does nothing.
		If _timer IsNot Nothing AndAlso _timer.IsEnabled Then
			_timer.[Stop]()
			SplitContainer1.Panel2.Controls.RemoveByKey("pictureBox")
			' Only the PictureBox is disposed. The loaded bitmaps stay in _imagesForPictureBox for
			' the next show.
			_pictureBox.Dispose()
			UltraLiveTileView1.Visible = True

			btnBackToTileView.Enabled = False
		End If
	End Sub

	Private Sub UltraLiveTileView1_ExpandedStateChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinLiveTileView.ExpandedStateChangedEventArgs) Handles UltraLiveTileView1.ExpandedStateChanged
		' Every group's colours are set again after the expanded state changes, not only the group
		' that changed.
		For Each tgp As TileGroup In UltraLiveTileView1.Groups
			InitializeGroup(tgp)
		Next

	End Sub
	#End Region

	Public Sub InitializeGroup(ByVal currentGroup As TileGroup)
		' Dark colours with no gradient are set for both the normal and hot-tracked states, so a
		' hovered group differs only in its border.
		currentGroup.TextAreaAppearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)
		currentGroup.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)
		currentGroup.Appearance.HotTracking.BackColor = Color.FromArgb(30, 30, 30)
		currentGroup.Appearance.HotTracking.BackGradientStyle = Infragistics.Win.GradientStyle.None
		currentGroup.Appearance.Normal.BackColor = Color.FromArgb(30, 30, 30)
		currentGroup.Appearance.Normal.BackGradientStyle = Infragistics.Win.GradientStyle.None
	End Sub

	#Region "Tile Samples"

	Public Sub AddTileSamples()
		' Looks the group up by the key "Tile Samples" in the designer-defined Groups collection.
		_tileGroup = UltraLiveTileView1.Groups("Tile Samples")
		_tileGroup.Text = My.Resources.TileGroup_Text
		If _tileGroup IsNot Nothing Then
			InitializeGroup(_tileGroup)

			' Each browser tile's key must match a key checked in the TileClick handler for that
			' tile to open its page.
			Dim chromeTile As StaticTile = _tileGroup.Tiles.AddStaticTile("Google Chrome")
			chromeTile.CurrentSize = TileSize.Medium
			InitializeStaticTiles(chromeTile, "browser-Chrome-")

			Dim firefoxTile As StaticTile = _tileGroup.Tiles.AddStaticTile("Firefox")
			firefoxTile.CurrentSize = TileSize.Medium
			InitializeStaticTiles(firefoxTile, "browser-Firefox-")

			Dim ieTile As StaticTile = _tileGroup.Tiles.AddStaticTile("Internet Explorer")
			ieTile.CurrentSize = TileSize.Medium
			InitializeStaticTiles(ieTile, "browser-IE-")

			Dim photosTile As StaticTile = _tileGroup.Tiles.AddStaticTile("Photos")
			photosTile.CurrentSize = TileSize.Medium
			InitializeStaticTiles(photosTile, "Photos-")

			AddInitialLiveTileLarge()
			AddInitialLiveTileMedium()
			AddInitialTileWideImageCollection()
			AddInitialLiveTileWide()

			' These lines must come after the four Add calls above, because _wideTile is read here
			' and must already be assigned.
			_wideTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
			_wideTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)
		End If
	End Sub

	#End Region
End Class
