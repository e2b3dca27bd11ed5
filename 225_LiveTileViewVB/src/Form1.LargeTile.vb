' Builds one large live tile from the template chosen in ultraComboEditor_TileSelection, then adds
' a medium and a wide frame for the same template. AddLargeTile first calls
' InitializeLiveTileViews for the "Large" size and adds a LiveTileFrameLarge to
' _tileView.LargeFrames. It then switches on the selected item's DataValue string to create the
' matching content object. Image templates get each image slot filled from PNG files at four scale
' factors plus an all-resolutions entry, while text-only templates are assigned as created.
' Finally it passes _largeTile to AddSmallImages and gives the template name, without its
' "TileLarge" prefix, to AddMediumFrame and AddWideFrame.
Imports System.Resources
Imports Infragistics.Win.UltraWinLiveTileView
Imports Infragistics.Win


Imports Infragistics.Win.AppStyling.Runtime
Imports Infragistics.Win.Misc
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds a new large frame on each call and fills it according to the combo's current selection,
    ''' so calling it twice adds two frames. The combo must have a selected item: if SelectedItem is
    ''' Nothing, the DataValue lookups below throw a NullReferenceException, and by then the frame
    ''' has already been added.
    ''' </summary>
    Public Sub AddLargeTile(ByVal tileString As String)


        ' Runs before anything touches _tileView.LargeFrames, with the shared _tileGroup field and
        ' the size name "Large". Keep it ahead of the Add call so the frame is created only after
        ' this setup step.
        Me.InitializeLiveTileViews(_tileGroup, "Large")

        ' Get the resizable LargeTile container from the LargeFrames collection.
        Dim liveTile As LiveTileFrameLarge = Me._tileView.LargeFrames.Add()

        ' The DataValue text must match one of the Case strings exactly, since Select Case on
        ' strings compares them with the module's Option Compare setting. A value with no matching
        ' Case assigns nothing, so the frame added above keeps whatever Content it started with.
        ' The same string is read again at the end to build the medium and wide frame names.
        Select Case ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString

            ' Block-and-text template: the content is assigned as constructed, with no images
            ' loaded and no text set here.
            Case "TileLargeBlockAndText01"

                ' Declared with Dim inside the Case, so each branch has its own local and the
                ' identical name tileContent does not clash between branches.
                Dim tileContent = New TileLargeBlockAndText01()

                liveTile.Content = tileContent

            ' This and each image template below follow the same pattern: create the content, fill
            ' every image slot at all scales, then assign it to liveTile.Content. The content is
            ' assigned only after its images are loaded.
            Case "TileLargeBlockAndText02"

                Dim tileContent = New TileLargeBlockAndText02

                ' AllResolutions is reached through a cast to MultiResolutionTileImageSet. If the
                ' object in the Image slot is another type at run time, CType throws
                ' InvalidCastException. Each relative path is resolved against the process's
                ' current working directory, going three levels up and then into Images, and a
                ' missing file makes the Bitmap constructor throw.
                CType(tileContent.Image, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                ' The 100 percent scale uses the 310x310 base file, the same file as the
                ' all-resolutions entry. The file is loaded again here, so the two slots hold
                ' separate Bitmap objects.
                tileContent.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                ' The scaled sizes come from the base of 310: 310 × 1.4 = 434, so the 140 percent
                ' slot gets the 434x434 file. If you replace the base image, regenerate every size
                ' from that base in the same way.
                tileContent.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                ' The 180 percent slot gets 310 × 1.8 = 558, the 558x558 file.
                tileContent.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                ' The 80 percent slot gets 310 × 0.8 = 248, the 248x248 file. Each Bitmap built
                ' from a file keeps that file locked for as long as the image is alive.
                tileContent.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                ' The content goes onto the frame only once all five image entries are set. An
                ' exception in any Bitmap line above therefore leaves the frame without this
                ' content.
                liveTile.Content = tileContent

            ' A single-image template: only the Image slot is filled, with the same 310-based file
            ' set as the block-and-text case.
            Case "TileLargeImage"

                Dim tileContent = New TileLargeImage

                ' This uses the same cast and the same five files as the other large-image slots.
                ' Any change to the image set has to be repeated in each branch, because the
                ' branches share no helper.
                CType(tileContent.Image, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                tileContent.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                tileContent.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                liveTile.Content = tileContent

            ' The image-and-text templates (01 and 02) fill only their single Image slot. No text
            ' is assigned here.
            Case "TileLargeImageAndText01"

                Dim tileContent = New TileLargeImageAndText01

                CType(tileContent.Image, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                tileContent.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                tileContent.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                liveTile.Content = tileContent

            ' Same image handling as the 01 variant; only the content type differs.
            Case "TileLargeImageAndText02"

                Dim tileContent = New TileLargeImageAndText02

                CType(tileContent.Image, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                tileContent.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                tileContent.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                liveTile.Content = tileContent

            ' The overlay templates 01 to 03 each fill one Image slot with the 310-based set and
            ' differ only in the content class created.
            Case "TileLargeImageAndTextOverlay01"

                Dim tileContent = New TileLargeImageAndTextOverlay01

                CType(tileContent.Image, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                tileContent.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                tileContent.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                liveTile.Content = tileContent

            Case "TileLargeImageAndTextOverlay02"

                Dim tileContent = New TileLargeImageAndTextOverlay02

                CType(tileContent.Image, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                tileContent.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                tileContent.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                liveTile.Content = tileContent

            ' Last of the overlay variants. Its body matches the two above line for line apart
            ' from the type name.
            Case "TileLargeImageAndTextOverlay03"

                Dim tileContent = New TileLargeImageAndTextOverlay03

                CType(tileContent.Image, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.Image.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                tileContent.Image.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                tileContent.Image.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                liveTile.Content = tileContent

            ' The collection template has one main image and four small images in row 1, columns 1
            ' to 4. That is five slots, and each needs all five entries.
            Case "TileLargeImageCollection"

                Dim tileContent = New TileLargeImageCollection

                ' The main image slot is named ImageMain rather than Image, so the large file set
                ' goes there.
                CType(tileContent.ImageMain, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.ImageMain.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                tileContent.ImageMain.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                tileContent.ImageMain.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                tileContent.ImageMain.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                ' The small slots use a 75x75 base: 75 × 1.4 = 105, 75 × 1.8 = 135 and 75 × 0.8 =
                ' 60. These give the 105, 135 and 60 pixel files loaded below.
                CType(tileContent.ImageSmallCol1Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                tileContent.ImageSmallCol1Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                tileContent.ImageSmallCol1Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                tileContent.ImageSmallCol1Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                tileContent.ImageSmallCol1Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' Column 2 of row 1 gets the same small file set as column 1, loaded as new Bitmap
                ' objects.
                CType(tileContent.ImageSmallCol2Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                tileContent.ImageSmallCol2Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                tileContent.ImageSmallCol2Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                tileContent.ImageSmallCol2Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                tileContent.ImageSmallCol2Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' Column 3 of row 1 gets the same 75-based files again.
                CType(tileContent.ImageSmallCol3Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                tileContent.ImageSmallCol3Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                tileContent.ImageSmallCol3Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                tileContent.ImageSmallCol3Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                tileContent.ImageSmallCol3Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' Column 4 is the last small slot, after which all five image slots hold images at
                ' every scale.
                CType(tileContent.ImageSmallCol4Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                tileContent.ImageSmallCol4Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                tileContent.ImageSmallCol4Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                tileContent.ImageSmallCol4Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                tileContent.ImageSmallCol4Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' The content is assigned only after all 25 Bitmap loads (5 slots × 5 entries)
                ' have succeeded.
                liveTile.Content = tileContent

            ' Same five-slot image layout as the plain collection template, held in a local named
            ' _tile instead of tileContent.
            Case "TileLargeImageCollectionAndText01"

                ' _tile is a local of this branch only. It is a different variable from the
                ' _largeTile field passed to AddSmallImages after the Select.
                Dim _tile = New TileLargeImageCollectionAndText01

                ' The main slot again uses the 310-based large set, with the cast needed to reach
                ' AllResolutions.
                CType(_tile.ImageMain, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                _tile.ImageMain.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                _tile.ImageMain.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                _tile.ImageMain.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                _tile.ImageMain.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                ' The small slots use the 75-based set: 75 at 100 percent, 105 at 140, 135 at 180
                ' and 60 at 80.
                CType(_tile.ImageSmallCol1Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol1Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol1Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                _tile.ImageSmallCol1Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                _tile.ImageSmallCol1Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                CType(_tile.ImageSmallCol2Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol2Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol2Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                _tile.ImageSmallCol2Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                _tile.ImageSmallCol2Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                CType(_tile.ImageSmallCol3Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol3Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol3Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                _tile.ImageSmallCol3Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                _tile.ImageSmallCol3Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                CType(_tile.ImageSmallCol4Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol4Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol4Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                _tile.ImageSmallCol4Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                _tile.ImageSmallCol4Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' The frame takes this content only after every image above has loaded.
                liveTile.Content = _tile

            ' Identical image filling to the 01 variant above; only the content class differs.
            Case "TileLargeImageCollectionAndText02"

                Dim _tile = New TileLargeImageCollectionAndText02

                ' The main image is filled with the large set first and the four small columns
                ' after it. The order does not matter to later slots, since each slot is
                ' independent.
                CType(_tile.ImageMain, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                _tile.ImageMain.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_310x310.png")
                _tile.ImageMain.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_434x434.png")
                _tile.ImageMain.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_558x558.png")
                _tile.ImageMain.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Large_Tile_01_248x248.png")

                CType(_tile.ImageSmallCol1Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol1Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol1Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                _tile.ImageSmallCol1Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                _tile.ImageSmallCol1Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                CType(_tile.ImageSmallCol2Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol2Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol2Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                _tile.ImageSmallCol2Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                _tile.ImageSmallCol2Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                CType(_tile.ImageSmallCol3Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol3Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol3Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                _tile.ImageSmallCol3Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                _tile.ImageSmallCol3Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                CType(_tile.ImageSmallCol4Row1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol4Row1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                _tile.ImageSmallCol4Row1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                _tile.ImageSmallCol4Row1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                _tile.ImageSmallCol4Row1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' Assigning the content to the frame ends this branch. Select Case runs only the
                ' first matching branch, with no fall-through.
                liveTile.Content = _tile

            ' The small-images-and-text-list templates fill three slots, Image1 to Image3, from a
            ' second, smaller file set.
            Case "TileLargeSmallImagesAndTextList01"

                Dim _tile = New TileLargeSmallImagesAndTextList01

                ' This set has a 40x40 base: 40 × 1.4 = 56, 40 × 1.8 = 72 and 40 × 0.8 = 32. These
                ' match the 56, 72 and 32 pixel files below.
                CType(_tile.Image1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                ' The 140 percent slot gets the 56x56 file, derived from 40 × 1.4.
                _tile.Image1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                ' Image2 gets the same 40-based files as Image1, as separate Bitmap objects.
                CType(_tile.Image2, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image2.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image2.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image2.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image2.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                ' Image3 completes the three list images, giving 15 Bitmap loads for this
                ' template.
                CType(_tile.Image3, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image3.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image3.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image3.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image3.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                liveTile.Content = _tile

            ' Same three-image layout and files as list template 01.
            Case "TileLargeSmallImagesAndTextList02"

                Dim _tile = New TileLargeSmallImagesAndTextList02

                CType(_tile.Image1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                CType(_tile.Image2, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image2.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image2.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image2.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image2.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                CType(_tile.Image3, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image3.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image3.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image3.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image3.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                liveTile.Content = _tile

            ' List template 03 uses the same three-slot, 40-based image handling.
            Case "TileLargeSmallImagesAndTextList03"

                Dim _tile = New TileLargeSmallImagesAndTextList03

                CType(_tile.Image1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                CType(_tile.Image2, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image2.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image2.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image2.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image2.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                CType(_tile.Image3, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image3.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image3.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image3.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image3.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                liveTile.Content = _tile

            ' List template 04 is the last image template, with the same three slots and files.
            Case "TileLargeSmallImagesAndTextList04"

                Dim _tile = New TileLargeSmallImagesAndTextList04

                CType(_tile.Image1, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image1.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image1.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image1.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image1.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                CType(_tile.Image2, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image2.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image2.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image2.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image2.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                CType(_tile.Image3, MultiResolutionTileImageSet).AllResolutions.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image3.Scale100Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_40x40.png")
                _tile.Image3.Scale140Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_56x56.png")
                _tile.Image3.Scale180Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_72x72.png")
                _tile.Image3.Scale80Percent.Image = New System.Drawing.Bitmap("..\..\..\Images\Small_Tile_02_32x32.png")

                liveTile.Content = _tile

            ' From here on the text templates only create their content and assign it. No images
            ' are loaded, so they cannot fail on missing files.
            Case "TileLargeText01"

                Dim _tile = New TileLargeText01

                liveTile.Content = _tile

            ' Text-only template, assigned as constructed.
            Case "TileLargeText02"

                Dim _tile = New TileLargeText02

                liveTile.Content = _tile

            Case "TileLargeText03"

                Dim _tile = New TileLargeText03

                liveTile.Content = _tile

            Case "TileLargeText04"

                Dim _tile = New TileLargeText04

                liveTile.Content = _tile

            Case "TileLargeText05"

                Dim _tile = New TileLargeText05

                liveTile.Content = _tile

            Case "TileLargeText06"

                Dim _tile = New TileLargeText06

                liveTile.Content = _tile

            Case "TileLargeText07"

                Dim _tile = New TileLargeText07

                liveTile.Content = _tile

            Case "TileLargeText08"

                Dim _tile = New TileLargeText08

                liveTile.Content = _tile

            ' The text-list templates, like the plain text ones, set no images or text here.
            Case "TileLargeTextList01"

                Dim _tile = New TileLargeTextList01

                liveTile.Content = _tile

            Case "TileLargeTextList02"

                Dim _tile = New TileLargeTextList02

                liveTile.Content = _tile

            ' Last text-list template, and the last Case. Any value not listed falls out of the
            ' Select with no content assigned.
            Case "TileLargeTextList03"

                Dim _tile = New TileLargeTextList03

                ' After the Select, the steps below run for every selection, matched or not.
                liveTile.Content = _tile

        End Select

        'add images to small columns and rows
        Me.AddSmallImages(_largeTile, SmallImageName01)

        'add a medium and a wide tile
        Me.AddMediumFrame(ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString.Replace("TileLarge", ""))
        ' The same prefix-stripped name as the medium frame goes to the wide frame, so both
        ' companions follow the chosen template. For example, "TileLargeImageAndText01" becomes
        ' "ImageAndText01". Replace removes every occurrence of "TileLarge", not only a leading
        ' one.
        Me.AddWideFrame(ultraComboEditor_TileSelection.SelectedItem.DataValue.ToString.Replace("TileLarge", ""))

    End Sub

End Class
