' Builds the sample content of a live tile view form. It adds static tiles and live tiles of
' medium, wide and large size to one group, and fills each live tile's default view with frames
' that are shown for 3 seconds each. It also loads two combo boxes with tile template names and
' resolution percentages, and starts a picture box slideshow on a DispatcherTimer. AddTileSamples
' must run first, because it stores the "Tile Samples" group in _tileGroup, which the other tile
' methods read. InitializeLiveTileViews stores each new live tile in its size's field and points
' _tileView at that tile's default view, and the callers then add frames through _tileView.
Option Infer On

Imports Infragistics.Win.UltraWinLiveTileView
Imports System.Windows.Threading

Namespace LiveTileView
Partial Public Class SampleForm
    Inherits Form

#Region "Fields"

#End Region

#Region "Constants"

#End Region

#Region "Methods"

#Region "InitializeLiveTileViews"

    ''' <summary>
    ''' Creates one live tile of the named size and gives it that size's colours. If tileGroup is
    ''' Nothing, or tileType is any string other than "Medium", "Wide" or "Large", nothing happens,
    ''' and _tileView and the size fields keep their earlier values. Each call replaces the size
    ''' field, so _mediumTile, _wideTile and _largeTile hold only the newest tile of that size.
    ''' </summary>
    Public Sub InitializeLiveTileViews(tileGroup As TileGroup, tileType As String)

        If tileGroup IsNot Nothing Then
            Select Case tileType

                Case "Medium"
                    ' The key is the group key, then the Tile_Medium resource text, then Count + 1
                    ' taken before the add. With a group key "G" and 3 tiles already present, the
                    ' key is "G", the resource text and "4". Formatting with the invariant culture
                    ' keeps the digits the same in every locale.
                    _mediumTile = tileGroup.Tiles.AddLiveTile(Convert.ToString(tileGroup.Key & My.Resources.Tile_Medium) & (tileGroup.Tiles.Count + 1).ToString(Globalization.CultureInfo.InvariantCulture))
                    _mediumTile.CurrentSize = TileSize.Medium
                    _tileView = _mediumTile.DefaultView
                    ' BackColor and BackColor2 get the same colour, so any gradient between them
                    ' shows as one solid fill. The selected and hot-tracking border colours are
                    ' the same for all three sizes; only the fill differs.
                    _mediumTile.Appearance.Normal.BackColor = Color.FromArgb(175, 35, 65)
                    _mediumTile.Appearance.Normal.BackColor2 = Color.FromArgb(175, 35, 65)
                    _mediumTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
                    _mediumTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

                Case "Wide"
                    ' The wide key is built the same way as the medium key, using the Tile_Wide
                    ' resource text.
                    _wideTile = tileGroup.Tiles.AddLiveTile(Convert.ToString(tileGroup.Key & My.Resources.Tile_Wide) & (tileGroup.Tiles.Count + 1).ToString(Globalization.CultureInfo.InvariantCulture))
                    _wideTile.CurrentSize = TileSize.Wide
                    _tileView = _wideTile.DefaultView
                    _wideTile.Appearance.Normal.BackColor = Color.FromArgb(27, 52, 74)
                    _wideTile.Appearance.Normal.BackColor2 = Color.FromArgb(27, 52, 74)
                    _wideTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
                    _wideTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

                Case "Large"
                    ' The large key is built the same way, using the Tile_Large resource text.
                    _largeTile = tileGroup.Tiles.AddLiveTile(Convert.ToString(tileGroup.Key & My.Resources.Tile_Large) & (tileGroup.Tiles.Count + 1).ToString(Globalization.CultureInfo.InvariantCulture))
                    _largeTile.CurrentSize = TileSize.Large
                    _tileView = _largeTile.DefaultView
                    _largeTile.Appearance.Normal.BackColor = Color.FromArgb(85, 65, 130)
                    _largeTile.Appearance.Normal.BackColor2 = Color.FromArgb(85, 65, 130)
                    _largeTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
                    _largeTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

            End Select
        End If

    End Sub

