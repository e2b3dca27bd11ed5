Imports System.Globalization
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinLiveTileView

Partial Public Class Form1
    Inherits Form

#Region "Global Variables"

#End Region

#Region "Constants"

    'Constants used for LiveTile Image Color and Animation.


#End Region

#Region "Form Methods"


#Region "AddInitialTileWideImageCollection"

    ''' <summary>
    ''' Adds a Wide TileGroup and associated Tile.
    ''' </summary>
    Public Sub AddInitialTileWideImageCollection()

        ' With no group, nothing is created and _wideTile and _tileView keep their previous
        ' values.
        If _tileGroup Is Nothing Then Return

        'Manually add Tile.
        _wideTile = _tileGroup.Tiles.AddLiveTile("LT_Wide_Image_Collection")

        'Set the CurrentSize property of the Tile.
        _wideTile.CurrentSize = TileSize.Wide

        'Assign DefaultView for _wideTile.
        _tileView = _wideTile.DefaultView

        'Set the Selected and HotTracking appearance property.
        _wideTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
        _wideTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

        'Set the SmallImage property of the Tile.
        _image = New Bitmap(ImagePath & Picture5WideCollection & ImageExt)
        ' The same instance goes into every scale slot, so the wide tile's icon does not change
        ' with display scale.
        _wideTile.SmallImage.AllResolutions.Image = _image
        _wideTile.SmallImage.Scale100Percent.Image = _image
        _wideTile.SmallImage.Scale140Percent.Image = _image
        _wideTile.SmallImage.Scale180Percent.Image = _image
        _wideTile.SmallImage.Scale80Percent.Image = _image

        'Set the CollapsedImage property of the Tile.
        _wideTile.CollapsedImage.Image = _image

        'Create the LiveTileFrameWide object.
        Dim wideFrame As LiveTileFrameWide = _tileView.WideFrames.Add()
        ' This wide frame's Interval is never set here, so it keeps its default.
        Dim wideImage As New TileWideImageCollection()

        'Constant used as a Directory Path for Tile Image.
        wideImage.ImageMain.AllResolutions.Image = New Bitmap(ImagePath & Picture5WideCollection & ImageExt)
        wideImage.ImageSmallCol1Row1.AllResolutions.Image = New Bitmap(ImagePath & Picture1WideCollection & ImageExt)
        wideImage.ImageSmallCol1Row2.AllResolutions.Image = New Bitmap(ImagePath & Picture2WideCollection & ImageExt)
        wideImage.ImageSmallCol2Row1.AllResolutions.Image = New Bitmap(ImagePath & Picture3WideCollection & ImageExt)
        wideImage.ImageSmallCol2Row2.AllResolutions.Image = New Bitmap(ImagePath & Picture4WideCollection & ImageExt)

        wideFrame.Content = wideImage

        'Loop through all Medium images to create TileMediumImageCollection.
        For Each image As String In {Picture5WideCollection, Picture1WideCollection, Picture2WideCollection, Picture3WideCollection, Picture4WideCollection}

            ' One medium frame per name, in array order starting with Picture5WideCollection. Five
            ' frames at 3 s each give a 15 s cycle.
            Dim mediumFrame As LiveTileFrameMedium = _tileView.MediumFrames.Add()
            mediumFrame.Interval = TimeSpan.FromSeconds(3)
            Dim mediumImage As New TileMediumImage()
            ' Each scale slot opens its own Bitmap from the same file: five per image, 25 in this
            ' loop. GDI+ keeps each file locked until its Bitmap is disposed.
            mediumImage.Image.AllResolutions.Image = New Bitmap(ImagePath & image & ImageExt)
            mediumImage.Image.Scale100Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            mediumImage.Image.Scale140Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            mediumImage.Image.Scale180Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            mediumImage.Image.Scale80Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            mediumFrame.Content = mediumImage

        Next

        'Create the LiveTileFrameLarge object.
        Dim largeFrame As LiveTileFrameLarge = _tileView.LargeFrames.Add()
        ' Large layout uses four small images in a single row (Col1 to Col4, Row1), unlike the 2x2
        ' grid of the wide frame.
        Dim largeImage As New TileLargeImageCollection()
        'Constant used as a Directory Path for Tile Image.
        largeImage.ImageMain.AllResolutions.Image = New Bitmap(ImagePath & Picture5WideCollection & ImageExt)

        largeImage.ImageSmallCol1Row1.AllResolutions.Image = New Bitmap(ImagePath & Picture1WideCollection & ImageExt)
        largeImage.ImageSmallCol2Row1.AllResolutions.Image = New Bitmap(ImagePath & Picture2WideCollection & ImageExt)
        largeImage.ImageSmallCol3Row1.AllResolutions.Image = New Bitmap(ImagePath & Picture3WideCollection & ImageExt)
        largeImage.ImageSmallCol4Row1.AllResolutions.Image = New Bitmap(ImagePath & Picture4WideCollection & ImageExt)
        largeFrame.Content = largeImage

    End Sub

#End Region

#Region "InitializeLiveTileViews"

    ''' <summary>
    ''' Initializes TileGroup adds new Tile to TileGroup.
    ''' </summary>
    ''' <param name="tileGroup">TileGroup reference.</param>
    ''' <param name="tileType">Type of new Tile.</param>
    ''' <remarks>ShowFrame Animation is assigned to LiveTileViews.</remarks>
    Public Sub InitializeLiveTileViews(tileGroup As TileGroup, tileType As String)

        ' An unmatched tileType also adds nothing and leaves every field unchanged.
        If tileGroup Is Nothing Then Return

        Select Case tileType

            Case "Medium"
                'Manually add Medium Tile.
                _mediumTile = tileGroup.Tiles.AddLiveTile(Convert.ToString(tileGroup.Key & My.Resources.Tile_Medium) + (tileGroup.Tiles.Count + 1).ToString(CultureInfo.InvariantCulture))

                'Set the CurrentSize property of the _mediumTile.
                _mediumTile.CurrentSize = TileSize.Medium

                'Assign DefaultView for _mediumTile.
                _tileView = _mediumTile.DefaultView

                'Manually add Normal state Tile background color.
                _mediumTile.Appearance.Normal.BackColor = Color.FromArgb(175, 35, 65)
                ' BackColor2 equals BackColor, so any gradient between the two renders as a flat
                ' colour.
                _mediumTile.Appearance.Normal.BackColor2 = Color.FromArgb(175, 35, 65)

                'Set the Button state and HotTracking appearance property.
                _mediumTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
                _mediumTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

            Case "Wide"

                'Manually add Wide Tile.
                _wideTile = tileGroup.Tiles.AddLiveTile(Convert.ToString(tileGroup.Key & My.Resources.Tile_Wide) & (tileGroup.Tiles.Count + 1).ToString(CultureInfo.InvariantCulture))

                'Set the CurrentSize property of the _wideTile.
                _wideTile.CurrentSize = TileSize.Wide

                'Assign DefaultView for _wideTile.
                _tileView = _wideTile.DefaultView

                'Manually add Normal state Tile background color. 
                _wideTile.Appearance.Normal.BackColor = Color.FromArgb(10, 145, 80)
                _wideTile.Appearance.Normal.BackColor2 = Color.FromArgb(10, 145, 80)

                'Set the Selected and HotTracking appearance property.
                _wideTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
                _wideTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

            Case "Large"
                'Manually add Large Tile.
                _largeTile = tileGroup.Tiles.AddLiveTile(Convert.ToString(tileGroup.Key & My.Resources.Tile_Large) & (tileGroup.Tiles.Count + 1).ToString(CultureInfo.InvariantCulture))

                'Set the CurrentSize property of the Large Tile.
                _largeTile.CurrentSize = TileSize.Large

                'Assign DefaultView for _largeTile.
                _tileView = _largeTile.DefaultView

                'Manually add Normal state Tile background color.
                _largeTile.Appearance.Normal.BackColor = Color.FromArgb(85, 65, 130)
                _largeTile.Appearance.Normal.BackColor2 = Color.FromArgb(85, 65, 130)

                'Set the Selected and HotTracking appearance property.
                _largeTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
                _largeTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

        End Select

    End Sub

#End Region

#Region "AddInitialLiveTileLarge"

    ''' <summary>
    ''' Adds Large TileGroup and associated Tile.
    ''' </summary>
    Public Sub AddInitialLiveTileLarge()

        'Set the TileGroupLarge variable to an instantiated object.
        InitializeLiveTileViews(_tileGroup, _
            "Large")

        'Set SmallImage property of the tile.
        _largeTile.SmallImage.AllResolutions.Image = New Bitmap(ImagePath & "photos-40x40.png")
        ' Pixel sizes follow the scale factor: 40 at 100%, 56 = 40 x 1.4, 72 = 40 x 1.8, 32 = 40 x
        ' 0.8.
        _largeTile.SmallImage.Scale100Percent.Image = New Bitmap(ImagePath & "photos-40x40.png")
        _largeTile.SmallImage.Scale140Percent.Image = New Bitmap(ImagePath & "photos-56x56.png")
        _largeTile.SmallImage.Scale180Percent.Image = New Bitmap(ImagePath & "photos-72x72.png")
        _largeTile.SmallImage.Scale80Percent.Image = New Bitmap(ImagePath & "photos-32x32.png")

        'Set the CollapsedImage property of the Tile.
        _largeTile.CollapsedImage.Image = New Bitmap(ImagePath & "photos-32x32.png")

        'Set the Selected and HotTracking appearance property.
        _largeTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
        _largeTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

        'Assign DefaultView for _largeTile.
        _tileView = _largeTile.DefaultView

        'Loop through all Large images to create LiveTileFrameCollections.
        For Each image As String In {Picture1LargeCollection, Picture2LargeCollection, Picture3LargeCollection, Picture4LargeCollection}

            ' Each image adds one large and one medium frame to the same view, so both sizes get
            ' four frames that cycle every 12 s (4 x 3 s).
            Dim largeFrame As LiveTileFrameLarge = _tileView.LargeFrames.Add()
            largeFrame.Interval = TimeSpan.FromSeconds(3)
            Dim largeImage As New TileLargeImage()
            'Constant used as a Directory Path for Tile Image.
            largeImage.Image.AllResolutions.Image = New Bitmap(ImagePath & image & ImageExt)
            largeImage.Image.Scale100Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            largeImage.Image.Scale140Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            largeImage.Image.Scale180Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            largeImage.Image.Scale80Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            largeFrame.Content = largeImage

            'Create the LiveTileFrameMedium object.
            Dim mediumFrame As LiveTileFrameMedium = _tileView.MediumFrames.Add()
            mediumFrame.Interval = TimeSpan.FromSeconds(3)
            Dim mediumImage As New TileMediumImage()
            'Constant used as a Directory Path for Tile Image.
            mediumImage.Image.AllResolutions.Image = New Bitmap(ImagePath & image & ImageExt)
            mediumImage.Image.Scale100Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            mediumImage.Image.Scale140Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            mediumImage.Image.Scale180Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            mediumImage.Image.Scale80Percent.Image = New Bitmap(ImagePath & image & ImageExt)
            mediumFrame.Content = mediumImage

        Next

    End Sub

