' Builds the image-based live tiles of the sample form: a wide tile whose frames show image
' collections, and a large tile that cycles through photos. Each builder points the shared
' _tileView field at its tile's DefaultView and then adds frames to that view. AddMediumFrame adds
' to whatever view _tileView last received, so it must run after one of the builders has set that
' field. AddSmallImages fills a tile's small and collapsed icons from a base resource name joined
' with per-scale suffixes.
Imports Infragistics.Win.UltraWinLiveTileView

Namespace LiveTileView
Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

#Region "Private Members"

#End Region



    ''' <summary>
    ''' Does nothing when _tileGroup is Nothing. Otherwise the wide tile gets one wide frame, five
    ''' medium frames and one large frame, so it has content at the wide, medium and large sizes.
    ''' </summary>
    Public Sub AddInitialTileWideImageCollection()
        Dim mediumframe As LiveTileFrameMedium
        Dim imagemedium As TileMediumImage


        If Not _tileGroup Is Nothing Then
            _wideTile = _tileGroup.Tiles.AddLiveTile("LT_Wide_Image_Collection")
            _wideTile.CurrentSize = TileSize.Wide

            ' From here on, frames added through _tileView go to this tile, until another builder
            ' reassigns the field.
            _tileView = _wideTile.DefaultView
            _wideTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
            _wideTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

            ' The main collection picture serves as the small icon at every scale and as the
            ' collapsed image, so no separate icon resources are needed.
            _image = GetImage(Picture5WideCollection)
            _wideTile.SmallImage.AllResolutions.Image = _image
            _wideTile.SmallImage.Scale100Percent.Image = _image
            _wideTile.SmallImage.Scale140Percent.Image = _image
            _wideTile.SmallImage.Scale180Percent.Image = _image
            _wideTile.SmallImage.Scale80Percent.Image = _image
            _wideTile.CollapsedImage.Image = _image

            ' The wide layout pairs one main image with four small images in a two-by-two grid,
            ' addressed by column and row.
            Dim largeframe As LiveTileFrameWide = _tileView.WideFrames.Add
            Dim wideimagecollection As New TileWideImageCollection
            wideimagecollection.ImageMain.AllResolutions.Image = GetImage(Picture5WideCollection)
            wideimagecollection.ImageSmallCol1Row1.AllResolutions.Image = GetImage(Picture1WideCollection)
            wideimagecollection.ImageSmallCol1Row2.AllResolutions.Image = GetImage(Picture2WideCollection)
            wideimagecollection.ImageSmallCol2Row1.AllResolutions.Image = GetImage(Picture3WideCollection)
            wideimagecollection.ImageSmallCol2Row2.AllResolutions.Image = GetImage(Picture4WideCollection)
            largeframe.Content = wideimagecollection

            ' These literal names are passed straight to GetImage. The order puts picture 5 first,
            ' matching the main image of the collection frames.
            Dim arr As String() = {"NYC-5-Large-558", "NYC-1-Large-558", "NYC-2-Large-558", "NYC-3-Large-558", "NYC-4-Large-558"}
            For Each img As String In arr
                mediumframe = _tileView.MediumFrames.Add
                ' Each medium frame stays up for 3 seconds before the view moves to the next one.
                mediumframe.Interval = TimeSpan.FromSeconds(3)
                imagemedium = New TileMediumImage
                imagemedium.Image.AllResolutions.Image = GetImage(img)
                imagemedium.Image.Scale100Percent.Image = GetImage(img)
                imagemedium.Image.Scale140Percent.Image = GetImage(img)
                imagemedium.Image.Scale180Percent.Image = GetImage(img)
                imagemedium.Image.Scale80Percent.Image = GetImage(img)
                mediumframe.Content = imagemedium
            Next

            ' The large layout keeps the same main image but places the four small images in a
            ' single row, Col1 to Col4 of Row1.
            Dim largeframeLarge As LiveTileFrameLarge = _tileView.LargeFrames.Add
            Dim largeimagecollection As New TileLargeImageCollection
            largeimagecollection.ImageMain.AllResolutions.Image = GetImage(Picture5WideCollection)
            largeimagecollection.ImageSmallCol1Row1.AllResolutions.Image = GetImage(Picture1WideCollection)
            largeimagecollection.ImageSmallCol2Row1.AllResolutions.Image = GetImage(Picture2WideCollection)
            largeimagecollection.ImageSmallCol3Row1.AllResolutions.Image = GetImage(Picture3WideCollection)
            largeimagecollection.ImageSmallCol4Row1.AllResolutions.Image = GetImage(Picture4WideCollection)
            largeframeLarge.Content = largeimagecollection

        End If
    End Sub

    ''' <summary>
    ''' _largeTile is used right after InitializeLiveTileViews, so that call must have assigned it.
    ''' The small icons use a separately sized resource per scale: 40 pixels at 100%, 56 at 140% (40
    ''' × 1.4), 72 at 180% (40 × 1.8) and 32 at 80% (40 × 0.8).
    ''' </summary>
    Public Sub AddInitialLiveTileLarge()
        Dim largeframe As LiveTileFrameLarge
        Dim largeimage As TileLargeImage
        InitializeLiveTileViews(_tileGroup, "Large")
        _largeTile.SmallImage.AllResolutions.Image = GetImage("Photos-40x40")
        _largeTile.SmallImage.Scale100Percent.Image = GetImage("Photos-40x40")
        _largeTile.SmallImage.Scale140Percent.Image = GetImage("Photos-56x56")
        _largeTile.SmallImage.Scale180Percent.Image = GetImage("Photos-72x72")
        _largeTile.SmallImage.Scale80Percent.Image = GetImage("Photos-32x32")
        _largeTile.CollapsedImage.Image = GetImage("Photos-32x32")
        _largeTile.Appearance.Selected.BorderColor = Color.FromArgb(38, 115, 236)
        _largeTile.Appearance.HotTracking.BorderColor = Color.FromArgb(58, 58, 58)

        _tileView = _largeTile.DefaultView

        ' Each of the four pictures yields one large frame and one medium frame, so both frame
        ' collections end up with four entries in the same order.
        Dim arr As String() = {Picture1LargeCollection, Picture2LargeCollection, Picture3LargeCollection, Picture4LargeCollection}


        For Each img As String In arr

            ' Den LargeFrame mit dem Image render
            largeframe = _tileView.LargeFrames.Add
            largeframe.Interval = TimeSpan.FromSeconds(3)
            largeimage = New TileLargeImage
            largeimage.Image.AllResolutions.Image = GetImage(img)
            largeimage.Image.Scale100Percent.Image = GetImage(img)
            largeimage.Image.Scale140Percent.Image = GetImage(img)
            largeimage.Image.Scale180Percent.Image = GetImage(img)
            largeimage.Image.Scale80Percent.Image = GetImage(img)
            largeframe.Content = largeimage

            ' For the Large Tile, which gets presented inside a Detail Block we need also a Medium View
            Dim mediumframe As LiveTileFrameMedium
            Dim imagemedium As TileMediumImage

            ' The medium frame reuses the large picture at every scale, so the picture is scaled
            ' down to the medium size.
            mediumframe = _tileView.MediumFrames.Add
            mediumframe.Interval = TimeSpan.FromSeconds(3)
            imagemedium = New TileMediumImage
            imagemedium.Image.AllResolutions.Image = GetImage(img)
            imagemedium.Image.Scale100Percent.Image = GetImage(img)
            imagemedium.Image.Scale140Percent.Image = GetImage(img)
            imagemedium.Image.Scale180Percent.Image = GetImage(img)
            imagemedium.Image.Scale80Percent.Image = GetImage(img)
            mediumframe.Content = imagemedium

        Next

    End Sub

    ''' <summary>
    ''' The collapsed image reuses the 80% variant. For example, a tile built from base name "X"
    ''' gets "X" &amp; Small80Pct as both its 80% icon and its collapsed image.
    ''' </summary>
    Public Sub AddSmallImages(tile As TileBase, imageName As String)
        tile.SmallImage.AllResolutions.Image = GetImage(imageName & Small100Pct)
        tile.SmallImage.Scale100Percent.Image = GetImage(imageName & Small100Pct)
        tile.SmallImage.Scale140Percent.Image = GetImage(imageName & Small140Pct)
        tile.SmallImage.Scale180Percent.Image = GetImage(imageName & Small180Pct)
        tile.SmallImage.Scale80Percent.Image = GetImage(imageName & Small80Pct)
        tile.CollapsedImage.Image = GetImage(imageName & Small80Pct)
    End Sub

    ''' <summary>
    ''' Adds one medium frame to the current _tileView and chooses its content by template name. Any
    ''' template name not listed leaves the frame without assigned content.
    ''' </summary>
    Public Sub AddMediumFrame(template As String)
        Dim frame As LiveTileFrameMedium

        frame = _tileView.MediumFrames.Add()
        Dim imageTile = New TileMediumImage()
        imageTile.Image.Scaling = ImageScaling.Automatic

        Select Case template
            Case "Text01"
                Dim text01Tile = New TileMediumText01()
                frame.Content = text01Tile

            Case "Text02"
                Dim text02Tile = New TileMediumText02()
                frame.Content = text02Tile

            Case "Text03"
                Dim text03Tile = New TileMediumText03()
                frame.Content = text03Tile

            Case "Text04"
                Dim text04Tile = New TileMediumText04()
                frame.Content = text04Tile

            ' All three block template names share the same empty block content; the names change
            ' nothing here.
            Case "Block", "BlockAndText01", "BlockAndText02"
                Dim blockTile = New TileMediumBlock()
                frame.Content = blockTile

            ' Both names produce a single medium image. The sizes follow the scale, with 150
            ' pixels at 100%, 210 at 140%, 270 at 180% and 120 at 80%.
            Case "Image", "ImageCollection"
                Dim imageCollectionTile = New TileMediumImage()
                imageCollectionTile.Image.AllResolutions.Image = GetImage("Medium_Tile_01_150x150")
                imageCollectionTile.Image.Scale100Percent.Image = GetImage("Medium_Tile_01_150x150")
                imageCollectionTile.Image.Scale140Percent.Image = GetImage("Medium_Tile_01_210x210")
                imageCollectionTile.Image.Scale180Percent.Image = GetImage("Medium_Tile_01_270x270")
                imageCollectionTile.Image.Scale80Percent.Image = GetImage("Medium_Tile_01_120x120")
                frame.Content = imageCollectionTile

        End Select
    End Sub

End Class
End Namespace