#End Region

#Region "InitializeComboEditors"

    ' ----------------------------------------------------------------------------
    ' INITIALIZE COMBO EDITORS
    ' ----------------------------------------------------------------------------
    Private Sub InitializeComboEditors()

        ' List of tiles to select
        cmbSelectLiveTile.Items.Add("TileMediumText01")
        ' Items are plain template names in display order, grouped by size: medium names first,
        ' then wide, then large.
        cmbSelectLiveTile.Items.Add("TileMediumText02")
        cmbSelectLiveTile.Items.Add("TileMediumText03")
        cmbSelectLiveTile.Items.Add("TileMediumText04")
        cmbSelectLiveTile.Items.Add("TileMediumBlock")
        cmbSelectLiveTile.Items.Add("TileMediumImage")
        cmbSelectLiveTile.Items.Add("TileWideText01")
        cmbSelectLiveTile.Items.Add("TileWideText02")
        cmbSelectLiveTile.Items.Add("TileWideText03")
        cmbSelectLiveTile.Items.Add("TileWideText04")
        cmbSelectLiveTile.Items.Add("TileWideText05")
        cmbSelectLiveTile.Items.Add("TileWideText06")
        cmbSelectLiveTile.Items.Add("TileWideText07")
        cmbSelectLiveTile.Items.Add("TileWideText08")
        cmbSelectLiveTile.Items.Add("TileWideText09")
        cmbSelectLiveTile.Items.Add("TileWideText10")
        cmbSelectLiveTile.Items.Add("TileWideText11")
        cmbSelectLiveTile.Items.Add("TileWideImage")
        cmbSelectLiveTile.Items.Add("TileWideImageCollection")
        cmbSelectLiveTile.Items.Add("TileWideImageAndText01")
        cmbSelectLiveTile.Items.Add("TileWideImageAndText02")
        cmbSelectLiveTile.Items.Add("TileWideBlockAndText01")
        cmbSelectLiveTile.Items.Add("TileWideBlockAndText02")
        cmbSelectLiveTile.Items.Add("TileWideSmallImageAndText01")
        cmbSelectLiveTile.Items.Add("TileWideSmallImageAndText02")
        cmbSelectLiveTile.Items.Add("TileWideSmallImageAndText03")
        cmbSelectLiveTile.Items.Add("TileWideSmallImageAndText04")
        cmbSelectLiveTile.Items.Add("TileWideSmallImageAndText05")
        cmbSelectLiveTile.Items.Add("TileLargeBlockAndText01")
        cmbSelectLiveTile.Items.Add("TileLargeBlockAndText02")
        cmbSelectLiveTile.Items.Add("TileLargeImage")
        cmbSelectLiveTile.Items.Add("TileLargeImageAndText01")
        cmbSelectLiveTile.Items.Add("TileLargeImageAndText02")
        cmbSelectLiveTile.Items.Add("TileLargeImageAndTextOverlay01")
        cmbSelectLiveTile.Items.Add("TileLargeImageAndTextOverlay02")
        cmbSelectLiveTile.Items.Add("TileLargeImageAndTextOverlay03")
        cmbSelectLiveTile.Items.Add("TileLargeImageCollection")
        cmbSelectLiveTile.Items.Add("TileLargeImageCollectionAndText01")
        cmbSelectLiveTile.Items.Add("TileLargeImageCollectionAndText02")
        cmbSelectLiveTile.Items.Add("TileLargeImageCollectionAndText01")
        cmbSelectLiveTile.Items.Add("TileLargeImageCollectionAndText02")
        cmbSelectLiveTile.Items.Add("TileLargeSmallImagesAndTextList01")
        cmbSelectLiveTile.Items.Add("TileLargeSmallImagesAndTextList02")
        cmbSelectLiveTile.Items.Add("TileLargeSmallImagesAndTextList03")
        cmbSelectLiveTile.Items.Add("TileLargeSmallImagesAndTextList04")
        cmbSelectLiveTile.Items.Add("TileLargeText01")
        cmbSelectLiveTile.Items.Add("TileLargeText02")
        cmbSelectLiveTile.Items.Add("TileLargeText03")
        cmbSelectLiveTile.Items.Add("TileLargeText04")
        cmbSelectLiveTile.Items.Add("TileLargeText05")
        cmbSelectLiveTile.Items.Add("TileLargeText06")
        cmbSelectLiveTile.Items.Add("TileLargeText07")
        cmbSelectLiveTile.Items.Add("TileLargeText08")
        cmbSelectLiveTile.Items.Add("TileLargeTextList01")
        cmbSelectLiveTile.Items.Add("TileLargeTextList02")
        cmbSelectLiveTile.Items.Add("TileLargeTextList03")

        ' Add list of resolutions
        cmbSelectTileResolution.Items.Add("80", "80 %")
        ' Each resolution item pairs a value such as "80" with display text such as "80 %".
        cmbSelectTileResolution.Items.Add("100", "100 %")
        cmbSelectTileResolution.Items.Add("140", "140 %")
        cmbSelectTileResolution.Items.Add("180", "180 %")

        ' Index 1 is the second item added, "100", so the default scale is 100 %. Changing the
        ' order of the adds above changes which scale this selects.
        cmbSelectTileResolution.SelectedIndex = 1

    End Sub