#End Region

#Region "AddSmallImages"

    ''' <summary>
    ''' Helper method to AddSmallImages.
    ''' </summary>
    ''' <param name="tile">Reference to the instanciated Tile.</param>
    ''' <param name="imageName">String value of image to access.</param>
    Public Sub AddSmallImages(tile As TileBase, imageName As String)

        ' imageName is used as a file-name prefix, for example "X" loads "X75x75.png". Sizes: 75
        ' at 100%, 105 = 75 x 1.4, 135 = 75 x 1.8, 60 = 75 x 0.8. The collapsed image reuses the
        ' 60 px file.
        tile.SmallImage.AllResolutions.Image = New Bitmap(ImagePath & imageName & "75x75.png")
        tile.SmallImage.Scale100Percent.Image = New Bitmap(ImagePath & imageName & "75x75.png")
        tile.SmallImage.Scale140Percent.Image = New Bitmap(ImagePath & imageName & "105x105.png")
        tile.SmallImage.Scale180Percent.Image = New Bitmap(ImagePath & imageName & "135x135.png")
        tile.SmallImage.Scale80Percent.Image = New Bitmap(ImagePath & imageName & "60x60.png")
        tile.CollapsedImage.Image = New Bitmap(ImagePath & imageName & "60x60.png")

    End Sub

#End Region

#Region "AddMediumFrame"

    ''' <summary>
    ''' _tileView must already be set by an earlier call, or the next line throws
    ''' NullReferenceException.
    ''' </summary>
    Public Sub AddMediumFrame(template As String)

        ' The frame is added before the template is matched, so an unrecognised template leaves an
        ' empty frame with no Content.
        Dim mediumFrame As LiveTileFrameMedium = _tileView.MediumFrames.Add()
        Dim mediumBlockImage As New TileMediumImage()
        mediumBlockImage.Image.Scaling = ImageScaling.Default

        Select Case template

            Case "Text01"
                Dim mediumBlockText As New TileMediumText01()
                mediumFrame.Content = mediumBlockText

            Case "Text02"
                Dim _mediumBlockText02 As New TileMediumText02()
                mediumFrame.Content = _mediumBlockText02

            Case "Text03"
                Dim _mediumBlockText03 As New TileMediumText03()
                mediumFrame.Content = _mediumBlockText03

            Case "Text04"
                Dim _mediumBlockText04 As New TileMediumText04()
                mediumFrame.Content = _mediumBlockText04

            ' All three block template names get the same TileMediumBlock layout.
            Case "Block", "BlockAndText01", "BlockAndText02"
                Dim _mediumBlock As New TileMediumBlock()
                mediumFrame.Content = _mediumBlock

            ' Both names produce one single-image frame, not a collection.
            Case "Image", "ImageCollection"

                Dim _mediumImage As New TileMediumImage()

                'Constant used as a Directory Path for Tile Image.
                _mediumImage.Image.AllResolutions.Image = New Bitmap(ImagePath & "Medium_Tile_01_150x150.png")

                ' 150 px at 100%, 210 = 150 x 1.4, 270 = 150 x 1.8, 120 = 150 x 0.8.
                _mediumImage.Image.Scale100Percent.Image = New Bitmap(ImagePath & "Medium_Tile_01_150x150.png")
                _mediumImage.Image.Scale140Percent.Image = New Bitmap(ImagePath & "Medium_Tile_01_210x210.png")
                _mediumImage.Image.Scale180Percent.Image = New Bitmap(ImagePath & "Medium_Tile_01_270x270.png")
                _mediumImage.Image.Scale80Percent.Image = New Bitmap(ImagePath & "Medium_Tile_01_120x120.png")

                mediumFrame.Content = _mediumImage

        End Select

    End Sub

#End Region

#End Region

End Class
