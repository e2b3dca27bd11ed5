' Adds one wide frame to the live tile view in _tileView and fills it with content chosen by a
' template name. The frame is created first, and then a Select Case on the name picks which
' content object to build. Image-based templates load bitmaps from a relative Images folder, one
' file per display scale. Text and block templates get a new content object and nothing is set on
' it. Several names share one branch, so distinct templates can produce the same tile.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinLiveTileView


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An unmatched name falls through every case, and so does Nothing, which VB compares as an
    ''' empty string. Either way the frame is still added to WideFrames but no content is assigned
    ''' to it here.
    ''' </summary>
    Public Sub AddWideFrame(ByVal template As String)
        ' The frame is added before the template is examined, so every call grows WideFrames by
        ' one. If a later Bitmap load throws, the frame stays in the collection without content.
        Dim tile As LiveTileFrameWide = _tileView.WideFrames.Add()

        ' These two are declared at method level, unlike the other branches' locals. The image and
        ' image-collection branches assign them before use.
        Dim liveTileWideContentImage As TileWideImage
        Dim liveTileWideContentImageCollection As TileWideImageCollection

        With New TileWideImage().Image
            .Scaling = ImageScaling.Default
        End With

        Select Case template
            Case "Image"
                ' Every branch that loads images follows one pattern: AllResolutions and
                ' Scale100Percent get the base file, and each other scale gets a file whose size
                ' is the base size times that factor.
                liveTileWideContentImage = New TileWideImage()
                ' Each New Bitmap opens its file relative to the process working directory, three
                ' folders up. A missing file makes the Bitmap constructor throw ArgumentException,
                ' which this method does not catch.
                liveTileWideContentImage.Image.AllResolutions.Image = New Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                liveTileWideContentImage.Image.Scale100Percent.Image = New Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                ' The sizes are the 310x150 base scaled by the factor: 310x1.4=434 and
                ' 150x1.4=210. Likewise 1.8 gives 558x270 on the next line and 0.8 gives 248x120.
                liveTileWideContentImage.Image.Scale140Percent.Image = New Bitmap("..\..\..\Images\Wide_Tile_01_434x210.png")
                liveTileWideContentImage.Image.Scale180Percent.Image = New Bitmap("..\..\..\Images\Wide_Tile_01_558x270.png")
                liveTileWideContentImage.Image.Scale80Percent.Image = New Bitmap("..\..\..\Images\Wide_Tile_01_248x120.png")
                tile.Content = liveTileWideContentImage

            ' All three names build the identical TileWideImageCollection. No text is set here, so
            ' the AndText variants differ from ImageCollection only in the name passed in.
            Case "ImageCollection", "ImageCollectionAndText01", "ImageCollectionAndText02"
                liveTileWideContentImageCollection = New TileWideImageCollection()
                ' The main image slot gets the same five wide files as the Image branch.
                liveTileWideContentImageCollection.ImageMain.AllResolutions.Image = New Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                liveTileWideContentImageCollection.ImageMain.Scale100Percent.Image = New Bitmap("..\..\..\Images\Wide_Tile_01_310x150.png")
                liveTileWideContentImageCollection.ImageMain.Scale140Percent.Image = New Bitmap("..\..\..\Images\Wide_Tile_01_434x210.png")
                liveTileWideContentImageCollection.ImageMain.Scale180Percent.Image = New Bitmap("..\..\..\Images\Wide_Tile_01_558x270.png")
                liveTileWideContentImageCollection.ImageMain.Scale80Percent.Image = New Bitmap("..\..\..\Images\Wide_Tile_01_248x120.png")

                ' The four small slots form a two-by-two grid addressed by column and row, and all
                ' get the same small tile. The scaled sizes follow from the 75x75 base: 105 at
                ' 1.4, 135 at 1.8 and 60 at 0.8.
                liveTileWideContentImageCollection.ImageSmallCol1Row1.AllResolutions.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentImageCollection.ImageSmallCol1Row1.Scale100Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentImageCollection.ImageSmallCol1Row1.Scale140Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                liveTileWideContentImageCollection.ImageSmallCol1Row1.Scale180Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                liveTileWideContentImageCollection.ImageSmallCol1Row1.Scale80Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")
                ' Every assignment constructs its own Bitmap, so the same file is decoded again
                ' for each slot. This branch creates 25 bitmaps in all.
                liveTileWideContentImageCollection.ImageSmallCol1Row2.AllResolutions.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentImageCollection.ImageSmallCol1Row2.Scale100Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentImageCollection.ImageSmallCol1Row2.Scale140Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                liveTileWideContentImageCollection.ImageSmallCol1Row2.Scale180Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                liveTileWideContentImageCollection.ImageSmallCol1Row2.Scale80Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")
                liveTileWideContentImageCollection.ImageSmallCol2Row1.AllResolutions.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentImageCollection.ImageSmallCol2Row1.Scale100Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentImageCollection.ImageSmallCol2Row1.Scale140Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                liveTileWideContentImageCollection.ImageSmallCol2Row1.Scale180Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                liveTileWideContentImageCollection.ImageSmallCol2Row1.Scale80Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")
                liveTileWideContentImageCollection.ImageSmallCol2Row2.AllResolutions.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentImageCollection.ImageSmallCol2Row2.Scale100Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentImageCollection.ImageSmallCol2Row2.Scale140Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                liveTileWideContentImageCollection.ImageSmallCol2Row2.Scale180Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                liveTileWideContentImageCollection.ImageSmallCol2Row2.Scale80Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                ' The collection is attached only after all five slots are filled.
                tile.Content = liveTileWideContentImageCollection

            Case "Text01"
                ' The Text01 to Text08 branches each map the name to the content class with the
                ' same number. Any text the tile shows comes from that class's own defaults, since
                ' nothing is assigned here.
                Dim liveTileWideContentTextA = New TileWideText01()
                tile.Content = liveTileWideContentTextA

            Case "Text02"
                Dim liveTileWideContentTextB = New TileWideText02()
                tile.Content = liveTileWideContentTextB

            Case "Text03"
                Dim liveTileWideContentTextC = New TileWideText03()
                tile.Content = liveTileWideContentTextC

            Case "Text04"
                Dim liveTileWideContentTextD = New TileWideText04()
                tile.Content = liveTileWideContentTextD

            Case "Text05"
                Dim liveTileWideContentTextE = New TileWideText05()
                tile.Content = liveTileWideContentTextE

            Case "Text06"
                Dim liveTileWideContentTextF = New TileWideText06()
                tile.Content = liveTileWideContentTextF

            Case "Text07"
                Dim liveTileWideContentTextG = New TileWideText07()
                tile.Content = liveTileWideContentTextG

            Case "Text08"
                Dim liveTileWideContentTextH = New TileWideText08()
                tile.Content = liveTileWideContentTextH

            ' "Block" is an alias that produces exactly the same content as "BlockAndText01".
            Case "BlockAndText01", "Block"
                Dim liveTileWideContentBlockAndTextA = New TileWideBlockAndText01()
                tile.Content = liveTileWideContentBlockAndTextA

            ' BlockAndText02 has no alias and, like the text branches, sets no properties.
            Case "BlockAndText02"
                Dim liveTileWideContentBlockAndTextB = New TileWideBlockAndText02()
                tile.Content = liveTileWideContentBlockAndTextB


            ' Each SmallImagesAndTextList name maps to the TileWideSmallImageAndText class with
            ' the same number. Only its single Image slot is filled, using the small tile set.
            Case "SmallImagesAndTextList01"
                Dim liveTileWideContentSmallImageAndTextA = New TileWideSmallImageAndText01()
                liveTileWideContentSmallImageAndTextA.Image.AllResolutions.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentSmallImageAndTextA.Image.Scale100Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentSmallImageAndTextA.Image.Scale140Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                liveTileWideContentSmallImageAndTextA.Image.Scale180Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                liveTileWideContentSmallImageAndTextA.Image.Scale80Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")

                tile.Content = liveTileWideContentSmallImageAndTextA

            ' This repeats the 01 branch's image loading with the 02 content class; the bitmaps
            ' are identical.
            Case "SmallImagesAndTextList02"
                Dim liveTileWideContentSmallImageAndTextB = New TileWideSmallImageAndText02()
                liveTileWideContentSmallImageAndTextB.Image.AllResolutions.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentSmallImageAndTextB.Image.Scale100Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentSmallImageAndTextB.Image.Scale140Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                liveTileWideContentSmallImageAndTextB.Image.Scale180Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                liveTileWideContentSmallImageAndTextB.Image.Scale80Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")
                tile.Content = liveTileWideContentSmallImageAndTextB

            ' This is the same image set as the two branches above, attached to the 03 content
            ' class.
            Case "SmallImagesAndTextList03"
                Dim liveTileWideContentSmallImageAndTextC = New TileWideSmallImageAndText03()
                liveTileWideContentSmallImageAndTextC.Image.AllResolutions.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentSmallImageAndTextC.Image.Scale100Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentSmallImageAndTextC.Image.Scale140Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                liveTileWideContentSmallImageAndTextC.Image.Scale180Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                liveTileWideContentSmallImageAndTextC.Image.Scale80Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")
                tile.Content = liveTileWideContentSmallImageAndTextC

            ' This is the last image branch, with the same image set on the 04 content class. A
            ' name after it in no case leaves the frame without content.
            Case "SmallImagesAndTextList04"
                Dim liveTileWideContentSmallImageAndTextD = New TileWideSmallImageAndText04()
                liveTileWideContentSmallImageAndTextD.Image.AllResolutions.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentSmallImageAndTextD.Image.Scale100Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_75x75.png")
                liveTileWideContentSmallImageAndTextD.Image.Scale140Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_105x105.png")
                liveTileWideContentSmallImageAndTextD.Image.Scale180Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_135x135.png")
                liveTileWideContentSmallImageAndTextD.Image.Scale80Percent.Image = New Bitmap("..\..\..\Images\Small_Tile_01_60x60.png")
                tile.Content = liveTileWideContentSmallImageAndTextD

        End Select
    End Sub


End Class