#End Region

#Region "SlideShow"

    ''' <summary>
    ''' Replaces the tile view with a picture box, loads the slideshow images, disables the option
    ''' panels and starts the timer. The picture box keeps the tile view's size at position (12,
    ''' 12). Anchoring it to all four sides makes it resize with the panel, and Zoom scales each
    ''' image without changing its aspect ratio.
    ''' </summary>
    Public Sub SlideShow()
        ultraLiveTileView1.Visible = False

        _pictureBox = New PictureBox() With { _
            .Name = "pictureBox", _
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right, _
            .Location = New Point(12, 12), _
            .Size = ultraLiveTileView1.Size, _
            .SizeMode = PictureBoxSizeMode.Zoom _
        }

        ' multiple images
        ' _imagesForPictureBox must already exist. The four images are loaded on the first call
        ' only; the back button disposes each picture box.
        If _imagesForPictureBox.Count = 0 Then
            ' The image names are passed to GetImage in this order, so the list holds them as
            ' NYC-1 through NYC-4. _image is left holding the last one loaded.
            For Each imgName As String In {"NYC-1", "NYC-2", "NYC-3", "NYC-4"}
                _image = GetImage(imgName)
                _imagesForPictureBox.Add(_image)
            Next imgName
        End If

        ' The picture box goes into the centre panel's client area, where the hidden tile view
        ' sits.
        PanelCenter.ClientArea.Controls.Add(_pictureBox)

        ' Both option group boxes are disabled so group and tile settings cannot be changed while
        ' the slideshow is shown.
        gbxGroupOptions.Enabled = False
        gbxTileOptions.Enabled = False

        ' The timer and its handler are made once and restarted by each call.
        If _timer Is Nothing Then
            ' DispatcherTimer raises Tick on the thread whose Dispatcher it was created on, here
            ' the thread calling SlideShow.
            _timer = New DispatcherTimer
            AddHandler _timer.Tick, AddressOf TimerTick
        End If
        ' With a zero interval, the first Tick comes as soon as the dispatcher gets to it. Later
        ' ticks follow with no delay unless the interval is changed.
        _timer.Interval = TimeSpan.FromSeconds(0)
        _timer.Start()
    End Sub

#End Region

