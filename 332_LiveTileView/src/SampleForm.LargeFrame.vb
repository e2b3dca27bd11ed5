' Adds one large frame to the live tile view for a named template. The frame is appended to
' _tileView.LargeFrames first. Then a content object for that template is built, its
' multi-resolution image slots are filled through GetImage, and the object is assigned as the
' frame's Content. A TileLargeImage with proportional scaling is prepared on every call but is
' attached only when the template is "Image". The image names carry pixel sizes that follow the
' scale slots: 310 at 100% becomes 434 at 140%, 558 at 180% and 248 at 80%.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinLiveTileView

Namespace LiveTileView
Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

#Region "AddLargeFrame"
    ''' <summary>
    ''' Each call appends a new frame before the template is checked, so two calls with the same
    ''' name give two frames, and even an unmatched name leaves one frame behind. The Sub returns
    ''' nothing, so callers cannot tell which content type, if any, was attached.
    ''' </summary>
    Public Sub AddLargeFrame(template As String)

        ' AddLargeFrame will add a Live Tile item to the Large Layer
        Dim liveTileFrameLarge As LiveTileFrameLarge = _tileView.LargeFrames.Add()

        ' 1. Create new TileLargeContent to fill in LiveTileItem.Content            
        Dim tileImage As New TileLargeImage()
        
        ' *NOTE* tileImage.Image is *always* a MultiResolutionTileImageSet
        ' We want to scale down the image when resized, so choose .Scaling = ImageScaling.Proportion            
        CType(tileImage.Image, MultiResolutionTileImageSet).Scaling = ImageScaling.Proportion

        ' There is no Case Else, so an unlisted name falls through silently with the frame already
        ' added. Each case builds a new content object (the Image case uses tileImage), fills its
        ' image sets, and only then assigns it to the frame.
        Select Case template

            ' "Block" is a second name for this same case, so both strings attach a
            ' TileLargeBlockAndText01.
            Case "BlockAndText01", "Block"
                ' No image set is filled for this content type, so the frame gets the object
                ' exactly as its constructor leaves it.
                Dim tileBlockAndText01 As New TileLargeBlockAndText01()

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileBlockAndText01

                ' Exit Select only ends the case early; Visual Basic cases never fall through to
                ' the next case, so each of these lines just marks the end of its branch.
                Exit Select
            ' Unlike BlockAndText01, this template exposes an Image set, and all five of its
            ' entries are filled below.
            Case "BlockAndText02"
                Dim tileBlockAndText02 As New TileLargeBlockAndText02()

                ' set the imageset for each resolution
                tileBlockAndText02.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                ' AllResolutions and Scale100Percent both receive the 310x310 name, so GetImage is
                ' called twice for the same base picture.
                tileBlockAndText02.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                ' The 140% slot takes 310 x 1.4 = 434, hence the 434x434 name.
                tileBlockAndText02.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                ' The 180% slot takes 310 x 1.8 = 558.
                tileBlockAndText02.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                ' The 80% slot takes 310 x 0.8 = 248, the only size here below the base.
                tileBlockAndText02.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileBlockAndText02

                Exit Select
            Case "Image"
                ' No new object is created here: tileLargeImage refers to the same instance built
                ' before the Select. The Proportion scaling set through the CType cast therefore
                ' already applies to the images assigned next.
                Dim tileLargeImage As TileLargeImage = tileImage

                ' set the imageset for each resolution
                tileLargeImage.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                ' These five assignments go into the set whose Scaling was changed at the top. The
                ' other image-bearing cases fill sets that this method never touches for scaling.
                tileLargeImage.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                tileLargeImage.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                tileLargeImage.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                tileLargeImage.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeImage

                Exit Select
            ' The cast and the Scaling change at the top affected only tileImage, so this
            ' content's Image set keeps whatever Scaling it already had.
            Case "ImageAndText01"
                Dim tileLargeImageAndText01 As New TileLargeImageAndText01()

                ' set the imageset for each resolution
                tileLargeImageAndText01.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                ' These are the same five names and sizes as in BlockAndText02 and Image. Renaming
                ' a large image resource means editing every one of those cases.
                tileLargeImageAndText01.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                tileLargeImageAndText01.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                tileLargeImageAndText01.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                tileLargeImageAndText01.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeImageAndText01

                Exit Select
            Case "ImageAndText02"
                ' The fill matches ImageAndText01 line for line, so the two templates show the
                ' same picture and differ only in content type.
                Dim tileLargeImageAndText02 As New TileLargeImageAndText02()

                ' set the imageset for each resolution
                tileLargeImageAndText02.Image.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                tileLargeImageAndText02.Image.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                tileLargeImageAndText02.Image.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                tileLargeImageAndText02.Image.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                ' The 80% entry is set last, but order among the five slots does not matter here.
                ' Only the Content assignment after them decides when the frame sees the finished
                ' object.
                tileLargeImageAndText02.Image.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeImageAndText02

                Exit Select
            ' This template has five separate image sets: one main large slot and four small slots
            ' in a single row, columns 1 to 4.
            Case "ImageCollection"
                ' Each of the five sets is filled on its own, so any set left out here would stay
                ' as the constructor made it.
                Dim tileLargeImageCollection As New TileLargeImageCollection()

                ' set the imageset for each resolution
                tileLargeImageCollection.ImageMain.AllResolutions.Image = GetImage("Large_Tile_01_310x310")
                ' The main slot uses the same 310-based large sizes as the single-image templates
                ' above.
                tileLargeImageCollection.ImageMain.Scale100Percent.Image = GetImage("Large_Tile_01_310x310")
                tileLargeImageCollection.ImageMain.Scale140Percent.Image = GetImage("Large_Tile_01_434x434")
                tileLargeImageCollection.ImageMain.Scale180Percent.Image = GetImage("Large_Tile_01_558x558")
                tileLargeImageCollection.ImageMain.Scale80Percent.Image = GetImage("Large_Tile_01_248x248")

                ' The small slots start from a 75x75 base and use the same ratios: 75 x 1.4 = 105,
                ' 75 x 1.8 = 135, and 75 x 0.8 = 60.
                tileLargeImageCollection.ImageSmallCol1Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                tileLargeImageCollection.ImageSmallCol1Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                tileLargeImageCollection.ImageSmallCol1Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                tileLargeImageCollection.ImageSmallCol1Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                tileLargeImageCollection.ImageSmallCol1Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' Column 2 repeats column 1's names exactly, so all four small cells show one and
                ' the same picture.
                tileLargeImageCollection.ImageSmallCol2Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                tileLargeImageCollection.ImageSmallCol2Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                tileLargeImageCollection.ImageSmallCol2Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                tileLargeImageCollection.ImageSmallCol2Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                tileLargeImageCollection.ImageSmallCol2Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' Column 3 follows the same five-entry pattern. Skipping an entry would leave that
                ' scale of this cell unset while the others are filled.
                tileLargeImageCollection.ImageSmallCol3Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                tileLargeImageCollection.ImageSmallCol3Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                tileLargeImageCollection.ImageSmallCol3Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                tileLargeImageCollection.ImageSmallCol3Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                tileLargeImageCollection.ImageSmallCol3Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' Column 4 is the last small cell; there is no second row in this layout.
                tileLargeImageCollection.ImageSmallCol4Row1.AllResolutions.Image = GetImage("Small_Tile_01_75x75")
                tileLargeImageCollection.ImageSmallCol4Row1.Scale100Percent.Image = GetImage("Small_Tile_01_75x75")
                tileLargeImageCollection.ImageSmallCol4Row1.Scale140Percent.Image = GetImage("Small_Tile_01_105x105")
                tileLargeImageCollection.ImageSmallCol4Row1.Scale180Percent.Image = GetImage("Small_Tile_01_135x135")
                tileLargeImageCollection.ImageSmallCol4Row1.Scale80Percent.Image = GetImage("Small_Tile_01_60x60")

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeImageCollection

                ' Only after all five sets are filled does the collection become the frame's
                ' Content.
                Exit Select
            ' The list templates fill three image sets, Image1 to Image3, from a 40x40 base: 40 x
            ' 1.4 = 56, 40 x 1.8 = 72, and 40 x 0.8 = 32.
            Case "SmallImagesAndTextList01"
                Dim tileLargeSmallImagesAndTextList01 As New TileLargeSmallImagesAndTextList01()

                ' set the imageset for each resolution
                tileLargeSmallImagesAndTextList01.Image1.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList01.Image1.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList01.Image1.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList01.Image1.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList01.Image1.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                ' Image2 uses the same names as Image1, so every list entry shows the same small
                ' picture.
                tileLargeSmallImagesAndTextList01.Image2.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList01.Image2.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList01.Image2.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList01.Image2.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList01.Image2.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                ' Image3 completes the three slots; these list content types expose no fourth
                ' image in this code.
                tileLargeSmallImagesAndTextList01.Image3.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList01.Image3.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList01.Image3.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList01.Image3.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList01.Image3.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeSmallImagesAndTextList01

                Exit Select
            ' This is the same three-slot fill as SmallImagesAndTextList01, with only the content
            ' type changed. A change to these image names must be made in all four list cases.
            Case "SmallImagesAndTextList02"
                Dim tileLargeSmallImagesAndTextList02 As New TileLargeSmallImagesAndTextList02()

                ' set the imageset for each resolution
                tileLargeSmallImagesAndTextList02.Image1.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList02.Image1.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList02.Image1.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList02.Image1.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList02.Image1.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                tileLargeSmallImagesAndTextList02.Image2.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList02.Image2.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList02.Image2.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList02.Image2.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList02.Image2.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                ' As in the first list case, Image3 is the final slot filled before the assignment
                ' below.
                tileLargeSmallImagesAndTextList02.Image3.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList02.Image3.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList02.Image3.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList02.Image3.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList02.Image3.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeSmallImagesAndTextList02

                Exit Select
            ' The third list variant repeats the 40-based sizes unchanged.
            Case "SmallImagesAndTextList03"
                Dim tileLargeSmallImagesAndTextList03 As New TileLargeSmallImagesAndTextList03()

                ' set the imageset for each resolution
                tileLargeSmallImagesAndTextList03.Image1.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList03.Image1.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList03.Image1.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList03.Image1.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList03.Image1.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                tileLargeSmallImagesAndTextList03.Image2.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList03.Image2.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList03.Image2.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList03.Image2.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList03.Image2.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                ' Keep this block in step with the other list cases, since nothing shared builds
                ' these sets.
                tileLargeSmallImagesAndTextList03.Image3.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList03.Image3.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList03.Image3.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList03.Image3.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList03.Image3.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeSmallImagesAndTextList03

                Exit Select
            ' The fourth list variant is the last image-bearing case; every case after it is text
            ' only.
            Case "SmallImagesAndTextList04"
                Dim tileLargeSmallImagesAndTextList04 As New TileLargeSmallImagesAndTextList04()

                ' set the imageset for each resolution
                tileLargeSmallImagesAndTextList04.Image1.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList04.Image1.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList04.Image1.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList04.Image1.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList04.Image1.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                tileLargeSmallImagesAndTextList04.Image2.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList04.Image2.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList04.Image2.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList04.Image2.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList04.Image2.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                ' This is the last image assignment in the method. From here on the cases attach
                ' content with no pictures.
                tileLargeSmallImagesAndTextList04.Image3.AllResolutions.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList04.Image3.Scale100Percent.Image = GetImage("Small_Tile_02_40x40")
                tileLargeSmallImagesAndTextList04.Image3.Scale140Percent.Image = GetImage("Small_Tile_02_56x56")
                tileLargeSmallImagesAndTextList04.Image3.Scale180Percent.Image = GetImage("Small_Tile_02_72x72")
                tileLargeSmallImagesAndTextList04.Image3.Scale80Percent.Image = GetImage("Small_Tile_02_32x32")

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeSmallImagesAndTextList04

                Exit Select
            ' The text templates fill no image sets, and this method sets no text either, so the
            ' content is attached exactly as constructed.
            Case "Text01"
                Dim tileLargeText01 As New TileLargeText01()

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeText01

                Exit Select
            ' Like Text01, this is a bare constructor call followed by the Content assignment.
            Case "Text02"
                Dim tileLargeText02 As New TileLargeText02()

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeText02

                Exit Select
            Case "Text03"
                Dim tileLargeText03 As New TileLargeText03()

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeText03

                Exit Select
            ' The Text cases differ only in which content type is constructed.
            Case "Text04"
                Dim tileLargeText04 As New TileLargeText04()

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeText04

                Exit Select
            Case "Text05"
                Dim tileLargeText05 As New TileLargeText05()

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeText05

                Exit Select
            Case "Text06"
                Dim tileLargeText06 As New TileLargeText06()

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeText06

                Exit Select
            Case "Text07"
                Dim tileLargeText07 As New TileLargeText07()

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeText07

                Exit Select
            ' Text08 is the final listed name; any string not matched above reaches End Select
            ' with nothing assigned to the new frame's Content by this method.
            Case "Text08"
                Dim tileLargeText08 As New TileLargeText08()

                ' assign the TileLargeContent to the item.Content
                liveTileFrameLarge.Content = tileLargeText08

                ' Leaving this case ends the method, so the frame added at the start remains in
                ' LargeFrames whichever branch ran.
                Exit Select

        End Select
    End Sub
#End Region

End Class
End Namespace