#Region "AddTileSamples"

    Public Sub AddTileSamples()

        ' adds a new tile group
        _tileGroup = ultraLiveTileView1.Groups("Tile Samples")
        ' The group is looked up by its key "Tile Samples", so it must already exist in
        ' ultraLiveTileView1. Its caption comes from the TileGroup_Text resource.
        _tileGroup.Text = My.Resources.TileGroup_Text

        ' All tile creation below runs only when the lookup returned a group.
        If _tileGroup IsNot Nothing Then
            ' Initialize the group background in case the group is not part of a theme project
            InitializeGroup(_tileGroup)

            'Add the initial static tiles to the group
            Dim chromeTile As StaticTile = _tileGroup.Tiles.AddStaticTile("Google Chrome")
            ' Each static tile's key is its display name. Each is set to medium size before
            ' InitializeStaticTiles receives that tile's image name prefix.
            chromeTile.CurrentSize = TileSize.Medium
            InitializeStaticTiles(chromeTile, "Browser-Chrome-")

            Dim firefoxTile As StaticTile = _tileGroup.Tiles.AddStaticTile("Firefox")
            firefoxTile.CurrentSize = TileSize.Medium
            InitializeStaticTiles(firefoxTile, "Browser-Firefox-")

            Dim ieTile As StaticTile = _tileGroup.Tiles.AddStaticTile("Internet Explorer")
            ieTile.CurrentSize = TileSize.Medium
            InitializeStaticTiles(ieTile, "Browser-IE-")

            Dim photosTile As StaticTile = _tileGroup.Tiles.AddStaticTile("Photos")
            photosTile.CurrentSize = TileSize.Medium
            InitializeStaticTiles(photosTile, "Photos-")


            ' INITIALIZE LIVE TILES
            ' ----------------------------------------------------------------------------
            ' Add Initial Live Tile Large to the group
            AddInitialLiveTileLarge()

            ' Add Initial Live Tile Medium to the group
            AddInitialLiveTileMedium()

            ' Add Initial Live Tile Wide to the group
            AddInitialTileWideImageCollection()

            ' Add other Initial Live Tiles Wide to the group
            AllInitialLiveTileWide()

            ' At this point _wideTile is the tile created last, the one made by
            ' AllInitialLiveTileWide through InitializeLiveTileViews.
            _wideTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
            _wideTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)
        End If

    End Sub

#End Region

#Region "AddStaticTile"

    ''' <summary>
    ''' Adds one more medium static tile with the "People-" image prefix. It does nothing until
    ''' AddTileSamples has set _tileGroup. The key follows the same scheme as the live tiles: with 9
    ''' tiles present, it ends in "10".
    ''' </summary>
    Public Sub AddStaticTile()

        ' Add static tiles in the group
        If _tileGroup IsNot Nothing Then

            ' New static tiles
            Dim peopleTile As StaticTile = _tileGroup.Tiles.AddStaticTile(Convert.ToString(_tileGroup.Key & My.Resources.Tile_Static) & (_tileGroup.Tiles.Count + 1).ToString(Globalization.CultureInfo.InvariantCulture))
            peopleTile.DefaultView.Text = My.Resources.Tile_Static_Text
            peopleTile.CurrentSize = TileSize.Medium
            InitializeStaticTiles(peopleTile, "People-")

        End If

    End Sub

#End Region

#Region "AddInitialLiveTileMedium"

    ''' <summary>
    ''' Creates the medium weather tile and fills both its medium and wide frame lists. It needs
    ''' _tileGroup to be set. Otherwise InitializeLiveTileViews creates nothing, _mediumTile keeps
    ''' its earlier value, and the lines below act on that value.
    ''' </summary>
    Public Sub AddInitialLiveTileMedium()

        InitializeLiveTileViews(_tileGroup, "Medium")

        ' AllResolutions gets the same 40x40 image as the 100 % scale. The other scales get sizes
        ' in proportion: 32, 56 and 72 are 80 %, 140 % and 180 % of 40.
        _mediumTile.SmallImage.AllResolutions.Image = GetImage("Weather-40x40")
        _mediumTile.SmallImage.Scale100Percent.Image = GetImage("Weather-40x40")
        _mediumTile.SmallImage.Scale140Percent.Image = GetImage("Weather-56x56")
        _mediumTile.SmallImage.Scale180Percent.Image = GetImage("Weather-72x72")
        _mediumTile.SmallImage.Scale80Percent.Image = GetImage("Weather-32x32")

        _mediumTile.CollapsedImage.Image = GetImage("Weather-32x32")

        _mediumTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
        _mediumTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

        _tileView = _mediumTile.DefaultView

        ' Note: the text in this tile may not use 
        ' the card effect when run previously  

        Const medFrameInterval As Double = 3.0
        ' Even positions hold Fahrenheit values and odd positions hold the matching Celsius
        ' values, so 60 pairs with 15.5 and 27 pairs with -2.8. The 14 entries give 14 medium
        ' frames, which cover seven days.
        Dim degreesC As Double() = {60, 15.5, 67, 19.4, 65, 18.3, 50, 10, 48, 8.8, 29, -1.7, 27, -2.8}
        For i As Integer = 0 To degreesC.Length - 1
            Dim medFrame As LiveTileFrameMedium = _tileView.MediumFrames.Add()
            medFrame.Interval = TimeSpan.FromSeconds(medFrameInterval)

            Dim content As TileMediumText01 = New TileMediumText01()
            content.Appearance.Normal.ImageBackground = GetImage("Weather_notext_150x150")

            ' Both branches set the same heading; only the unit text in TextBody1 differs.
            ' _dayOfWeek rises only on even positions, so frames 0 and 1 show the same day, as do
            ' frames 2 and 3, and so on. _dayOfWeek is never reset, so a second call continues
            ' seven days further on.
            If i Mod 2 = 0 Then
                ' The invariant culture always prints 15.5 with a period, whatever the current
                ' locale's decimal separator.
                content.TextHeading.Text = degreesC(i).ToString(Globalization.CultureInfo.InvariantCulture) & "°"
                content.TextBody1.Text = My.Resources.Temp_Fahrenheit
                _dayOfWeek += 1
            Else
                content.TextHeading.Text = degreesC(i).ToString(Globalization.CultureInfo.InvariantCulture) & "°"
                content.TextBody1.Text = My.Resources.Temp_Celsius
            End If

            content.TextBody2.Text = "__"
            ' "dddd" gives the full weekday name in the current culture, offset from today by
            ' _dayOfWeek after its increment.
            content.TextBody3.Text = Date.Today.AddDays(_dayOfWeek).ToString("dddd", Globalization.CultureInfo.CurrentCulture)

            medFrame.Content = content

        Next

        ' Note: the text in this tile may not use 
        ' the card effect when run previously
        Const wideFrameInterval As Double = 3.0
        ' degreesF and degreesC2 are read at the same index, and the loop runs over degreesF's
        ' length, so both arrays must have the same length. Each index gives one wide frame
        ' showing both units.
        Dim degreesF As Double() = {60, 67, 65, 50, 48, 29, 27}
        Dim degreesC2 As Double() = {15.5, 19.4, 18.3, 10, 8.8, -1.7, -2.8}
        For i As Integer = 0 To degreesF.Length - 1
            Dim wideFrame As LiveTileFrameWide = _tileView.WideFrames.Add()
            wideFrame.Interval = TimeSpan.FromSeconds(wideFrameInterval)

            Dim content As TileWideText02 = New TileWideText02()
            content.Appearance.Normal.ImageBackground = GetImage("Weather_notext_310x150")
            ' The heading is DayOfWeek.ToString(), the English enum name, not the
            ' culture-formatted name used in the medium frames. Days here start at today, with i =
            ' 0, and do not use _dayOfWeek.
            content.TextHeading.Text = Date.Today.AddDays(i).DayOfWeek.ToString()
            content.TextCol1Row1.Text = degreesF(i).ToString(Globalization.CultureInfo.InvariantCulture) & "°"
            content.TextCol1Row2.Text = My.Resources.Temp_Fahrenheit
            content.TextCol2Row1.Text = degreesC2(i).ToString(Globalization.CultureInfo.InvariantCulture) & "°"
            content.TextCol2Row2.Text = My.Resources.Temp_Celsius
            ' The rows that are not used are set to empty text.
            content.TextCol1Row3.Text = String.Empty
            content.TextCol1Row4.Text = String.Empty
            content.TextCol2Row3.Text = String.Empty
            content.TextCol2Row4.Text = String.Empty
            wideFrame.Content = content


        Next
    End Sub

#End Region

#Region "AllInitialLiveTileWide"

    ''' <summary>
    ''' Creates another wide live tile, replacing the one held in _wideTile, with a US flag as its
    ''' small and collapsed image. Its default view then gets one wide, one medium and one large
    ''' frame per country.
    ''' </summary>
    Public Sub AllInitialLiveTileWide()

        ' Create additional wide tiles that are not images
        InitializeLiveTileViews(_tileGroup, "Wide")
        _tileView = _wideTile.DefaultView

        ' SmallImage property is used when the Tile is in Peek mode (i.e. when IsCollapsed = True) or when LiveTile is included in Compact layout
        _wideTile.SmallImage.AllResolutions.Image = GetImage("Flag-USA-40x40")
        _wideTile.SmallImage.Scale100Percent.Image = GetImage("Flag-USA-40x40")
        _wideTile.SmallImage.Scale140Percent.Image = GetImage("Flag-USA-56x56")
        _wideTile.SmallImage.Scale180Percent.Image = GetImage("Flag-USA-72x72")
        _wideTile.SmallImage.Scale80Percent.Image = GetImage("Flag-USA-32x32")

        ' CollapsedImage property is used when the Tile is in Peek mode (i.e. when IsCollapsed = True) or when LiveTile is included in Compact layout
        ' In Compact layout all the Small and CollapsedImages are displayed as a list of tiny images.
        _wideTile.CollapsedImage.Image = GetImage("Flag-USA-32x32")

        ' There are seven entries. The loop below reads ImageName as the image name prefix,
        ' HeaderText, TileText1 and TileText2 from each one. The resulting 21 frames are seven per
        ' size, added in list order from Germany to Bulgaria.
        Dim tileInfos As List(Of TileInfo) = New List(Of TileInfo)() From { _
            New TileInfo("Flag-Germany-", My.Resources.Germany, My.Resources.Germany_Population, My.Resources.Germany_GDP), _
            New TileInfo("Flag-France-", My.Resources.France, My.Resources.France_Population, My.Resources.France_GDP), _
            New TileInfo("Flag-USA-", My.Resources.USA, My.Resources.USA_Population, My.Resources.USA_GDP), _
            New TileInfo("Flag-Japan-", My.Resources.Japan, My.Resources.Japan_Population, My.Resources.Japan_GDP), _
            New TileInfo("Flag-UnitedKingdom-", My.Resources.United_Kingdom, My.Resources.United_Kingdom_Population, My.Resources.United_Kingdom_GDP), _
            New TileInfo("Flag-Uruguay-", My.Resources.Uruguay, My.Resources.Uruguay_Population, My.Resources.Uruguay_GDP), _
            New TileInfo("Flag-Bulgaria-", My.Resources.Bulgaria, My.Resources.Bulgaria_Population, My.Resources.Bulgaria_GDP) _
        }

        For Each info As TileInfo In tileInfos

            ' 1) WideImageAndText tiles
            Const wFrameInterval As Double = 3.0
            ' Each frame size has its own constant, but all are 3 seconds, so every country stays
            ' on screen for 3 seconds in each size's cycle.
            Dim wFrame As LiveTileFrameWide = _tileView.WideFrames.Add()
            wFrame.Interval = TimeSpan.FromSeconds(wFrameInterval)

            Dim wContent As TileWideSmallImageAndText02 = New TileWideSmallImageAndText02()

            ' Image names join the country prefix to one of the Small…Pct suffix constants, such
            ' as "Flag-Germany-" plus Small140Pct for the 140 % image. AllResolutions reuses the
            ' 100 % name.
            wContent.Image.AllResolutions.Image = GetImage(info.ImageName & Small100Pct)
            wContent.Image.Scale100Percent.Image = GetImage(info.ImageName & Small100Pct)
            wContent.Image.Scale140Percent.Image = GetImage(info.ImageName & Small140Pct)
            wContent.Image.Scale180Percent.Image = GetImage(info.ImageName & Small180Pct)
            wContent.Image.Scale80Percent.Image = GetImage(info.ImageName & Small80Pct)

            wContent.TextHeading.Text = info.HeaderText
            wContent.TextBody1.Text = info.TileText1
            wContent.TextBody2.Text = info.TileText2
            ' This template's two remaining body lines are set to empty text.
            wContent.TextBody3.Text = String.Empty
            wContent.TextBody4.Text = String.Empty

            wFrame.Content = wContent

            ' 2) LiveTileMedium tiles
            Const mFrameInterval As Double = 3.0
            Dim mFrame As LiveTileFrameMedium = _tileView.MediumFrames.Add()
            mFrame.Interval = TimeSpan.FromSeconds(mFrameInterval)

            Dim mContent As TileMediumImage = New TileMediumImage()

            ' The medium frame shows only the flag, using the same five image names as the wide
            ' frame.
            mContent.Image.AllResolutions.Image = GetImage(info.ImageName & Small100Pct)
            mContent.Image.Scale100Percent.Image = GetImage(info.ImageName & Small100Pct)
            mContent.Image.Scale140Percent.Image = GetImage(info.ImageName & Small140Pct)
            mContent.Image.Scale180Percent.Image = GetImage(info.ImageName & Small180Pct)
            mContent.Image.Scale80Percent.Image = GetImage(info.ImageName & Small80Pct)

            mFrame.Content = mContent

            ' 3) LiveTileLarge tiles
            Const lFrameInterval As Double = 3.0
            Dim lFrame As LiveTileFrameLarge = _tileView.LargeFrames.Add()
            lFrame.Interval = TimeSpan.FromSeconds(lFrameInterval)

            Dim lContent As TileLargeSmallImagesAndTextList01 = New TileLargeSmallImagesAndTextList01()

            ' The large template's first image slot gets the flag. The first heading gets the
            ' country name, and the first two body lines get the two text values.
            lContent.Image1.AllResolutions.Image = GetImage(info.ImageName & Small100Pct)
            lContent.Image1.Scale100Percent.Image = GetImage(info.ImageName & Small100Pct)
            lContent.Image1.Scale140Percent.Image = GetImage(info.ImageName & Small140Pct)
            lContent.Image1.Scale180Percent.Image = GetImage(info.ImageName & Small180Pct)
            lContent.Image1.Scale80Percent.Image = GetImage(info.ImageName & Small80Pct)

            lContent.TextHeading1.Text = info.HeaderText
            ' The unused headings and body lines are set to empty text so only the first heading
            ' and the first two lines show.
            lContent.TextHeading2.Text = String.Empty
            lContent.TextHeading3.Text = String.Empty

            lContent.TextBody1.Text = info.TileText1
            lContent.TextBody2.Text = info.TileText2
            lContent.TextBody3.Text = String.Empty
            lContent.TextBody4.Text = String.Empty
            lContent.TextBody5.Text = String.Empty
            lContent.TextBody6.Text = String.Empty

            lFrame.Content = lContent

        Next

    End Sub

#End Region

#End Region

End Class
End Namespace
